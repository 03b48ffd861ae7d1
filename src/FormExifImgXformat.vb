''' <summary>
''' Lets the user build an image note from labelled fields, write it into FormExifImgX.TextBox1, and
''' read it back from there. On load, the field lists are filled from Note_Formats.txt in
''' FormMain.NotesFolder, and each list's selection is restored from My.Settings. The form size is
''' shared with FormMain through FormatWidth and FormatHeight. Set writes one "label value" line per
''' ticked field into the note box, and Fill parses that box back into the lists, ticks and
''' comments, so the label texts and the parsing keys must agree. Prev and Next move FormMain's grid
''' selection, Edit opens the format file in Notepad, and Save calls FormExifImgX.UpdateNote.
''' </summary>
Public Class FormExifImgXformat
    ''' <summary>
    ''' Path of the format file. CreateNoteFormats and ButtonEdit_Click each rebuild it from
    ''' FormMain.NotesFolder before using it, so neither depends on the other having run.
    ''' </summary>
    Dim Notes_Format_file As String
    'Combo boxes for note formats within field notes
    Private Sub FormExifImgXformat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A stored height of 100 or less counts as no saved size, and the designer size is kept;
        ' the width is restored only together with the height.
        If FormMain.FormatHeight > 100 Then
            Me.Width = FormMain.FormatWidth
            Me.Height = FormMain.FormatHeight
        End If

        ' The lists must be filled before the saved indices below are applied, since an index can
        ' only select an item that already exists.
        CreateNoteFormats()

        ' The settings hold positions, not text, so reordering lines in Note_Formats.txt changes
        ' which entry is restored. Each stored index must be -1 or less than its list's item
        ' count, because SelectedIndex rejects any other value. Once the file has been read, the
        ' Date list holds only today's date, so its index must be 0 or -1.
        ComboBoxTelescope.SelectedIndex = My.Settings.NotesTelescope 'Sets combo box values to last access
        ComboBoxGuideScope.SelectedIndex = My.Settings.NotesGuideScope 'Sets combo box values to last access
        ComboBoxLens.SelectedIndex = My.Settings.NotesLens 'Sets combo box values to last access
        ComboBoxMount.SelectedIndex = My.Settings.NotesMount 'Sets combo box values to last access
        ComboBoxCamera.SelectedIndex = My.Settings.NotesCamera 'Sets combo box values to last access
        ComboBoxFilter.SelectedIndex = My.Settings.NotesFilter 'Sets combo box values to last access
        ComboBoxExposure.SelectedIndex = My.Settings.NotesExposure 'Sets combo box values to last access
        ComboBoxProcessing.SelectedIndex = My.Settings.NotesProcessing 'Sets combo box values to last access
        ComboBoxLocation.SelectedIndex = My.Settings.NotesLocation 'Sets combo box values to last access
        ComboBoxDate.SelectedIndex = My.Settings.NotesDate 'Sets combo box values to last access
        Me.DoubleBuffered = True
    End Sub
    ''' <summary>
    ''' FormClosing runs only when the form really closes. ButtonClose only hides it, so the size is
    ''' stored back on FormMain at that later close, not when Close is pressed.
    ''' </summary>
    Private Sub FormExifImgXformat_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        FormMain.FormatWidth = Me.Width
        FormMain.FormatHeight = Me.Height
    End Sub

    ''' <summary>
    ''' Adds each "Key:value" line's value to the list for that key, in file order, keeping
    ''' duplicates. When the file is missing nothing is cleared, so the lists keep whatever items
    ''' they already hold.
    ''' </summary>
    Private Sub CreateNoteFormats()
        'Create note formats
        Dim i As Integer
        Dim Note_Formats() As String
        Dim Note_Format() As String
        Dim folder_error As System.Exception

        Notes_Format_file = FormMain.NotesFolder & "\" & "Note_Formats.txt"
        Try
            If System.IO.File.Exists(Notes_Format_file) = True Then
                Note_Formats = System.IO.File.ReadAllLines(Notes_Format_file)

                ' Clearing happens only after ReadAllLines has succeeded, so a failed read leaves
                ' the previous items in place.
                ComboBoxTelescope.Items.Clear()
                ComboBoxGuideScope.Items.Clear()
                ComboBoxMount.Items.Clear()
                ComboBoxLens.Items.Clear()
                ComboBoxExposure.Items.Clear()
                ComboBoxCamera.Items.Clear()
                ComboBoxFilter.Items.Clear()
                ComboBoxProcessing.Items.Clear()
                ComboBoxLocation.Items.Clear()
                ComboBoxDate.Items.Clear()

                For i = 0 To UBound(Note_Formats)
                    ' Only the first colon splits the line, so the value keeps any colons of its
                    ' own. A line with no colon matches no key. Preset lines need no space after
                    ' the colon, or the item gets a leading space and Set writes it with two.
                    Note_Format = Split(Note_Formats(i), ":", 2)
                    ' A split with one element (no colon) gives the empty key, which no Case
                    ' matches, so the line is skipped without touching index 1. Keys are compared
                    ' whole, so "Telescope :8in", with a space before the colon, is ignored. There
                    ' is no Date key here; a "Date:" line falls through like any unknown key.
                    Select Case If(UBound(Note_Format) > 0, Note_Format(0), "")
                        Case "Telescope"
                            ComboBoxTelescope.Items.Add(Note_Format(1))
                        Case "Guide Scope"
                            ComboBoxGuideScope.Items.Add(Note_Format(1))
                        Case "Mount"
                            ComboBoxMount.Items.Add(Note_Format(1))
                        Case "Lens"
                            ComboBoxLens.Items.Add(Note_Format(1))
                        Case "Exposure"
                            ComboBoxExposure.Items.Add(Note_Format(1))
                        Case "Camera"
                            ComboBoxCamera.Items.Add(Note_Format(1))
                        Case "Filter"
                            ComboBoxFilter.Items.Add(Note_Format(1))
                        Case "Processing"
                            ComboBoxProcessing.Items.Add(Note_Format(1))
                        Case "Location"
                            ComboBoxLocation.Items.Add(Note_Format(1))
                    End Select
                Next i
                ' The Date list is rebuilt from today's date alone (two-digit day, abbreviated
                ' month name, four-digit year), not from the file.
                ComboBoxDate.Items.Add(Format(Date.Today, "dd-MMM-yyyy"))
            End If
        Catch folder_error
            ' Any exception stops the loop with the lists partly filled.
            FormMain.LabelStatus.Text = folder_error.Message
        End Try
    End Sub

    ''' <summary>
    ''' Clear leaves the caret at the end, and each SelectedText assignment inserts at the caret and
    ''' moves it past the insert, so the ticked lines are appended in this fixed order. Fill can
    ''' read a field back only if its label text is the key followed by a colon and one space, as
    ''' "Lens: " plus "50mm" giving "Lens: 50mm".
    ''' </summary>
    Private Sub ButtonSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSet.Click
        FormExifImgX.TextBox1.Clear()
        If CheckBoxComment.Checked Then
            ' The comment goes first and may span several lines. Fill returns each of those lines
            ' to the comments box, unless the line starts with a field key and a colon, in which
            ' case it is read as that field.
            FormExifImgX.TextBox1.SelectedText = TextBoxComments.Text & vbCrLf
        End If
        If CheckBoxTelescope.Checked Then
            FormExifImgX.TextBox1.SelectedText = LabelTelescope.Text & ComboBoxTelescope.Text & vbCrLf
        End If
        If CheckBoxGuideScope.Checked Then
            FormExifImgX.TextBox1.SelectedText = LabelGuideScope.Text & ComboBoxGuideScope.Text & vbCrLf
        End If
        If CheckBoxMount.Checked Then
            FormExifImgX.TextBox1.SelectedText = LabelMount.Text & ComboBoxMount.Text & vbCrLf
        End If
        If CheckBoxLens.Checked Then
            FormExifImgX.TextBox1.SelectedText = LabelLens.Text & ComboBoxLens.Text & vbCrLf
        End If
        If CheckBoxCamera.Checked Then
            FormExifImgX.TextBox1.SelectedText = LabelCamera.Text & ComboBoxCamera.Text & vbCrLf
        End If
        If CheckBoxFilter.Checked Then
            FormExifImgX.TextBox1.SelectedText = LabelFilter.Text & ComboBoxFilter.Text & vbCrLf
        End If
        If CheckBoxExposure.Checked Then
            FormExifImgX.TextBox1.SelectedText = LabelExposure.Text & ComboBoxExposure.Text & vbCrLf
        End If
        If CheckBoxProcessing.Checked Then
            FormExifImgX.TextBox1.SelectedText = LabelProcessing.Text & ComboBoxProcessing.Text & vbCrLf
        End If
        If CheckBoxLocation.Checked Then
            FormExifImgX.TextBox1.SelectedText = LabelLocation.Text & ComboBoxLocation.Text & vbCrLf
        End If
        If CheckBoxDate.Checked Then
            FormExifImgX.TextBox1.SelectedText = LabelDate.Text & ComboBoxDate.Text & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Save writes nothing itself and does not run Set first; it only calls
    ''' FormExifImgX.UpdateNote.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        FormExifImgX.UpdateNote()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' Hiding rather than closing keeps the lists, ticks and comments for the next Show, and
        ' Load does not run again, so the format file is not re-read.
        Me.Hide()
    End Sub

    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click
        Dim note_edit As String
        Dim edit_error As System.Exception

        Notes_Format_file = FormMain.NotesFolder & "\" & "Note_Formats.txt"
        Try
            ' The path is wrapped in quotes so that a notes folder containing spaces reaches
            ' Notepad as one argument.
            note_edit = "Notepad """ & Notes_Format_file & """"
            ' Shell returns without waiting for Notepad to exit, and nothing here reloads the
            ' lists, so saved edits appear only after the form is loaded again. Shell throws when
            ' it cannot start the program, and the Catch shows that message in FormMain's status
            ' label.
            Shell(note_edit, AppWinStyle.NormalFocus)
        Catch edit_error
            FormMain.LabelStatus.Text = edit_error.Message
        End Try
    End Sub

    Private Sub ButtonPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrev.Click
        Dim Row_num As Integer
        ' Stepping back from row 0 gives -1, which is clamped to 0, so the selection stays on the
        ' first row.
        Row_num = FormMain.DataGridView1.CurrentRow.Index
        Row_num = Row_num - 1
        If Row_num < 0 Then
            Row_num = 0
        End If
        ' Setting CurrentCell to column 3 of the target row makes that row FormMain's current row.
        FormMain.DataGridView1.CurrentCell = FormMain.DataGridView1.Rows(Row_num).Cells(3)
    End Sub

    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        Dim Row_num As Integer
        Row_num = FormMain.DataGridView1.CurrentRow.Index
        Row_num = Row_num + 1
        ' RowCount - 2 is the highest index Next moves to, so the grid's last row is never entered
        ' this way. With 5 rows (0 to 4), row 2 goes to 3, row 3 would go to 4 and is held at 3,
        ' and a current row of 4 stays at 4.
        If Row_num > FormMain.DataGridView1.RowCount - 2 Then
            Row_num = Row_num - 1
        End If
        FormMain.DataGridView1.CurrentCell = FormMain.DataGridView1.Rows(Row_num).Cells(3)
    End Sub

    Private Sub ButtonFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFill.Click
        Dim i, k As Integer
        Dim teles, guide, mount, camera, filter, lens, expo, proc, loc, ndate As String
        Dim note_expl() As String
        Dim Found As Boolean
        'Fill form from current Exif notes
        k = 0 : Found = False
        ' Only ticks and comments are reset. The list selections keep their earlier values, so a
        ' field missing from the note stays selected but unticked.
        TextBoxComments.Clear() : CheckBoxComment.Checked = False
        CheckBoxTelescope.Checked = False : CheckBoxGuideScope.Checked = False : CheckBoxMount.Checked = False
        CheckBoxLens.Checked = False : CheckBoxCamera.Checked = False : CheckBoxFilter.Checked = False : CheckBoxExposure.Checked = False
        CheckBoxProcessing.Checked = False : CheckBoxLocation.Checked = False : CheckBoxDate.Checked = False
        ' Set ends every line with vbCrLf, so the empty element after the last line is dropped.
        note_expl = Split(FormExifImgX.TextBox1.Text, vbCrLf)
        ' For an empty note box, Split gives one empty element and the ReDim leaves an empty
        ' array, so the loop does not run and everything stays cleared.
        If note_expl(UBound(note_expl)) = "" Then ReDim Preserve note_expl(UBound(note_expl) - 1)

        For i = 0 To UBound(note_expl)
            Dim note_int() As String
            ' Only the first colon splits the line, so a value such as a time keeps its own
            ' colons. A line with no colon is a comment line.
            note_int = Split(note_expl(i), ":", 2)
            ' Found is shared by every case. Without resetting it per line, an earlier match would
            ' stop a later unmatched value from being added.
            Found = False
            Select Case If(UBound(note_int) > 0, note_int(0), "")
                Case Is = "Telescope"
                    ' Mid drops the one space that the ": " label ending leaves after the colon,
                    ' so " 8in" becomes "8in", and an empty value stays empty.
                    teles = Mid(note_int(1), 2)
                    ' The scan does not stop at the first match, so if the list holds the value
                    ' twice, the later copy is selected.
                    For k = 0 To ComboBoxTelescope.Items.Count - 1
                        If ComboBoxTelescope.Items.Item(k) = teles Then
                            ComboBoxTelescope.SelectedIndex = k
                            Found = True
                        End If
                    Next k
                    If Found = False Then
                        ' A value not in the list is added for this session only. Note_Formats.txt
                        ' is not changed, so the item is gone once CreateNoteFormats next clears
                        ' the lists.
                        ComboBoxTelescope.Items.Add(teles)
                        ComboBoxTelescope.SelectedIndex = ComboBoxTelescope.Items.Count - 1
                    End If
                    ' If the note holds the same key twice, the later line's value ends up
                    ' selected and the earlier one stays in the list.
                    CheckBoxTelescope.Checked = True

                Case Is = "Guide Scope"
                    ' The first character after the colon is dropped whatever it is, so "Guide
                    ' Scope:ST80", with no space, gives "T80".
                    guide = Mid(note_int(1), 2)
                    For k = 0 To ComboBoxGuideScope.Items.Count - 1
                        If ComboBoxGuideScope.Items.Item(k) = guide Then
                            ComboBoxGuideScope.SelectedIndex = k
                            Found = True
                        End If
                    Next k
                    If Found = False Then
                        ComboBoxGuideScope.Items.Add(guide)
                        ComboBoxGuideScope.SelectedIndex = ComboBoxGuideScope.Items.Count - 1
                    End If
                    CheckBoxGuideScope.Checked = True
                Case Is = "Mount"
                    mount = Mid(note_int(1), 2)
                    For k = 0 To ComboBoxMount.Items.Count - 1
                        If ComboBoxMount.Items.Item(k) = mount Then
                            ComboBoxMount.SelectedIndex = k
                            Found = True
                        End If
                    Next k
                    If Found = False Then
                        ComboBoxMount.Items.Add(mount)
                        ComboBoxMount.SelectedIndex = ComboBoxMount.Items.Count - 1
                    End If
                    CheckBoxMount.Checked = True
                Case Is = "Camera"
                    camera = Mid(note_int(1), 2)
                    For k = 0 To ComboBoxCamera.Items.Count - 1
                        If ComboBoxCamera.Items.Item(k) = camera Then
                            ComboBoxCamera.SelectedIndex = k
                            Found = True
                        End If
                    Next k
                    If Found = False Then
                        ComboBoxCamera.Items.Add(camera)
                        ComboBoxCamera.SelectedIndex = ComboBoxCamera.Items.Count - 1
                    End If
                    CheckBoxCamera.Checked = True
                Case Is = "Filter"
                    filter = Mid(note_int(1), 2)
                    For k = 0 To ComboBoxFilter.Items.Count - 1
                        If ComboBoxFilter.Items.Item(k) = filter Then
                            ComboBoxFilter.SelectedIndex = k
                            Found = True
                        End If
                    Next k
                    If Found = False Then
                        ComboBoxFilter.Items.Add(filter)
                        ComboBoxFilter.SelectedIndex = ComboBoxFilter.Items.Count - 1
                    End If
                    CheckBoxFilter.Checked = True
                Case Is = "Lens"
                    lens = Mid(note_int(1), 2)
                    For k = 0 To ComboBoxLens.Items.Count - 1
                        If ComboBoxLens.Items.Item(k) = lens Then
                            ComboBoxLens.SelectedIndex = k
                            Found = True
                        End If
                    Next k
                    If Found = False Then
                        ComboBoxLens.Items.Add(lens)
                        ComboBoxLens.SelectedIndex = ComboBoxLens.Items.Count - 1
                    End If
                    CheckBoxLens.Checked = True
                Case Is = "Exposure"
                    expo = Mid(note_int(1), 2)
                    For k = 0 To ComboBoxExposure.Items.Count - 1
                        If ComboBoxExposure.Items.Item(k) = expo Then
                            ComboBoxExposure.SelectedIndex = k
                            Found = True
                        End If
                    Next k
                    If Found = False Then
                        ComboBoxExposure.Items.Add(expo)
                        ComboBoxExposure.SelectedIndex = ComboBoxExposure.Items.Count - 1
                    End If
                    CheckBoxExposure.Checked = True
                Case Is = "Processing"
                    proc = Mid(note_int(1), 2)
                    For k = 0 To ComboBoxProcessing.Items.Count - 1
                        If ComboBoxProcessing.Items.Item(k) = proc Then
                            ComboBoxProcessing.SelectedIndex = k
                            Found = True
                        End If
                    Next k
                    If Found = False Then
                        ComboBoxProcessing.Items.Add(proc)
                        ComboBoxProcessing.SelectedIndex = ComboBoxProcessing.Items.Count - 1
                    End If
                    CheckBoxProcessing.Checked = True
                Case Is = "Location"
                    loc = Mid(note_int(1), 2)
                    For k = 0 To ComboBoxLocation.Items.Count - 1
                        If ComboBoxLocation.Items.Item(k) = loc Then
                            ComboBoxLocation.SelectedIndex = k
                            Found = True
                        End If
                    Next k
                    If Found = False Then
                        ComboBoxLocation.Items.Add(loc)
                        ComboBoxLocation.SelectedIndex = ComboBoxLocation.Items.Count - 1
                    End If
                    CheckBoxLocation.Checked = True
                Case Is = "Date"
                    ' Dates are matched as text, so a date written in another format is added as a
                    ' new item rather than matched to today's entry.
                    ndate = Mid(note_int(1), 2)
                    For k = 0 To ComboBoxDate.Items.Count - 1
                        If ComboBoxDate.Items.Item(k) = ndate Then
                            ComboBoxDate.SelectedIndex = k
                            Found = True
                        End If
                    Next k
                    If Found = False Then
                        ComboBoxDate.Items.Add(ndate)
                        ComboBoxDate.SelectedIndex = ComboBoxDate.Items.Count - 1
                    End If
                    CheckBoxDate.Checked = True
                Case Else
                    ' Unknown lines append whole to the comments in their original order, with a
                    ' line break only between them, since Set ends the comment with one.
                    If CheckBoxComment.Checked Then TextBoxComments.SelectedText = vbCrLf
                    ' Lines with an unknown key, lines with no colon, and blank lines all land
                    ' here. A blank line adds an empty comment line and still ticks the comment
                    ' box.
                    TextBoxComments.SelectedText = note_expl(i)
                    CheckBoxComment.Checked = True
            End Select
        Next i
    End Sub

    Private Sub LabelClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelClear.Click
        ' Only the text is cleared; the comment tick stays, so Set would then write an empty first
        ' line.
        TextBoxComments.Clear()
    End Sub
End Class
