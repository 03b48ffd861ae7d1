' Loads the main form's saved state, saves it back on exit, and runs the file search over the
' input folder. Load copies each stored setting into a form field or control, and SaveSettings
' writes the same fields back, so a setting added to one should be added to the other. On exit,
' ExitButtonPressed decides whether FormClosing also saves. ReadCurrentFolder lists the files of
' InputFolder that pass the name, folder, date and size filters, adds up their sizes, and then
' hands subfolders to ReadFolder.
Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Win32
Imports System.Security.AccessControl

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelVer.Text = Ver
        ToolTip1.SetToolTip(LabelVer, Vdate)
        LabelStatus.Text = ""
        LabelFiles.Text = ""
        LabelFilesSize.Text = ""
        LabelProgP.Text = "0%"
        Me.Text = Me.Text & "  " & Ver
        FormImageP.Text = "Find Files - " & Ver
        ' RowColor holds two pale tints, one with a stronger blue and one with a stronger green,
        ' each channel at 230 except the strong one at 255.
        Dim inc As Integer = 230
        RowColor(0) = Color.FromArgb(inc, inc, 255)
        RowColor(1) = Color.FromArgb(inc, 255, inc)
        ToolStripButtonShowErrors.Visible = False
        DataGridView1.Font = New Font("verdana", 8)
        Me.DoubleBuffered = True

        ' The stop button sits over the grid's top-left corner and is shown only while a search
        ' runs.
        ButtonStop.Top = DataGridView1.Top
        ButtonStop.Left = DataGridView1.Left

        ' After SaveSettings the flag is False, so Upgrade runs only while it is still set, before
        ' the first save.
        If My.Settings.NeedUpgrade Then
            My.Settings.Upgrade()
        End If
        ' A stored size at or below the threshold, such as zero before any save, keeps the size
        ' set in the designer.
        If My.Settings.MainWidth > 200 Then
            Me.Width = My.Settings.MainWidth
            Me.Height = My.Settings.MainHeight
        End If
        If My.Settings.HistHeight > 30 Then
            HistWidth = My.Settings.HistWidth
            HistHeight = My.Settings.HistHeight
        End If
        If My.Settings.ImageFormHeight > 30 Then
            ImageWidth = My.Settings.ImageFormWidth
            ImageHeight = My.Settings.ImageFormHeight
        End If
        If My.Settings.NotesFormHeight > 30 Then
            NotesWidth = My.Settings.NotesFormWidth
            NotesHeight = My.Settings.NotesFormHeight
        End If
        If My.Settings.FormatHeight > 30 Then
            FormatWidth = My.Settings.FormatWidth
            FormatHeight = My.Settings.FormatHeight
        End If

        ToolStripButtonAutoFind.Checked = My.Settings.AutoFind
        SetAutoFindTip()
        ToolStripButtonImageTop.Checked = My.Settings.ImageOnTop
        SetImageTopTip()
        InputFolder = My.Settings.InputFolder
        TextBoxFiles.Text = InputFolder
        ToolTip1.SetToolTip(TextBoxFiles, TextBoxFiles.Text)

        TextBoxFileFilter.Text = My.Settings.FileFilter
        CheckBoxFolderFilter.Checked = My.Settings.UseFolderFilter
        TextBoxFolderFilter.Text = My.Settings.FolderFilter
        CheckBoxFileFilter.Checked = My.Settings.UseFileFilter
        CheckBoxDoSubfolders.Checked = My.Settings.DoSubfolders

        ' The date and size pickers on the filter forms get the restored limits, so they open
        ' showing the values the search uses.
        BegDate = My.Settings.DateBeg
        EndDate = My.Settings.DateEnd
        FormDateFilter.DateTimePickerBeg.Value = BegDate
        FormDateFilter.DateTimePickerEnd.Value = EndDate
        CheckBoxDateFilter.Checked = My.Settings.UseDateFilter

        SizeMin = My.Settings.SizeMin
        SizeMax = My.Settings.SizeMax
        FormSizeFilter.TextBoxMinSize.Text = SizeMin
        FormSizeFilter.TextBoxMaxSize.Text = SizeMax
        CheckBoxSizeFilter.Checked = My.Settings.UseSizeFilter

        CheckBoxNoteFilter.Checked = My.Settings.UseExifImgXnotesFilter
        TextBoxNotesFilter.Text = My.Settings.NoteFilter

        ' A leading quote is taken to mean a matching closing quote, and both are removed: a
        ' quoted C:\pics\a.jpg becomes C:\pics\a.jpg.
        Dim args As String = Command()
        If args <> "" Then
            If Mid(args, 1, 1) = ControlChars.Quote Then
                args = Mid(args, 2, Len(args) - 2)
            End If
            ' The argument is treated as a file path, and the folder that contains it becomes
            ' InputFolder, shown in the input folder box.
            InputFolder = System.IO.Path.GetDirectoryName(args)
            TextBoxFiles.Text = InputFolder
        End If
        ' The copy and move buttons stay disabled unless an output folder has been stored.
        OutputFolder = My.Settings.OutputFolder
        ToolStripCopyFolder.Text = OutputFolder
        ToolStripButtonCopyTo.ToolTipText = "Copy selected files to" & vbNewLine & OutputFolder
        ToolStripButtonMoveFiles.ToolTipText = "Move selected files to" & vbNewLine & OutputFolder
        MakeWebPage.ToolTipText = "Convert to jpg and put in folder " & vbNewLine & OutputFolder
        If OutputFolder <> "" Then
            ToolStripButtonCopyTo.Enabled = True
            ToolStripButtonMoveFiles.Enabled = True
        End If

        ' Column widths are restored only when Col0Width is positive, so the grid keeps its
        ' designer widths until a save has run.
        If My.Settings.Col0Width > 0 Then
            DataGridView1.Columns(0).Width = My.Settings.Col0Width
            DataGridView1.Columns(1).Width = My.Settings.Col1Width
            DataGridView1.Columns(2).Width = My.Settings.Col2Width
            DataGridView1.Columns(3).Width = My.Settings.Col3Width
            DataGridView1.Columns(4).Width = My.Settings.Col4Width
            DataGridView1.Columns(5).Width = My.Settings.Col5Width
        End If

        LastExtProgram = My.Settings.LastExtProgram
        If LastExtProgram <> "" Then
            ViewFileUsingToolStripMenuItem.Text = "View file using " & System.IO.Path.GetFileNameWithoutExtension(LastExtProgram)
            ViewFileUsingToolStripMenuItem.Enabled = True
        End If

        PicStyle = My.Settings.ImageSizeMode
        ToolStripButtonExif_ImgX.Checked = My.Settings.NotesChecked
        SetNotesTip()
        NotesFolder = My.Settings.ExifImgXnotes
        ToolStripNotesFolder.Text = NotesFolder
        ' With a non-empty input folder, AutoFind starts Timer1 to begin the search; otherwise the
        ' status line asks the user to click Find.
        If InputFolder.Length > 0 Then
            UpdateInHist()
            InputFolderHistRefresh()
            If ToolStripButtonAutoFind.Checked Then
                Timer1.Enabled = True
            Else
                LabelStatus.Text = ClickFindMsg
            End If
        End If

        CheckBoxImageScroll.Checked = My.Settings.ImageScroll
        WebJpgMaxHeight.Value = My.Settings.WebMaxHeight
        CheckBoxAddDate.Checked = My.Settings.WebAddDateB
        CheckBoxAddDateEnd.Checked = My.Settings.WebAddDateE
        TextBoxWebJpg.Text = My.Settings.WebAddText

        ToolStripExifImgXMaint.Checked = My.Settings.ExifImgXmaint
        SetExifMaintState(My.Settings.ExifImgXmaint)

        NotesFrm = My.Settings.NotesOnImage
    End Sub
    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Application.Exit from the Exit button raises this event too, and the flag set there
        ' stops a second save, or a save after the user chose No.
        If ExitButtonPressed = False Then
            CloseForms()
            SaveSettings()
        End If
    End Sub
    Private Sub ToolStripButtonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonExit.Click
        Dim msg As String = ""
        ' The result is compared with vbYes, vbNo and vbCancel; Cancel leaves the form open and
        ' saves nothing.
        msg = MessageBox.Show("Save settings?", "Find Files", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
        Select Case msg
            Case vbYes
                CloseForms()
                SaveSettings()
                ExitButtonPressed = True
                Application.Exit()
            Case vbNo
                ExitButtonPressed = True
                CloseForms()
                Application.Exit()
            Case vbCancel

        End Select
    End Sub
    Private Sub CloseForms()
        FormDateFilter.Close()
        FormSizeFilter.Close()
        FormImageP.Close()
        FormExifImgX.Close()
        FormHist.Close()
        Form_MSG_TEXT.Close()
        FormTime.Close()
    End Sub
    ''' <summary>
    ''' Mirrors Load: each value read there is written back here, plus the combo box indexes of
    ''' FormExifImgXformat.
    ''' </summary>
    Private Sub SaveSettings()
        My.Settings.InputFolder = InputFolder
        My.Settings.OutputFolder = OutputFolder
        My.Settings.AutoFind = ToolStripButtonAutoFind.Checked
        My.Settings.ImageOnTop = ToolStripButtonImageTop.Checked
        My.Settings.UseDateFilter = CheckBoxDateFilter.Checked
        My.Settings.DateBeg = BegDate
        My.Settings.DateEnd = EndDate
        My.Settings.UseSizeFilter = CheckBoxSizeFilter.Checked
        My.Settings.SizeMin = SizeMin
        My.Settings.SizeMax = SizeMax
        My.Settings.MainWidth = Me.Width
        My.Settings.MainHeight = Me.Height
        My.Settings.HistWidth = HistWidth
        My.Settings.HistHeight = HistHeight
        My.Settings.ImageFormWidth = ImageWidth
        My.Settings.ImageFormHeight = ImageHeight
        My.Settings.NotesFormWidth = NotesWidth
        My.Settings.NotesFormHeight = NotesHeight
        My.Settings.FormatWidth = FormatWidth
        My.Settings.FormatHeight = FormatHeight
        My.Settings.FileFilter = TextBoxFileFilter.Text
        My.Settings.UseFileFilter = CheckBoxFileFilter.Checked
        My.Settings.FolderFilter = TextBoxFolderFilter.Text
        My.Settings.UseFolderFilter = CheckBoxFolderFilter.Checked
        My.Settings.DoSubfolders = CheckBoxDoSubfolders.Checked
        My.Settings.UseExifImgXnotesFilter = CheckBoxNoteFilter.Checked

        My.Settings.Col0Width = DataGridView1.Columns(0).Width
        My.Settings.Col1Width = DataGridView1.Columns(1).Width
        My.Settings.Col2Width = DataGridView1.Columns(2).Width
        My.Settings.Col3Width = DataGridView1.Columns(3).Width
        My.Settings.Col4Width = DataGridView1.Columns(4).Width
        My.Settings.Col5Width = DataGridView1.Columns(5).Width

        My.Settings.ImageSizeMode = PicStyle
        My.Settings.NotesChecked = ToolStripButtonExif_ImgX.Checked
        My.Settings.LastExtProgram = LastExtProgram
        My.Settings.ExifImgXnotes = ToolStripNotesFolder.Text
        My.Settings.ImageScroll = CheckBoxImageScroll.Checked
        My.Settings.NoteFilter = TextBoxNotesFilter.Text

        My.Settings.ExifImgXmaint = ToolStripExifImgXMaint.Checked
        My.Settings.WebMaxHeight = WebJpgMaxHeight.Value
        My.Settings.WebAddDateB = CheckBoxAddDate.Checked
        My.Settings.WebAddDateE = CheckBoxAddDateEnd.Checked
        My.Settings.WebAddText = TextBoxWebJpg.Text

        My.Settings.NotesTelescope = FormExifImgXformat.ComboBoxTelescope.SelectedIndex
        My.Settings.NotesGuideScope = FormExifImgXformat.ComboBoxGuideScope.SelectedIndex
        My.Settings.NotesLens = FormExifImgXformat.ComboBoxLens.SelectedIndex
        My.Settings.NotesMount = FormExifImgXformat.ComboBoxMount.SelectedIndex
        My.Settings.NotesCamera = FormExifImgXformat.ComboBoxCamera.SelectedIndex
        My.Settings.NotesFilter = FormExifImgXformat.ComboBoxFilter.SelectedIndex
        My.Settings.NotesExposure = FormExifImgXformat.ComboBoxExposure.SelectedIndex
        My.Settings.NotesProcessing = FormExifImgXformat.ComboBoxProcessing.SelectedIndex
        My.Settings.NotesLocation = FormExifImgXformat.ComboBoxLocation.SelectedIndex
        My.Settings.NotesDate = FormExifImgXformat.ComboBoxDate.SelectedIndex

        My.Settings.NotesOnImage = NotesFrm
        ' Clearing NeedUpgrade stops Load from calling Upgrade on later starts.
        My.Settings.NeedUpgrade = False
        My.Settings.Save()
    End Sub
    Sub ReadCurrentFolder()
        Dim di As DirectoryInfo
        Dim fi As FileInfo
        Dim name As String
        ProgressBar1.Visible = False
        LabelProgP.Visible = False

        StopFileOp = False
        ButtonStop.Visible = True
        ButtonStop.Focus()
        ' The folder filter is compared in upper case against the upper-cased input folder, so the
        ' match ignores case.
        Dim strfFilter As String = UCase(TextBoxFolderFilter.Text)
        Dim splitfile() As String = Split(TextBoxFileFilter.Text, ";")
        Dim DoFileFilter As Integer
        Dim j, LastDo As Integer
        Dim UCINPUT, dateString As String
        Dim datemod As Date
        Dim mbLength, kbLength, gbLength As Single
        Dim filelength As Long
        Dim bCopy As Boolean

        DoFileFilter = 0
        ' LastDo sets how many passes the outer loop makes: one per semicolon-separated file
        ' pattern, one pass if the file filter is off, or NoteImageFileLast + 1 when the note
        ' filter is on, which takes precedence. For "*.jpg;*.png" it is 1, giving two passes.
        LastDo = UBound(splitfile)
        If CheckBoxFileFilter.Checked = False Then
            LastDo = 0
        End If
        If CheckBoxNoteFilter.Checked Then
            LastDo = NoteImageFileLast
        End If

        ' The totals, row counter, row tint index and error list are reset so that each search
        ' starts from an empty grid.
        TotalSize = 0
        DataGridView1.Rows.Clear()
        Rows = 0
        RowColorIndex = 1
        ToolStripButtonShowErrors.Visible = False
        ListBoxErrors.Items.Clear()

        LabelFiles.Text = "Searching..."
        ' DoEvents lets the "Searching..." text paint before the directory is read.
        Application.DoEvents()
        Try
            di = New DirectoryInfo(InputFolder)

            For DoFileFilter = 0 To LastDo
                If CheckBoxFolderFilter.Checked = False Then strfFilter = ""
                UCINPUT = UCase(InputFolder)
                ' The folder filter tests only the input folder path, so when it fails, no pass
                ' lists any file, though ReadFolder still runs when subfolders are on.
                j = InStr(UCINPUT, strfFilter, CompareMethod.Text)
                'input folder contains filter
                If strfFilter.Length = 0 Or j <> 0 Then
                    ' An empty pattern text keeps "*.*" even with the file filter on; Split of ""
                    ' gives one empty entry, so there is a single pass.
                    name = "*.*"
                    If TextBoxFileFilter.Text <> "" And CheckBoxFileFilter.Checked Then name = splitfile(DoFileFilter)
                    If CheckBoxNoteFilter.Checked Then name = NoteImageFiles(DoFileFilter)
                    For Each fi In di.GetFiles(name)
                        ' Exit For leaves only this pattern's loop; later passes exit on their
                        ' first file because StopFileOp stays True.
                        If StopFileOp Then Exit For
                        datemod = System.IO.File.GetLastWriteTime(fi.FullName) 'date file last modified
                        filelength = fi.Length 'get file length
                        ' The displayed date uses a 12-hour clock with AM/PM, while the date
                        ' filter below uses the 24-hour HH form.
                        dateString = datemod.ToString("yyyy-MM-dd hh:mm:ss tt")
                        ' The row number is zero-padded to five digits, so the seventh row reads
                        ' 00007.
                        rowdata = New String() {Format(Rows + 1, "00000"), False, fi.DirectoryName, fi.Name, dateString, Format(filelength, "##,###,###,##0")}

                        bCopy = True
                        'date
                        If CheckBoxDateFilter.Checked Then
                            bCopy = False
                            ' Fixed-width yyyyMMddHHmmss strings sort in the same order as the
                            ' dates, so string comparison gives an inclusive range test:
                            ' 20240105133000 lies between 20240101000000 and 20240131235959.
                            Dim fydate As String = datemod.ToString("yyyyMMddHHmmss")
                            Dim sDate As String = BegDate.ToString("yyyyMMddHHmmss")
                            Dim eDate As String = EndDate.ToString("yyyyMMddHHmmss")
                            If fydate >= sDate And fydate <= eDate Then bCopy = True
                        End If
                        'size
                        If CheckBoxSizeFilter.Checked And bCopy Then
                            bCopy = False
                            If filelength >= SizeMin And filelength <= SizeMax Then bCopy = True
                        End If
                        'files found
                        ' The total counts only the files that pass the filters and are listed.
                        If bCopy Then TotalSize = TotalSize + filelength
                        ' Addrow is called for every file, with bCopy saying whether the file
                        ' passed the filters.
                        Addrow(bCopy)
                    Next
                End If
            Next
            LabelFiles.Text = Format(Rows, "###,###,##0")
            ' The status says none were found when the total is zero, which also happens when the
            ' only matching files are empty.
            If TotalSize = 0 Then LabelStatus.Text = "No files found"
            ' kbLength, mbLength and gbLength hold the total in 1000-based KB, MB and GB. For
            ' 2,500,000 bytes they are 2500, 2.5 and 0.0025, so only the MB test matches and the
            ' label reads "2.50 MB".
            kbLength = TotalSize / (1000)
            mbLength = TotalSize / (1000 * 1000)
            gbLength = TotalSize / (1000 * 1000 * 1000)
            If gbLength >= 1 Then LabelFilesSize.Text = Format(gbLength, "###.00 GB")
            If mbLength >= 1 And mbLength < 1000 Then LabelFilesSize.Text = Format(mbLength, "###.00 MB")
            If kbLength >= 1 And kbLength < 1000 Then LabelFilesSize.Text = Format(kbLength, "###.00 KB")
            ' Under 1000 bytes the byte count is shown, and this test comes last, so it overrides
            ' any earlier label.
            If TotalSize < 1000 Then LabelFilesSize.Text = Format(TotalSize, "##0 B")

        Catch ex As Exception
            ' A failure, such as a missing input folder, is shown on the status line, and the
            ' subfolder step below still runs.
            LabelStatus.Text = ex.Message
        End Try

        ' ReadFolder is given the same InputFolder once the top-level pass is done.
        If CheckBoxDoSubfolders.Checked Then ReadFolder(InputFolder)

        ' StopFileOp is set back to True so that the search counts as finished once the stop
        ' button is hidden.
        StopFileOp = True
        ButtonStop.Visible = False
        InputFolderHistRefresh()
        TextBoxFileFilter.Focus()
    End Sub
End Class
