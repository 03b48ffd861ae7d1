''' <summary>
''' Exercises the notes feature through the main window and its two note forms. ListWithNotes writes
''' note files into a new notes folder, registers that folder through its dialog, and lists a.jpg
''' and b.jpg, so every test starts from that grid. The tests then edit, save and step notes in the
''' note window, build and parse notes with the format window, filter a search by note text, and
''' build and clean the notes list in the maintenance view. A note is matched to its image by file
''' name: the image name without its extension, plus .enf.
''' </summary>
<TestFixture>
Public Class NotesTests
    Inherits FormsTest

    ''' <summary>
    ''' Both accessors return the program's default instances, so each call reaches the same window
    ''' until CloseAll disposes it and clears the instance.
    ''' </summary>
    Private Function NoteWindow() As FindFiles.FormExifImgX
        Return FindFiles.My.MyProject.Forms.FormExifImgX
    End Function

    Private Function FormatWindow() As FindFiles.FormExifImgXformat
        Return FindFiles.My.MyProject.Forms.FormExifImgXformat
    End Function

    ''' <summary>Images a.jpg and b.jpg listed, with a notes folder that holds the given notes.</summary>
    Private Function ListWithNotes(ParamArray notes() As String) As String
        Dim notesFolder = NewFolder()
        ' The arguments are read as pairs: index i is a file name and i + 1 is its text, so
        ' callers must pass an even count.
        For i = 0 To notes.Length - 1 Step 2
            IO.File.WriteAllText(Path.Combine(notesFolder, notes(i)), notes(i + 1))
        Next
        ' The notes folder is registered before Find runs. The function returns the notes folder,
        ' and tests reach the image folder through Main().InputFolder.
        SetNotesFolder(notesFolder)
        Dim dir = NewFolder()
        MakeImage(dir, "a.jpg", 20, 10) : MakeImage(dir, "b.jpg", 20, 10)
        Find(dir)
        Return notesFolder
    End Function

    <Test>
    Public Sub NoteOfTheCurrentImageIsShownEditedCopiedAndStepped()
        ' a.enf holds a two-line note joined by CRLF, which the later asserts expect back line by
        ' line.
        Dim notes = ListWithNotes("a.enf", "Galaxy" & vbCrLf & "M31", "b.enf", "Nebula")
        Pick(Names()(0))
        Main().ToolStripMenuItemViewExif_ImgXnotes.PerformClick()
        ' The note path comes from the picked row's name without its extension, so a.jpg gives
        ' a.enf in the notes folder.
        Dim first = Path.GetFileNameWithoutExtension(Names()(0))
        Assert.That(NoteWindow().Visible, [Is].True)
        Assert.That(NoteWindow().LabelFile.Text, [Is].EqualTo(notes & "\" & first & ".enf"))

        NoteWindow().TextBox1.Text = "Edited" & vbCrLf & "note"
        NoteWindow().ButtonUpdate.PerformClick()
        ' ReadAllLines splits the saved file at its line breaks, so the two lines typed into the
        ' text box must come back unchanged.
        Assert.That(IO.File.ReadAllLines(Path.Combine(notes, first & ".enf")), [Is].EqualTo({"Edited", "note"}))

        ' Clear empties the box between Copy and Paste, so the restored text can only come from
        ' the copy.
        NoteWindow().ButtonCopy.PerformClick()
        NoteWindow().ButtonClear.PerformClick()
        Assert.That(NoteWindow().TextBox1.Text, [Is].Empty)
        NoteWindow().ButtonPaste.PerformClick()
        Assert.That(NoteWindow().TextBox1.Text, [Is].EqualTo("Edited" & vbCrLf & "note"))

        ' Next and Prev move the main grid's current row, so the note window steps through the
        ' listed images.
        NoteWindow().ButtonNext.PerformClick()
        Assert.That(Main().DataGridView1.CurrentRow.Index, [Is].EqualTo(1))
        NoteWindow().ButtonPrev.PerformClick()
        Assert.That(Main().DataGridView1.CurrentRow.Index, [Is].EqualTo(0))

        ' Checking Show Notes in the image window brings up FormNotesText holding the edited note,
        ' and the note window is expected to be hidden by then.
        Main().ViewImageWindowButton.PerformClick()
        FindFiles.My.MyProject.Forms.FormImageP.CheckBoxShowNotes.Checked = True
        Assert.That(FindFiles.My.MyProject.Forms.FormNotesText.Visible, [Is].True)
        Assert.That(FindFiles.My.MyProject.Forms.FormNotesText.TextBoxNotes.Text, [Is].EqualTo("Edited" & vbCrLf & "note"))
        Assert.That(NoteWindow().Visible, [Is].False)

        ' c.jpeg has a four-letter extension, yet its note is c.enf, so the whole extension is
        ' dropped when the note name is built.
        MakeImage(Main().InputFolder, "c.jpeg", 20, 10)
        IO.File.WriteAllText(Path.Combine(notes, "c.enf"), "Cluster")
        Find(Main().InputFolder)
        Pick("c.jpeg")
        Main().ViewImageWindowButton.PerformClick()
        Assert.That(FindFiles.My.MyProject.Forms.FormImageP.PictureBoxExif_ImgX.Visible, [Is].True)
        Assert.That(FindFiles.My.MyProject.Forms.FormNotesText.TextBoxNotes.Text, [Is].EqualTo("Cluster"))
    End Sub

    <Test>
    Public Sub NoteFormatListsPresetsSetsSavesAndEditsThem()
        ' The notes folder gets the program's Note_Formats.txt, found four levels above the test
        ' output directory under src, followed by extra Telescope lines that add an 8in preset.
        Dim notes = ListWithNotes("Note_Formats.txt", IO.File.ReadAllText(Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../../src/Note_Formats.txt")) & "Telescope" & vbLf & "Telescope:8in" & vbLf)
        Pick("a.jpg")
        Main().ToolStripMenuItemViewExif_ImgXnotes.PerformClick()
        NoteWindow().ButtonFormat.PerformClick()
        ' Presets appear in each key's combo in file order, so the file's telescope comes first
        ' and 8in second.
        Assert.That(FormatWindow().ComboBoxTelescope.Items, [Is].EqualTo({"Refractor 80mm", "8in"}))
        Assert.That(FormatWindow().ComboBoxExposure.Items, [Is].EqualTo({"secs.", "mins."}))

        ' Every check box except Telescope and Filter is cleared, so Set writes only those two
        ' fields.
        With FormatWindow()
            For Each box In { .CheckBoxComment, .CheckBoxGuideScope, .CheckBoxMount, .CheckBoxLens, .CheckBoxCamera,
                              .CheckBoxExposure, .CheckBoxProcessing, .CheckBoxLocation, .CheckBoxDate}
                box.Checked = False
            Next
            .ComboBoxTelescope.SelectedIndex = 1
            .CheckBoxTelescope.Checked = True
            .CheckBoxFilter.Checked = True
        End With
        FormatWindow().ButtonSet.PerformClick()
        ' Set writes each checked field as the key, a colon and a space, then the value, with CRLF
        ' after every line. Filter is left untouched and comes out as None.
        Assert.That(NoteWindow().TextBox1.Text, [Is].EqualTo("Telescope: 8in" & vbCrLf & "Filter: None" & vbCrLf))
        FormatWindow().ButtonSave.PerformClick()
        ' The empty third line shows that Save writes one more line break after the text box's own
        ' trailing one.
        Assert.That(IO.File.ReadAllLines(Path.Combine(notes, "a.enf")), [Is].EqualTo({"Telescope: 8in", "Filter: None", ""}))

        ' The log path is set in the environment before the click, so the program that Edit starts
        ' inherits it.
        Dim log = StubsLog()
        FormatWindow().ButtonEdit.PerformClick()
        ' The logged path joins the notes folder and the file name with a forward slash.
        Assert.That(ReadLog(log, "8in"), Does.Contain("Notepad: " & notes & "/Note_Formats.txt").And.Contains("Telescope:8in"))
    End Sub

    <Test>
    Public Sub FillReadsTheFieldsOfANoteBackForSet()
        ' Every field key gets exactly one preset. Filter's only preset is Ha, so a matching note
        ' value selects index 0.
        ListWithNotes("Note_Formats.txt", "Telescope:8in" & vbLf & "Filter:Ha" & vbLf & "Guide Scope:G" & vbLf & "Mount:M" & vbLf &
                      "Lens:L" & vbLf & "Exposure:secs." & vbLf & "Camera:C" & vbLf & "Processing:P" & vbLf & "Location:Home")
        Main().ToolStripMenuItemViewExif_ImgXnotes.PerformClick()
        NoteWindow().ButtonFormat.PerformClick()
        ' The note mixes a free comment line, an unknown Seeing field, a bare Mount word with no
        ' colon, an empty Guide Scope value, and a Location value that itself contains a colon.
        Dim note = "Clear sky" & vbCrLf & "Seeing: good" & vbCrLf & "Mount" & vbCrLf & "Telescope: 12in" & vbCrLf &
                   "Guide Scope:" & vbCrLf & "Filter: Ha" & vbCrLf & "Location: 51:30N" & vbCrLf
        NoteWindow().TextBox1.Text = note
        FormatWindow().ButtonFill.PerformClick()

        ' Fill checks Telescope, Filter and Comment from the note. The bare Mount line has no
        ' colon and the note has no Date field, so those two stay unchecked.
        Assert.That(FormatWindow().CheckBoxTelescope.Checked And FormatWindow().CheckBoxFilter.Checked And FormatWindow().CheckBoxComment.Checked, [Is].True)
        Assert.That(FormatWindow().CheckBoxMount.Checked Or FormatWindow().CheckBoxDate.Checked, [Is].False)
        ' A value that is not among the presets still becomes the combo text. Location keeps
        ' everything after its first colon, so 51:30N survives.
        Assert.That(FormatWindow().ComboBoxTelescope.Text, [Is].EqualTo("12in"))
        Assert.That(FormatWindow().ComboBoxFilter.SelectedIndex, [Is].EqualTo(0))
        Assert.That(FormatWindow().ComboBoxLocation.Text, [Is].EqualTo("51:30N"))
        ' Two rounds of Set then Fill must reproduce the note exactly. The one change is that Set
        ' adds a space after "Guide Scope:".
        For cycle = 1 To 2
            FormatWindow().ButtonSet.PerformClick()
            Assert.That(NoteWindow().TextBox1.Text, [Is].EqualTo(note.Replace("Scope:", "Scope: ")), "Set after Fill " & cycle)
            FormatWindow().ButtonFill.PerformClick()
        Next
    End Sub

    <Test>
    Public Sub NotesFilterFindsTheImagesWhoseNoteStartsWithTheText()
        ' Matching ignores case: "nebula" keeps b.jpg, whose note starts with "Nebula", and drops
        ' a.jpg, whose note starts with "Galaxy".
        ListWithNotes("a.enf", "Galaxy M31", "b.enf", "Nebula M42" & vbCrLf & "more")
        Main().CheckBoxNoteFilter.Checked = True
        Main().TextBoxNotesFilter.Text = "nebula"
        Find(Main().InputFolder)
        Assert.That(Names(), [Is].EqualTo({"b.jpg"}))
        Assert.That(Main().CheckBoxFileFilter.Checked, [Is].False)
    End Sub

    <Test>
    Public Sub NotesNeedAFolderAndAFilterText()
        ' Build with no notes folder set stops with this status instead of listing anything.
        Main().ToolStripExifImgXMaint.PerformClick()
        Main().ButtonExifNotesBuild.PerformClick()
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("No Exif_ImgX Notes folder set"))

        ListWithNotes("a.enf", "Galaxy")
        ' With the note filter on and its text empty, the search lists nothing, even though a.jpg
        ' has a note.
        Main().CheckBoxNoteFilter.Checked = True
        Find(Main().InputFolder)
        Assert.That(Names(), [Is].Empty)
    End Sub

    <Test>
    Public Sub BuildListsEveryNoteAndCleanTheOnesWithoutOrWithAnImage()
        ' gone.enf has no image of that name, while a.enf and b.enf match a.jpg and b.jpg in the
        ' listed folder.
        Dim notes = ListWithNotes("a.enf", "A", "b.enf", "B", "gone.enf", "C")
        Main().ToolStripExifImgXMaint.PerformClick()
        Assert.That(Main().ButtonExifNotesBuild.Visible And Main().CheckBoxNotesMatch.Visible, [Is].True)
        Main().ButtonExifNotesBuild.PerformClick()
        ' Build puts each .enf file name in the grid's name column and reports the count in the
        ' status, here 3.
        Assert.That(Names(), [Is].SupersetOf({"a.enf", "b.enf", "gone.enf"}))
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("3 notes found"))

        ' With Match off, Clean keeps only the notes whose image is missing and marks column 4 NOT
        ' FOUND.
        Main().ButtonExifImgXNotesClean.PerformClick()
        Assert.That(Names(), [Is].EqualTo({"gone.enf"}))
        Assert.That(Cell(0, 4), [Is].EqualTo("NOT FOUND"))

        ' With Match on, Clean keeps the notes whose image exists instead, writing the image path
        ' in column 4 and FOUND in column 5.
        Main().CheckBoxNotesMatch.Checked = True
        Main().ButtonExifImgXNotesClean.PerformClick()
        Assert.That(Names(), [Is].EquivalentTo({"a.enf", "b.enf"}))
        Assert.That(Cell(Row("a.enf"), 4), [Is].EqualTo(Path.Combine(Main().InputFolder, "a.jpg")))
        Assert.That(Cell(0, 5), [Is].EqualTo("FOUND"))
        ' Viewing a note row opens its matched image, whose name appears between dash separators
        ' in the image window's label.
        Pick("a.enf")
        Main().ViewImageWindowButton.PerformClick()
        Assert.That(FindFiles.My.MyProject.Forms.FormImageP.LabelData.Text, Does.Contain(" - a.jpg -  - "))
    End Sub
End Class
