' Scans a folder tree into a grid of files, applies a chosen operation to the rows whose check
' cell reads "True", and keeps a back/forward history of input folders. ReadFolder walks
' subfolders depth first and filters by folder text, file patterns, date and size. It passes each
' file to Addrow through the form-level rowdata array and adds to Rows and TotalSize, which are
' never reset here. FileOperation loops over the grid rows, with FileOp choosing the action, and
' UpdateBar reports progress as Selected against FileMax. The history handlers keep FolderInHist,
' FolderInPos and FolderInMaxI consistent, so Back and Fwd step through earlier folders without
' adding entries.
Imports System.IO

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Find Files"
    ''' <summary>
    ''' Only files inside subfolders of sDir are listed, not files directly in sDir. Recursion
    ''' happens whether or not a subfolder matches the folder filter, so deeper matching folders are
    ''' still found. Every level rewrites the count and size labels, so they show running totals
    ''' while the scan proceeds.
    ''' </summary>
    Public Sub ReadFolder(ByVal sDir As String)
        Dim Sdir0 As String
        Dim sFile As String
        Dim SubFolder, FolderFilter As String
        Dim SplitFile() As String
        Dim gbs As Single
        Dim mbs, kbs As Single
        Dim p, lastp As Integer
        Dim Loc As Integer
        Dim FilesF As String
        Dim ModDateTime As Date
        Dim ModDateTimeString As String
        Dim DoAdd As Boolean
        Dim ModDateS, BegDateS, EndDateS As String
        Dim FileInfo1 As FileInfo
        Dim FileSize As Long

        Try
            FolderFilter = UCase(TextBoxFolderFilter.Text)
            SplitFile = Split(TextBoxFileFilter.Text, ";")
            p = 0
            ' lastp is the last pattern index. For example "*.jpg;*.png" gives two patterns, lastp
            ' 1 and two GetFiles passes per folder. With the file filter off there is one pass
            ' using "*.*". When the note filter is on it takes priority and loops over
            ' NoteImageFiles instead.
            lastp = UBound(SplitFile)
            If Not CheckBoxFileFilter.Checked Then
                lastp = 0
            End If
            If CheckBoxNoteFilter.Checked Then
                lastp = NoteImageFileLast
            End If
            For Each SubFolder In Directory.GetDirectories(sDir)
                Sdir0 = UCase(SubFolder)
                ' The match is against the whole uppercased path, so every folder below a matching
                ' folder also matches.
                Loc = InStr(Sdir0, FolderFilter, CompareMethod.Text)
                ' With the folder filter off, FolderFilter is emptied, so the length test lets
                ' every subfolder through.
                If (Not CheckBoxFolderFilter.Checked) Then
                    FolderFilter = ""
                End If
                If FolderFilter.Length = 0 Or Loc <> 0 Then
                    For p = 0 To lastp
                        FilesF = "*.*"
                        ' An empty filter text still yields a single empty pattern, so this test
                        ' keeps "*.*" in that case.
                        If TextBoxFileFilter.Text <> "" And CheckBoxFileFilter.Checked = True Then
                            FilesF = SplitFile(p)
                        End If
                        If CheckBoxNoteFilter.Checked Then
                            FilesF = NoteImageFiles(p)
                        End If
                        If AccessDenied(SubFolder) = False Then
                            ' AccessDenied first tries listing the folder, so unreadable folders
                            ' are skipped instead of throwing here.
                            For Each sfile In Directory.GetFiles(SubFolder, FilesF)
                                ModDateTime = File.GetLastWriteTime(sfile)
                                FileInfo1 = New FileInfo(sfile)
                                FileSize = FileInfo1.Length
                                ' The display form uses a 12-hour clock with AM/PM, and the first
                                ' ten characters are the year-month-day part that FileOperation
                                ' reads back as FileDate.
                                ModDateTimeString = ModDateTime.ToString("yyyy-MM-dd hh:mm:ss tt")
                                ' Columns are: the row number padded to five digits, the check
                                ' cell, the folder, the name, the modified time and the size with
                                ' separators. The Boolean False becomes the string "False" in this
                                ' String array, which is why FileOperation compares the cell to
                                ' the text "True".
                                rowdata = New String() _
                                {
                                    Format(Rows + 1, "00000"),
                                    False,
                                    System.IO.Path.GetDirectoryName(sfile),
                                    IO.Path.GetFileName(sfile),
                                    ModDateTimeString,
                                    Format(FileSize, "##,###,###,##0")
                                }
                                DoAdd = True
                                If CheckBoxDateFilter.Checked Then
                                    DoAdd = False
                                    ' The three values use fixed-width, year-first 24-hour digits,
                                    ' so comparing them as text orders them exactly as the dates
                                    ' would; both bounds are inclusive.
                                    ModDateS = ModDateTime.ToString("yyyyMMddHHmmss")
                                    BegDateS = BegDate.ToString("yyyyMMddHHmmss")
                                    EndDateS = EndDate.ToString("yyyyMMddHHmmss")
                                    If ModDateS >= BegDateS And ModDateS <= EndDateS Then DoAdd = True
                                End If
                                ' The size filter runs only on files that passed the date filter;
                                ' SizeMin and SizeMax are inclusive byte counts.
                                If CheckBoxSizeFilter.Checked And DoAdd Then
                                    DoAdd = False
                                    If FileSize >= SizeMin And FileSize <= SizeMax Then DoAdd = True
                                End If
                                ' Addrow receives every file, but only adds rows whose DoAdd is
                                ' True, and only those count in the total.
                                If DoAdd Then TotalSize = TotalSize + FileSize
                                Addrow(DoAdd)
                            Next
                        End If
                    Next
                End If
                ' Stop is checked once per subfolder, after its files and before descending. Each
                ' recursion level exits at its own next check.
                If StopFileOp = True Then Exit For
                ReadFolder(SubFolder)
            Next
            LabelFiles.Text = Format(Rows, "###,###,###,##0")
            If TotalSize = 0 Then
                LabelStatus.Text = "No files found"
            End If
            ' Units are decimal. For example 2,500,000 bytes gives mbs 2.5, so only the MB line
            ' applies and the label shows "2.50 MB". Sizes of 1000 GB and above still use the GB
            ' form.
            kbs = TotalSize / 1000
            mbs = TotalSize / 1000000
            gbs = TotalSize / 1000000000
            If gbs >= 1 Then LabelFilesSize.Text = Format(gbs, "###.00 GB")
            If mbs >= 1 And mbs < 1000 Then LabelFilesSize.Text = Format(mbs, "###.00 MB")
            If kbs >= 1 And kbs < 1000 Then LabelFilesSize.Text = Format(kbs, "###.00 KB")
            If TotalSize < 1000 Then LabelFilesSize.Text = Format(TotalSize, "##0 B")
            ' Pumps the message queue only when input is waiting, so the form stays responsive to
            ' Stop during long scans.
            If GetInputState() Then Application.DoEvents()
        Catch ex As Exception
            ' An exception ends the scan of this level only; the calling level catches nothing
            ' from it and goes on with its next subfolder.
            ListBoxErrors.Items.Add(ex.Message)
            ToolStripButtonShowErrors.Visible = True
        End Try
    End Sub

    ''' <summary>
    ''' Returns True for the recycle bin (matched in any case) and for "System Volume Information"
    ''' (matched with exact case). Otherwise it trial-lists the folder, and any error there jumps to
    ''' myError and also returns True.
    ''' </summary>
    Function AccessDenied(ByVal Sdir As String)
        Dim Files As String()

        If InStr(UCase(Sdir), "$RECYCLE.BIN") Or InStr(Sdir, "System Volume Information") <> 0 Then
            Return True
        End If

        On Error GoTo myError
        Files = Directory.GetFiles(Sdir, "*.*")
        Return False
myError:
        Return True
    End Function

    ''' <summary>
    ''' Rows is both the count of added rows and the index the new row gets. The band colour index
    ''' advances whenever the folder cell differs from the previous row's. For example folders A, A,
    ''' B give colours k, k, k+1, and the index wraps to 0 after passing MaxRowColors.
    ''' </summary>
    Private Sub Addrow(ByVal DoAdd As Boolean)
        If DoAdd = True Then
            If Rows > 0 Then
                If rowdata(2) <> DataGridView1.Rows(Rows - 1).Cells(2).Value Then
                    RowColorIndex = RowColorIndex + 1
                    If RowColorIndex > MaxRowColors Then
                        RowColorIndex = 0
                    End If
                End If

            End If
            DataGridView1.Rows.Add(rowdata)  ' add row
            DataGridView1.Rows(Rows).DefaultCellStyle.BackColor = RowColor(RowColorIndex)
            Rows = Rows + 1
        End If
    End Sub

#End Region 'Find Files

#Region "File Operations"
    'File Operations
    Private Sub FileOperation()
        ' Runs one operation, chosen by FileOp from 1 to 7, over every checked row in grid order.
        ' The first exception or a Stop click ends the loop, and the grid, cursor and progress
        ' controls are restored afterwards in either case.
        Dim i, MinM As Integer
        Dim HourM As Integer
        Dim FileType As String
        Dim doit As MsgBoxResult
        Dim SecC As Integer
        Dim DoErr As Boolean
        Dim ExpTimeSecs As Integer
        Dim FileCount As Integer
        Dim CutPaste As String
        Dim CutFileCount As Integer

        FileType = ""
        DoErr = False
        ExpTimeSecs = 0
        FileCount = 0
        CutFileCount = 0
        LabelExpTime.Text = ""

        ' Cleared so a Stop from an earlier run does not end this one at once.
        StopFileOp = False
        If Rows > 0 Then

            ProgressBar1.Visible = True
            LabelProgP.Visible = True
            LabelExpTime.Visible = False
            ' Only delete asks for confirmation before anything runs.
            If FileOp = 3 Then
                doit = MsgBox("Delete selected files to Recycle Bin?", MsgBoxStyle.OkCancel, "Find Files")
                If doit = MsgBoxResult.Cancel Then
                    LabelStatus.Text = "Delete canceled"
                    Exit Sub
                End If
            End If

            ButtonCountChecked.PerformClick()  'check selected
            ' FileOp codes: 1 move, 2 copy with overwrite, 3 delete to the Recycle Bin, 4 sum
            ' exposure seconds, 5 TIF to BMP, 6 image to web JPG, 7 collect a cut/paste list. Only
            ' case 7 leaves the Stop button hidden.
            Select Case FileOp
                Case 1
                    LabelStatus.Text = "Moving files..."
                    FileType = " files moved"
                    OpTypeCur = "Moving file "
                    ButtonStop.Visible = True
                    ButtonStop.Focus()
                Case 2
                    LabelStatus.Text = "Copying files..."
                    FileType = " files copied"
                    OpTypeCur = "Copying file "
                    ButtonStop.Visible = True
                    ButtonStop.Focus()
                Case 3
                    LabelStatus.Text = "Deleting files..."
                    FileType = " files deleted"
                    OpTypeCur = "Deleting file "
                    ButtonStop.Visible = True
                    ButtonStop.Focus()
                Case 4
                    LabelStatus.Text = "Calculating expousres..."
                    FileType = " exposures calc. done"
                    OpTypeCur = "Calculating "
                    ButtonStop.Visible = True
                    ButtonStop.Focus()
                Case 5
                    LabelStatus.Text = "TIF to BMP..."
                    FileType = " TIF images converted to BMP"
                    OpTypeCur = "Saving BMP "
                    ButtonStop.Visible = True
                    ButtonStop.Focus()
                Case 6
                    LabelStatus.Text = "Image to JPG for web page..."
                    FileType = " Images converted to JPG for web page "
                    OpTypeCur = "Saving JPG for web page "
                    ButtonStop.Visible = True
                    ButtonStop.Focus()
                Case 7 'cut paste
                    LabelStatus.Text = "Files for Cut/Paste selected"
                    FileType = " cut/paste"
                    OpTypeCur = "Selected files "
                    CutFileCount = 0
            End Select

            If FileMax > 0 Then
                ProgressBar1.Value = 1
                LabelProgP.Text = "0%"
                ButtonStop.Visible = True
                ButtonStop.Focus()
            End If
            DataGridView1.MultiSelect = False
            Me.Cursor = Cursors.WaitCursor

            UpdateBar(0)
            If GetInputState() Then Application.DoEvents()

            ' Hidden, with multi-select off, for the whole loop; both settings are restored after
            ' the loop whether it ended normally, by Stop or by an error.
            DataGridView1.Visible = False

            For i = 0 To Rows - 1

                If DataGridView1.Rows(i).Cells(1).Value = "True" Then
                    ' Selected is incremented here and not reset in this method; UpdateBar divides
                    ' it by FileMax for the percentage.
                    Selected = Selected + 1
                    RowCur = i
                    FileBefore = DataGridView1.Rows(i).Cells(2).Value & "\" & DataGridView1.Rows(i).Cells(3).Value
                    FileBeforeOnly = DataGridView1.Rows(i).Cells(3).Value
                    ' The path ends in two backslashes only when the name cell is empty and the
                    ' folder already ends in a backslash, e.g. "C:\" & "\" & "" gives "C:\\".
                    ' Removing one character leaves "C:\".
                    If Strings.Right(FileBefore, 2) = "\\" Then
                        FileBefore = Mid(FileBefore, 1, FileBefore.Length - 1)
                    End If
                    FileAfter = OutputFolder & "\" & DataGridView1.Rows(i).Cells(3).Value
                    If Strings.Right(FileAfter, 2) = "\\" Then
                        FileAfter = Mid(FileAfter, 1, FileAfter.Length - 1)
                    End If
                    ' Takes the year-month-day part of the modified-time text written by
                    ' ReadFolder.
                    FileDate = Mid(DataGridView1.Rows(i).Cells(4).Value, 1, 10)
                    ButtonStop.Refresh()
                    LabelStatus.Refresh()
                    Try
                        ' Called before the action; UpdateBar shows the file name only for row
                        ' indexes above 0.
                        UpdateBar(i)
                        Select Case FileOp
                            Case 1  'moving
                                ' MoveFile without the overwrite argument throws when the target
                                ' exists, which lands in the Catch and ends the run.
                                My.Computer.FileSystem.MoveFile(FileBefore, FileAfter)
                            Case 2
                                My.Computer.FileSystem.CopyFile(FileBefore, FileAfter, True)
                            Case 3
                                Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(FileBefore, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
                            Case 4
                                ' calculate exposure time for files

                                Dim SplitString() As String
                                Dim pos As Integer
                                Dim ExpSecS As String
                                Dim SCounter As Integer
                                ' Splits the whole lowercased path, folders included, on
                                ' underscores and adds every piece containing "sec". For example
                                ' "m31_120sec_l.fit" gives "120", adding 120 seconds and one to
                                ' FileCount. A remainder that is not numeric, such as "120.fit"
                                ' from "120sec.fit", throws during conversion and ends the run
                                ' through the Catch.
                                SplitString = Split(LCase(FileBefore), "_")
                                For SCounter = 0 To UBound(SplitString)

                                    pos = InStr(SplitString(SCounter), "sec")
                                    If pos > 0 Then
                                        ExpSecS = SplitString(SCounter).Replace("sec", "")
                                        ExpTimeSecs = ExpTimeSecs + ExpSecS
                                        FileCount = FileCount + 1
                                    End If

                                Next

                            Case 5
                                Dim FileExt As String
                                ImageName = FileBefore
                                ' Takes the last three characters, lowercased, so "a.TIF"
                                ' qualifies but "a.tiff" yields "iff" and is skipped.
                                FileExt = LCase(Mid(ImageName, ImageName.Length - 2, 3))
                                If FileExt = "tif" Then
                                    TIFtoBMP()
                                End If
                            Case 6 'image to Jpgweb
                                ' ImageName is form-level and is set before each conversion call.
                                ImageName = FileBefore ' name of file to convert to jpg web

                                ImageToJpgweb(i)

                            Case 7
                                'files for cut/paste 
                                CutFileCount = CutFileCount + 1
                                CopyFiles(CutFileCount) = FileBefore
                                PasteFiles(CutFileCount) = FileBeforeOnly
                        End Select
                    Catch ex As Exception
                        ' The entry number is the 1-based grid row, and this message stays on the
                        ' status line because the summary below is skipped when DoErr is set.
                        LabelStatus.Text = ex.Message & vbCrLf & "Input: " & FileBefore & vbCrLf & "Output: " & FileAfter & vbCrLf & "Entry: " & i + 1
                        DoErr = True
                        Exit For
                    End Try
                End If
                If GetInputState() Then Application.DoEvents()

                ' Stop is honoured between rows, never in the middle of one file's operation.
                If StopFileOp Then
                    ButtonStop.Visible = False
                    Exit For
                End If

            Next
            DataGridView1.Visible = True
            DataGridView1.MultiSelect = True
            ProgressBar1.Value = 0
            LabelProgP.Text = "100%"
            ButtonStop.Visible = False
            StopFileOp = False
            ProgressBar1.Visible = False
            LabelProgP.Visible = False
            Me.Cursor = Cursors.Default

            If DoErr = False Then
                If Selected > 0 Then
                    Sel = True
                    SelMarked = True
                    If FileOp = 1 Then
                        ' After a move the listed paths no longer exist, so a new Find is
                        ' triggered before the summary is shown.
                        If Selected > 0 Then ToolStripButtonFindFiles.PerformClick()
                        LabelStatus.Text = Selected & FileType & " to " & OutputFolder
                    End If
                    If FileOp = 2 Then
                        LabelStatus.Text = Selected & FileType & " to " & OutputFolder
                    End If
                    If FileOp = 3 Then
                        ReadCurrentFolder()
                        LabelStatus.Text = Selected & FileType
                    End If
                    If FileOp = 4 Then
                        ' calculate exposure time for files
                        HourM = Int(ExpTimeSecs / (60 * 60))
                        MinM = Int((ExpTimeSecs - (HourM * 60 * 60)) / 60)
                        SecC = ExpTimeSecs - (HourM * 60 * 60) - (MinM * 60)
                        LabelExpTime.Text = "Exposure time = " & Format(ExpTimeSecs, "###,##0") & " seconds, h:m:s (" & Format(HourM, "0:") & Format(MinM, "00:") & Format(SecC, "00)") & Format(FileCount, "  0 files")
                        LabelExpTime.Visible = True
                        LabelStatus.Text = Selected & FileType
                    End If
                    If FileOp = 5 Then
                        LabelStatus.Text = TifBmpCount & FileType
                    End If
                    If FileOp = 6 Then
                        LabelStatus.Text = JpgWebCount & FileType
                        If ToolStripButtonExif_ImgX.Checked Then
                            LabelStatus.Text = LabelStatus.Text & ", " & NotesNewCount & " Exif_ImgX notes created"
                        End If
                    End If
                    If FileOp = 7 Then 'cut paste
                        ' The count and the current input folder text are kept so a later paste
                        ' knows how many entries to read and where they came from. CutFiles only
                        ' decides whether the label says Cut or Copy.
                        NumCutFiles = CutFileCount
                        CutPaste = "Cut"
                        If CutFiles = False Then CutPaste = "Copy"
                        LabelStatus.Text = Format(CutFileCount, "###,###0") & " files selected for " & CutPaste
                        CutPasteInput = TextBoxFiles.Text
                        PasteSelectedFiles.Enabled = True
                        PasteSelectedFileToCopyFolder.Enabled = True

                    End If
                Else
                    LabelStatus.Text = "No files selected"
                End If
            Else
                ' error on selcted file(s)
            End If
        Else
            LabelStatus.Text = "No files exist"
        End If
    End Sub

    ''' <summary>
    ''' The percentage is Selected divided by FileMax, e.g. 3 of 12 gives 0.25, so the bar shows 25
    ''' and the label "25%". Values above the bar's Maximum are clamped, and nothing is updated
    ''' while either count is 0.
    ''' </summary>
    Private Sub UpdateBar(R As Integer)
        Dim PercentF As Single
        Dim FileBS As String
        Dim PercentI As Integer

        If Selected > 0 And FileMax > 0 Then
            PercentF = Selected / FileMax
            PercentI = PercentF * 100
            FileBS = ""
            If PercentI > ProgressBar1.Maximum Then
                PercentI = ProgressBar1.Maximum
            End If
            ProgressBar1.Value = PercentI
            LabelProgP.Text = Format(PercentF, "##0%")
            If R > 0 Then
                FileBS = DataGridView1.Rows(R).Cells(3).Value
            End If
            LabelStatus.Text = OpTypeCur & " (" & Selected & " of " & FileMax & ")" & "   " & FileBS
            DataGridView1.Refresh()
            ProgressBar1.Refresh()
            LabelProgP.Refresh()
            LabelStatus.Refresh()
        End If
    End Sub

#End Region

#Region "Explorer Folder"
    ' Explorer folder 
    Private Sub ExploreFolder(ByVal folder As String)
        ' Starts Explorer in its folder-tree view at the given folder and returns without waiting
        ' for it.
        Shell("Explorer /e, " & folder, vbNormalFocus)
    End Sub

#End Region 'Explorer Folder

#Region "Input Folder"


    Private Sub ToolStripButtonInputFolder_Click(sender As Object, e As EventArgs) Handles ToolStripButtonInputFolder.Click
        ' The dialog opens at the current input folder; a cancel changes nothing.
        FolderBrowserDialog1.SelectedPath = InputFolder
        FolderBrowserDialog1.Description = "Select input folder, currently selected is " & InputFolder
        If FolderBrowserDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            InputFolder = FolderBrowserDialog1.SelectedPath
            OpenInputFolder()
        End If
    End Sub
    Private Sub OpenInputFolder()

        ' The tooltip repeats the path so a long one can be read in full. Then the folder is
        ' recorded in history, and a search starts at once or the user is prompted to click Find.
        TextBoxFiles.Text = InputFolder
        ToolTip1.SetToolTip(TextBoxFiles, TextBoxFiles.Text)

        UpdateInHist()
        If ToolStripButtonAutoFind.Checked Then
            ReadCurrentFolder()
        Else
            LabelStatus.Text = ClickFindMsg
        End If

    End Sub
    ''' <summary>
    ''' Inserts after the current position instead of discarding forward entries. For example with
    ''' [A, B, C], FolderInMaxI 2 and FolderInPos 0, adding D shifts entries up to give [A, D, B, C]
    ''' with FolderInPos 1 and FolderInMaxI 3. An empty InputFolder is not recorded.
    ''' </summary>
    Public Sub UpdateInHist()
        ' maintain history of folders selected
        Dim i, FolderInsert As Integer
        If InputFolder.Length > 0 Then ' do we have a valid folder
            FolderInsert = FolderInPos + 1  ' position in input folder history to insert new folder, after current folder
            If FolderInsert <= FolderInMaxI Then
                For i = FolderInMaxI + 1 To FolderInsert Step -1
                    FolderInHist(i) = FolderInHist(i - 1)
                Next
            End If
            FolderInHist(FolderInsert) = InputFolder
            If FolderInsert > 0 Then ButtonInBack.Enabled = True
            FolderInPos = FolderInsert
            FolderInMaxI = FolderInMaxI + 1
        End If

    End Sub

    Private Sub InputFolderHistRefresh()
        Dim i As Integer
        ' Lists entries 0 to FolderInMaxI and selects the current position in the history form.
        FormHist.ListBoxHist.Items.Clear()
        For i = 0 To FolderInMaxI
            FormHist.ListBoxHist.Items.Add(FolderInHist(i))
        Next i
        FormHist.ListBoxHist.SelectedIndex = FolderInPos
    End Sub

    Private Sub ButtonInUp_Click(sender As Object, e As EventArgs) Handles ButtonInUp.Click
        Dim UpFolder As String = UpOneDir(InputFolder)
        ' At a root UpOneDir returns the folder unchanged, and nothing happens.
        If UpFolder <> InputFolder Then
            InputFolder = UpFolder
            TextBoxFiles.Text = InputFolder
            ToolTip1.SetToolTip(TextBoxFiles, TextBoxFiles.Text)
            UpdateInHist()
            If ToolStripButtonAutoFind.Checked Then
                ReadCurrentFolder()
            Else
                LabelStatus.Text = ClickFindMsg
            End If
        End If
    End Sub

    Private Sub ButtonInBack_Click(sender As Object, e As EventArgs) Handles ButtonInBack.Click
        ' Relies on FolderInPos being above 0; the Back button is disabled at 0 and re-enabled
        ' only once an earlier entry exists. Navigating does not call UpdateInHist, so no entry is
        ' added.
        Dim position As Integer = FolderInPos - 1
        InputFolder = FolderInHist(position)
        TextBoxFiles.Text = InputFolder
        ToolTip1.SetToolTip(TextBoxFiles, TextBoxFiles.Text)
        FolderInPos = position
        If FolderInPos = 0 Then ButtonInBack.Enabled = False
        ButtonInFwd.Enabled = True
        If ToolStripButtonAutoFind.Checked Then
            ReadCurrentFolder()
        Else
            LabelStatus.Text = ClickFindMsg
        End If

    End Sub
    Private Sub ButtonInFwd_Click(sender As Object, e As EventArgs) Handles ButtonInFwd.Click
        ' Relies on a later entry existing; the Fwd button is disabled on reaching FolderInMaxI.
        Dim position As Integer = FolderInPos + 1
        InputFolder = FolderInHist(position)
        TextBoxFiles.Text = InputFolder
        ToolTip1.SetToolTip(TextBoxFiles, TextBoxFiles.Text)
        If position = FolderInMaxI Then ButtonInFwd.Enabled = False
        FolderInPos = position
        ButtonInBack.Enabled = True
        If ToolStripButtonAutoFind.Checked Then
            ReadCurrentFolder()
        Else
            LabelStatus.Text = ClickFindMsg
        End If
    End Sub
    ''' <summary>
    ''' "C:\a\b" gives "C:\a"; "C:\a" gives "C:\" with its trailing backslash kept for the root;
    ''' "C:\" and paths without a backslash come back unchanged. The split is on the system's folder
    ''' separator, so under Mono on Linux "/a/b" gives "/a" and "/a" gives "/".
    ''' </summary>
    Public Function UpOneDir(ByVal folder As String)
        Dim strSplit(), OneUp As String
        Dim i As Integer
        OneUp = ""
        strSplit = Split(folder, Path.DirectorySeparatorChar)
        If UBound(strSplit) > 0 Then
            ' Rebuilds the path from every piece but the last, each followed by a separator. A
            ' trailing separator gives an empty last piece, so "C:\a\" becomes "C:\a".
            For i = 0 To UBound(strSplit) - 1
                OneUp = OneUp & strSplit(i) & Path.DirectorySeparatorChar
            Next
            If UBound(strSplit) > 1 Then
                OneUp = Mid(OneUp, 1, OneUp.Length - 1)
            End If
        Else
            OneUp = folder
        End If
        Return OneUp
    End Function

    Private Sub TextBoxFileFilter_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxFileFilter.KeyUp
        ' Enter runs Find and returns focus to the box, so the filter can be edited and run again.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ToolStripButtonFindFiles.PerformClick()
            TextBoxFileFilter.Focus()
        End If
    End Sub

    Private Sub TextBoxFiles_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxFiles.KeyUp
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' The typed path is stored in history before the search, without checking that the
            ' folder exists.
            InputFolder = TextBoxFiles.Text
            ToolTip1.SetToolTip(TextBoxFiles, TextBoxFiles.Text)
            UpdateInHist()
            ToolStripButtonFindFiles.PerformClick()
            TextBoxFiles.Focus()
        End If
    End Sub

    Private Sub TextBoxFolderFilter_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxFolderFilter.KeyUp
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ToolStripButtonFindFiles.PerformClick()
            TextBoxFolderFilter.Focus()
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ViewImageWindowButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Entering the name column while the preview form is visible refreshes the preview. CellEnter
    ''' is raised only for the length of that click, and entering any other column clears the status
    ''' line.
    ''' </summary>
    Private Sub DataGridView1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        Dim column As Integer
        Try
            column = DataGridView1.CurrentCell.ColumnIndex
            If column = 3 Then
                If FormImageP.Visible Then
                    CellEnter = True
                    ViewImageWindowButton.PerformClick() ' display picture if open, get entry
                    CellEnter = False
                End If
            Else : LabelStatus.Text = ""
            End If
        Catch ex As Exception
            LabelStatus.Text = ex.Message
        End Try

    End Sub

    Private Sub ViewImageUsingExifImgXToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewImageUsingExifImgXToolStripMenuItem.Click
        Dim ImageFile1, ExifImgXProgram As String
        Try
            ' The viewer is started from a fixed install path with the selected file's full path
            ' as its argument; a failure to start is shown on the status line.
            ImageFile1 = DataGridView1.CurrentRow.Cells(2).Value & "\" & DataGridView1.CurrentRow.Cells(3).Value
            ExifImgXProgram = "C:\Program Files (x86)\Exif_ImgX/Exif_ImgX.exe "
            Process.Start(ExifImgXProgram, ImageFile1)
        Catch ex As Exception
            LabelStatus.Text = ex.Message
        End Try

    End Sub

    Private Sub ViewImageButton_Click(sender As Object, e As EventArgs) Handles ViewImageButton.Click
        Dim ImageFile As String
        Try
            ' Process.Start on a document path opens it with the program the shell associates with
            ' its type. In the maintenance mode the whole path is read from column 4 instead of
            ' being built from the folder and name columns.
            If ToolStripExifImgXMaint.Checked = False Then
                ImageFile = DataGridView1.CurrentRow.Cells(2).Value & "\" & DataGridView1.CurrentRow.Cells(3).Value
            Else
                ImageFile = DataGridView1.CurrentRow.Cells(4).Value
            End If
            Process.Start(ImageFile)
        Catch ex As Exception
            LabelStatus.Text = ex.Message
        End Try
    End Sub
#End Region 'Input Folder

End Class
