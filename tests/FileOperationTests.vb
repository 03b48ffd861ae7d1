''' <summary>
''' Drives the main form's file commands end to end and checks both the real files on disk and what
''' the grid, status label and helper forms show. Each test builds new folders and lists them with a
''' search. It then ticks rows or makes one row current, clicks a toolbar or menu item with
''' PerformClick, and inspects the result. Answers for message boxes are queued before the click
''' that raises them, so the confirmation is waiting when the command asks. Copy, move, web export
''' and paste-to-folder all read the Copy to folder that SetCopyTo puts on the same form, and web
''' export also reads the notes folder.
''' </summary>
<TestFixture>
Public Class FileOperationTests
    Inherits FormsTest

    <Test>
    Public Sub CopyPutsTheCheckedFilesInTheCopyToFolder()
        Dim dir = ListThree()
        Dim copyTo = NewFolder()
        SetCopyTo(copyTo)
        Check("a.txt", "c.txt")
        Main().ToolStripButtonCopyTo.PerformClick()

        ' EquivalentTo is used because Directory.GetFiles returns names in no fixed order. The
        ' source check shows that the files were copied rather than moved.
        Assert.That(Directory.GetFiles(copyTo).Select(AddressOf Path.GetFileName), [Is].EquivalentTo({"a.txt", "c.txt"}))
        Assert.That(IO.File.Exists(Path.Combine(dir, "a.txt")), [Is].True)
        ' The status counts the ticked files, so ticking two gives "2 files copied to" followed by
        ' the folder path.
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("2 files copied to " & copyTo))
    End Sub

    <Test>
    Public Sub MoveTakesTheCheckedFilesAndFindsAgain()
        Dim dir = ListThree()
        Dim copyTo = NewFolder()
        SetCopyTo(copyTo)
        Check("b.txt")
        Main().ToolStripButtonMoveFiles.PerformClick()

        ' Move puts b.txt in the target folder and also repeats the search, so the grid drops
        ' b.txt without a new Find.
        Assert.That(Directory.GetFiles(copyTo).Select(AddressOf Path.GetFileName), [Is].EqualTo({"b.txt"}))
        Assert.That(Names(), [Is].EquivalentTo({"a.txt", "c.txt"}))
    End Sub

    <Test>
    Public Sub DeleteAsksThenRemovesTheCheckedFilesOrTheCurrentOne()
        Dim dir = ListThree()
        Check("a.txt", "b.txt")
        ' Cancel is queued before the click. The status then reads "Delete canceled" and all 3
        ' files are still on disk.
        AnswerNextBox(DialogResult.Cancel)
        Main().ToolStripButtonDelete.PerformClick()
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("Delete canceled"))
        Assert.That(Directory.GetFiles(dir).Length, [Is].EqualTo(3))

        ' The ticks survive the canceled attempt, so clicking again and answering OK removes a.txt
        ' and b.txt from both the disk and the grid.
        AnswerNextBox(DialogResult.OK)
        Main().ToolStripButtonDelete.PerformClick()
        Assert.That(Directory.GetFiles(dir).Select(AddressOf Path.GetFileName), [Is].EqualTo({"c.txt"}))
        Assert.That(Names(), [Is].EqualTo({"c.txt"}))

        ' With no row ticked, the menu delete acts on the picked row. That row stays in the grid
        ' with column 3 set to **DELETED**.
        Pick("c.txt")
        AnswerNextBox(DialogResult.OK)
        Main().DeleteFileToolStripMenuItem.PerformClick()
        Assert.That(Directory.GetFiles(dir), [Is].Empty)
        Assert.That(Cell(0, 3), [Is].EqualTo("**DELETED**"))
    End Sub

    <Test>
    Public Sub ExposureTimeSumsTheSecondsInTheCheckedNames()
        Dim dir = NewFolder()
        ' The seconds come from the part before "sec": 3000 + 725 = 3725 seconds, which is 1 h 2
        ' min 5 s, shown as 1:02:05 with the count of 2 ticked files. The unticked 60sec file is
        ' not added.
        MakeFile(dir, "m31_3000sec_1.fit") : MakeFile(dir, "m31_725sec_2.fit") : MakeFile(dir, "m31_60sec_3.fit")
        Find(dir)
        Check("m31_3000sec_1.fit", "m31_725sec_2.fit")
        Main().ToolStripButtonCalc.PerformClick()
        Assert.That(Main().LabelExpTime.Text, [Is].EqualTo("Exposure time = 3,725 seconds, h:m:s (1:02:05)  2 files"))
    End Sub

    <Test>
    Public Sub ExposureTimeStopsAtANameWhoseSecondsAreNoNumber()
        Dim dir = NewFolder()
        ' "fast" is not a number, so the sum is abandoned: the exposure label stays hidden and the
        ' status names entry 1 as the failing one.
        MakeFile(dir, "m31_fastsec_1.fit")
        Find(dir)
        Check("m31_fastsec_1.fit")
        Main().ToolStripButtonCalc.PerformClick()
        Assert.That(Main().LabelExpTime.Visible, [Is].False)
        Assert.That(Main().LabelStatus.Text, Does.Contain("Entry: 1"))
    End Sub

    <Test>
    Public Sub TifToBmpConvertsTheCheckedTifsAndTheCurrentImage()
        Dim dir = NewFolder()
        ' The toolbar button converts only the ticked .tif files. The ticked jpg is skipped and
        ' the status counts 1. The single-image save button then converts the current row whatever
        ' its type, keeping the 40 x 10 size.
        MakeImage(dir, "a.tif", 30, 20)
        MakeImage(dir, "b.jpg", 40, 10)
        Find(dir)
        Check("a.tif", "b.jpg")
        Main().ToolStripButtonTifToBmp.PerformClick()
        Assert.That(ImageSize(Path.Combine(dir, "a.bmp")), [Is].EqualTo(New Size(30, 20)))
        Assert.That(IO.File.Exists(Path.Combine(dir, "b.bmp")), [Is].False)
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("1 TIF images converted to BMP"))

        Pick("b.jpg")
        Main().SaveImageAsBMPFileButton.PerformClick()
        Assert.That(ImageSize(Path.Combine(dir, "b.bmp")), [Is].EqualTo(New Size(40, 10)))
    End Sub

    <Test>
    Public Sub WebJpgsAreScaledToTheMaxHeightWithTheirNotes()
        Dim dir = NewFolder()
        ' tall.jpg, at 1200 high, is scaled to the max height of 150. small.png, at 80 high, is
        ' already under the max, so it keeps its height but is still written as .jpg. Each
        ' matching .enf note is copied with the web_ prefix, and the status counts those copies.
        MakeImage(dir, "tall.jpg", 100, 1200)
        MakeImage(dir, "small.png", 40, 80)
        Dim notes = NewFolder()
        MakeFile(notes, "tall.enf") : MakeFile(notes, "small.enf")
        Dim copyTo = NewFolder()
        SetCopyTo(copyTo)
        SetNotesFolder(notes)
        Main().ToolStripButtonExif_ImgX.PerformClick()
        Main().WebJpgMaxHeight.Value = 150
        Main().TextBoxWebJpg.Text = "web_"
        Find(dir)
        Check("tall.jpg", "small.png")
        Main().MakeWebPage.PerformClick()

        Assert.That(ImageSize(Path.Combine(copyTo, "web_tall.jpg")).Height, [Is].EqualTo(150))
        Assert.That(ImageSize(Path.Combine(copyTo, "web_small.jpg")).Height, [Is].EqualTo(80))
        Assert.That(IO.File.Exists(Path.Combine(notes, "web_tall.enf")) And IO.File.Exists(Path.Combine(notes, "web_small.enf")), [Is].True)
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("2 Images converted to JPG for web page , 2 Exif_ImgX notes created"))
    End Sub

    <Test>
    Public Sub WebJpgNamesCarryTheDateAtTheStartOrEndAndSmallMaxHeightsKeepTheSize()
        Dim dir = NewFolder()
        ' The file's write date goes into the name in brackets. With Add date ticked and the
        ' prefix web_, the name starts "web_[2024-03-01] ". A max height of 50 leaves the 300-high
        ' image unscaled.
        IO.File.SetLastWriteTime(MakeImage(dir, "a.jpg", 20, 300), #2024-03-01 10:00:00#)
        Dim copyTo = NewFolder()
        SetCopyTo(copyTo)
        Main().WebJpgMaxHeight.Value = 50
        Find(dir)
        Check("a.jpg")
        Main().CheckBoxAddDate.Checked = True
        Main().TextBoxWebJpg.Text = "web_"
        Main().MakeWebPage.PerformClick()
        Assert.That(ImageSize(Path.Combine(copyTo, "web_[2024-03-01] a.jpg")).Height, [Is].EqualTo(300))

        ' Ticking Add date at end clears Add date, so only one of the two can be on. With an empty
        ' prefix, the date goes before the extension, as in "a [2024-03-01].jpg".
        Main().CheckBoxAddDateEnd.Checked = True
        Assert.That(Main().CheckBoxAddDate.Checked, [Is].False)
        Main().TextBoxWebJpg.Text = ""
        Check("a.jpg")
        Main().MakeWebPage.PerformClick()
        Assert.That(IO.File.Exists(Path.Combine(copyTo, "a [2024-03-01].jpg")), [Is].True)
    End Sub

    <Test>
    Public Sub CutOrCopyThenPasteIntoTheInputOrCopyToFolder()
        Dim dir = ListThree()
        Dim other = NewFolder()
        Check("a.txt")
        ' Cut marks a.txt. After a search in another folder, paste moves the file there, so the
        ' source file is gone.
        Main().CutSelectedFiles.PerformClick()
        Find(other)
        Main().PasteSelectedFiles.PerformClick()
        Assert.That(Directory.GetFiles(other).Select(AddressOf Path.GetFileName), [Is].EqualTo({"a.txt"}))
        Assert.That(IO.File.Exists(Path.Combine(dir, "a.txt")), [Is].False)

        Dim copyTo = NewFolder()
        SetCopyTo(copyTo)
        Find(dir)
        Check("c.txt")
        ' Copy followed by paste to the Copy to folder leaves the source file in place.
        Main().CopySelectedFiles.PerformClick()
        Main().PasteSelectedFileToCopyFolder.PerformClick()
        Assert.That(Directory.GetFiles(copyTo).Select(AddressOf Path.GetFileName), [Is].EqualTo({"c.txt"}))
        Assert.That(IO.File.Exists(Path.Combine(dir, "c.txt")), [Is].True)
    End Sub

    <Test>
    Public Sub EmptyInputsAreRefused()
        Dim dir = ListThree()
        ' With no row ticked, Calc refuses to run. Web export and the item that switches input to
        ' the Copy to folder each refuse while no Copy to folder is set.
        Main().ToolStripButtonCalc.PerformClick()
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("No files selected"))

        Main().MakeWebPage.PerformClick()
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("Copy to folder must be set"))
        Main().ToolStripMenuItem1.PerformClick()
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("Copy to folder not set"))

        Check("a.txt")
        ' Pasting into the same folder the files were cut from is refused, and a.txt stays where
        ' it was.
        Main().CutSelectedFiles.PerformClick()
        Main().PasteSelectedFiles.PerformClick()
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("Cannot Paste to the source Cut/Paste folder"))
        Assert.That(IO.File.Exists(Path.Combine(dir, "a.txt")), [Is].True)

        Find(NewFolder())
        ' The button is enabled by hand so that its click reaches the command while an empty
        ' folder is listed; the command then reports "No files exist".
        Main().ToolStripButtonCopyTo.Enabled = True
        Main().ToolStripButtonCopyTo.PerformClick()
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("No files exist"))
    End Sub

    <Test>
    Public Sub RenameGivesTheCurrentFileItsNewName()
        Dim dir = ListThree()
        Pick("b.txt")
        ' The rename form opens with the current file name filled in. ButtonRename renames the
        ' file on disk, updates the grid row, reports "old --> new" and hides the form.
        Main().RenameFileToolStripMenuItem.PerformClick()
        Dim rename = FindFiles.My.MyProject.Forms.FormRename
        Assert.That(rename.TextBoxCur.Text, [Is].EqualTo("b.txt"))
        rename.TextBoxNew.Text = "new.txt"
        rename.ButtonRename.PerformClick()

        Assert.That(Directory.GetFiles(dir).Select(AddressOf Path.GetFileName), [Is].EquivalentTo({"a.txt", "new.txt", "c.txt"}))
        Assert.That(Names(), Has.Member("new.txt"))
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("Renamed: b.txt --> new.txt"))
        Assert.That(rename.Visible, [Is].False)
    End Sub
End Class
