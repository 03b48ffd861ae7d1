Imports System.IO
Imports System.Drawing.Imaging
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonHelp.Click
        '3-4-2012 Help on main screen
        Dim HelpMessage As String, HelpTitle As String
        HelpMessage = "Move mouse pointer over toolstrip buttons to show button function." & vbCrLf _
        & "Input Folder: Top folder to find the files in.  Find will search this folder and all sub folders for files matching the File Name Filter." & vbCrLf _
        & "Input Folders Filter: All folders must have this text in it's name to find files in." & vbCrLf _
        & "Filename Filter: Windows filename text filter. *.* for all files." & vbCrLf _
        & " A ; can be used to combine multiple file filters. I.E. *.jpg;*.bmp will show all .jpg and .bmp files." & vbCrLf _
        & "Copy to Folder: Device and folder name for Copy to function." & vbCrLf _
        & vbCrLf _
        & "Right mouse click on any filename to bring up an options menu for the selected file." & vbCrLf _
        & "Double click on any image filename to view the image in a seperate window."
        HelpTitle = "Find Files"
        MessageBox.Show(HelpMessage, HelpTitle, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification, False)
    End Sub
    Public Sub SetImageTopTip()
        'Set "Form always on top" state for form Image and form ExifImgX
        If ToolStripButtonImageTop.Checked Then
            ToolStripButtonImageTop.ToolTipText = ImageTopChecked
            FormImageP.TopMost = True
            FormExifImgX.TopMost = True
            FormTime.TopMost = True
            FormImageP.LabelOnTopActive.Visible = True
            FormExifImgX.LabelOnTopActive.Visible = True
            FormTime.LabelOnTopActive.Visible = True
        Else
            ToolStripButtonImageTop.ToolTipText = ImageTopUnchecked
            FormImageP.TopMost = False
            FormExifImgX.TopMost = False
            FormTime.TopMost = False
            FormImageP.LabelOnTopActive.Visible = False
            FormExifImgX.LabelOnTopActive.Visible = False
            FormTime.LabelOnTopActive.Visible = False
        End If
    End Sub

    Private Sub ToolStripButtonShowErrors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonShowErrors.Click
        If (Not ListBoxErrors.Visible) Then
            ListBoxErrors.Visible = True
        Else
            ListBoxErrors.Visible = False
        End If
    End Sub

    Private Sub SetInputFoldersFilterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetInputFoldersFilterToolStripMenuItem.Click
        ' Column 2 holds the folder and column 3 the file name.
        TextBoxFiles.Text = DataGridView1.CurrentRow.Cells(2).Value
        ToolTip1.SetToolTip(TextBoxFiles, TextBoxFiles.Text)
        InputFolder = TextBoxFiles.Text
        OpenInputFolder()
    End Sub
    Private Sub FindFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindFilesToolStripMenuItem.Click
        ToolStripButtonFindFiles.PerformClick()
    End Sub

    Private Sub ToolStripButtonDateFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDateFilter.Click
        '2-13-2012 toolstripbutton 'FormDateFilter'
        FormDateFilter.Show()
    End Sub

    Private Sub FileSizeFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileSizeFilter.Click
        'Bring up form to enter FileSizeMin and FileSizeMax for file find limits
        FormSizeFilter.Show()
    End Sub

    Private Sub CheckBoxDateFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDateFilter.CheckedChanged
        '2-13-2012 Set visiblilty of Find files limited between dates
        If CheckBoxDateFilter.Checked Then
            ' The labels are filled only when the box becomes checked, so a later change to
            ' BegDate or EndDate shows after re-checking.
            LabelDateBeg.Text = BegDate & " Begin"
            LabelDateEnd.Text = EndDate & " End"
            LabelDateBeg.Visible = True
            LabelDateEnd.Visible = True
        Else
            LabelDateBeg.Visible = False
            LabelDateEnd.Visible = False
        End If
    End Sub

    Private Sub CheckBoxSizeFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSizeFilter.CheckedChanged
        'Set visiblity for File Find Size limits
        'Set visiblity for size lables
        If CheckBoxSizeFilter.Checked Then
            ' A Long such as 1234567 shows as "1,234,567", and zero shows as "0".
            LabelSizeMin.Text = Format(SizeMin, "##,###,###,##0") & " Min."
            LabelSizeMax.Text = Format(SizeMax, "##,###,###,##0") & " Max."
            LabelSizeMin.Visible = True
            LabelSizeMax.Visible = True
        Else
            LabelSizeMin.Visible = False
            LabelSizeMax.Visible = False
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Read and Show files in folder on treeview button click
        'Turn off timer for display tree selected node update
        Timer1.Enabled = False
        ReadCurrentFolder()
    End Sub

    Private Sub ToolStripMenuItemViewExif_ImgXnotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemViewExif_ImgXnotes.Click
        'Read notes folder (.enf) for files matching current InputFile in datagridview and show form containing current image note comment
        GetExifImgXnotes()
        FormExifImgX.Show()
    End Sub

    Private Sub ComboBoxFilter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBoxFilter.KeyUp
        'Press enter after entering File Name Filter
        'Actually clicking the ToolStripButtonFindFiles.Click event does the work when the File Name Filter is entered
        If e.KeyCode = Keys.Enter Then
            ToolStripButtonFindFiles.PerformClick()
        End If
    End Sub

    Private Sub ComboBoxFilter_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFilter.TextUpdate
        ' Typed text and list picks both keep TextBoxFileFilter in step with the combo box.
        TextBoxFileFilter.Text = ComboBoxFilter.Text
    End Sub
    Private Sub ComboBoxFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxFilter.SelectedIndexChanged
        TextBoxFileFilter.Text = ComboBoxFilter.SelectedItem
    End Sub

    Private Sub DataGridView1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseWheel
        'Read mouse wheel action for DataGridView1 rows to page trough file list
        Dim index As Integer
        If CheckBoxImageScroll.Checked Then
            index = DataGridView1.CurrentRow.Index
            If e.Delta < 0 Then
                index = index + 1
                ' Keeps the index at or below RowCount - 2, so the wheel never selects the grid's
                ' last row. Setting CurrentCell is what moves the current row.
                If index > DataGridView1.RowCount - 2 Then
                    index = index - 1
                End If
                DataGridView1.CurrentCell = DataGridView1.Rows(index).Cells(3)
            Else
                index = index - 1
                If index < 0 Then index = 0
                DataGridView1.CurrentCell = DataGridView1.Rows(index).Cells(3)
            End If
        End If
    End Sub

    Private Sub CheckBoxImageScroll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxImageScroll.CheckedChanged
        'Turn off scrollbar and enable scroll wheel if image scroll is enabled
        If CheckBoxImageScroll.Checked Then
            ' With scroll bars hidden, the wheel steps through rows one at a time through the
            ' MouseWheel handler instead of scrolling the view.
            DataGridView1.ScrollBars = ScrollBars.None
        Else
            DataGridView1.ScrollBars = ScrollBars.Both
        End If
        ' Focus returns to the grid so that it receives the wheel events.
        DataGridView1.Focus()
    End Sub

    Private Sub ToolStripMenuItemExpInp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExpInp.Click
        'Start windows explorer in the InputFolder
        ExploreFolder(InputFolder)
    End Sub

    Private Sub ToolStripMenuItemExpSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExpSel.Click
        'Start windows explorer in the selected folder
        ExploreFolder(DataGridView1.CurrentRow.Cells(2).Value)
    End Sub

    Private Sub ToolStripMenuItemExpCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExpCopy.Click
        'Start windows explorer in the copy to folder
        ExploreFolder(OutputFolder)
    End Sub

    Private Sub ToolStripMenuItemExpNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExpNotes.Click
        'Start windows explorer in the notes folder
        ExploreFolder(NotesFolder)
    End Sub

    Private Sub ToolStripMenuItemSetNotesFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSetNotesFolder.Click
        'Bring up foldername for storing the results of Exif_Imgx build notes
        FolderBrowserDialogNotes.SelectedPath = NotesFolder
        FolderBrowserDialogNotes.Description = "Select Exif_ImgX notes folder, currently selected is " & NotesFolder
        If FolderBrowserDialogNotes.ShowDialog = Windows.Forms.DialogResult.OK Then
            NotesFolder = FolderBrowserDialogNotes.SelectedPath
            LabelStatus.Text = "Exif_ImgX notes folder set to '" & NotesFolder & "'"
            ToolStripNotesFolder.Text = NotesFolder
        End If
    End Sub

    Private Sub ToolStripMenuItemSetCopyFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSetCopyFolder.Click
        'Set the 'copy to' folder
        SetCopyFolder()
    End Sub
    Private Sub ToolStripButtonSetCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSetCopy.Click
        SetCopyFolder()
    End Sub
    Private Sub SetCopyFolder()
        'Bring up foldername dialog box for 'copy to' folder
        FolderBrowserDialogCopy.SelectedPath = OutputFolder
        FolderBrowserDialogCopy.Description = "Select copy to folder, currently selected is " & OutputFolder
        If FolderBrowserDialogCopy.ShowDialog = Windows.Forms.DialogResult.OK Then
            OutputFolder = FolderBrowserDialogCopy.SelectedPath
            ToolStripButtonCopyTo.ToolTipText = "Copy selected files to" & vbCrLf & OutputFolder
            ToolStripButtonMoveFiles.ToolTipText = "Move selected files to" & vbCrLf & OutputFolder
            FormImageP.ToolTip1.SetToolTip(FormImageP.LabelCopyTo, OutputFolder)
            FormImageP.ToolTip1.SetToolTip(FormImageP.LabelMoveTo, OutputFolder)
            MakeWebPage.ToolTipText = "Convert to jpg and put in folder " & vbCrLf & OutputFolder
            LabelStatus.Text = "Copy to folder set to '" & OutputFolder & "'"
            ToolStripCopyFolder.Text = OutputFolder
            ' The copy and move buttons work only with a target folder, so they are enabled only
            ' when one is set. A cancelled dialog changes nothing.
            If OutputFolder <> "" Then
                ToolStripButtonCopyTo.Enabled = True
                ToolStripButtonMoveFiles.Enabled = True
            Else
                ToolStripButtonCopyTo.Enabled = False
                ToolStripButtonMoveFiles.Enabled = False
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Show copy to folder as input
        If OutputFolder <> "" Then
            InputFolder = OutputFolder
            OpenInputFolder()
        Else
            LabelStatus.Text = "Copy to folder not set"
        End If
    End Sub

    Private Sub ButtonCountChecked_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCountChecked.Click
        'Count checked files
        Dim i As Integer
        FileMax = 0
        Selected = 0
        For i = 0 To Rows - 1
            ' The cell value is compared as the string "True", so a Boolean True counts. Rows must
            ' match the grid's row count.
            If DataGridView1.Rows(i).Cells(1).Value = "True" Then
                FileMax = FileMax + 1
            End If
        Next
        LabelStatus.Text = FileMax & " files checked"
    End Sub

    Private Sub CheckBoxFileFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxFileFilter.CheckedChanged
        'Check box for fiter files by file name, '2-13-2012 Only one fiter type allowed, uncheck checkboxNotesFilter if CheckBoxFileFilter is checked
        If CheckBoxFileFilter.Checked Then
            ' Unchecking the other box raises its CheckedChanged, which does nothing when
            ' unchecked, so the two handlers cannot loop.
            CheckBoxNoteFilter.Checked = False
        End If
    End Sub

    Private Sub CheckBoxNoteFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxNoteFilter.CheckedChanged
        'Check box for fiter files by Exif_ImgX note, '2-13-2012 Only one fiter type allowed, uncheck checkboxNameFilter if CheckBoxNoteFilter is checked
        If CheckBoxNoteFilter.Checked Then
            CheckBoxFileFilter.Checked = False
        End If
    End Sub

    Private Sub ToolStripExifImgXMaint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExifImgXMaint.Click
        'Show Exif_ImgX maintenance buttons
        If Not ToolStripExifImgXMaint.Checked Then
            SetExifMaintState(True)
        Else
            SetExifMaintState(False)
        End If
    End Sub
    Private Sub SetExifMaintState(ByVal state As Boolean)
        'Set  Exif_ImgX maintenance items and datagridview exif mode text on or off
        ButtonExifNotesBuild.Visible = state
        ButtonExifImgXNotesClean.Visible = state
        CheckBoxNotesMatch.Visible = state
        ToolStripExifImgXMaint.Checked = state
        If Not state Then
            ' Columns 4 and 5 are relabelled to show what they hold in Exif maintenance mode.
            DataGridView1.Columns(4).HeaderText = "Date"
            DataGridView1.Columns(5).HeaderText = "Size"
        Else
            DataGridView1.Columns(4).HeaderText = "Date or Image"
            DataGridView1.Columns(5).HeaderText = "Result"
        End If
    End Sub

    Private Sub SaveImageAsBMPFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveImageAsBMPFileButton.Click
        'BMP file type is not supported by Exif_ImgX, convert tif to bmp so notes can be created'
        'Redone to get rid of memeorry in use error using .net IO
        ImageName = DataGridView1.CurrentRow.Cells(2).Value & "\" & DataGridView1.CurrentRow.Cells(3).Value
        ' The counter counts successful conversions. It starts at zero for this single-file run.
        TifBmpCount = 0
        TIFtoBMP()
    End Sub
    Private Sub TIFtoBMP()
        'BMP file type is not supported by Exif_ImgX, convert tif file to bmp so Exif notes can be built'
        'Redone with basic io to get rid of memory in use error
        Dim BMPfileName As String = ""
        Try
            ' Replaces the extension: "C:\p\a.tif" and "C:\p\a.tiff" both give "C:\p\a.bmp".
            BMPfileName = Path.ChangeExtension(ImageName, "bmp")
            Dim b As Byte()
            ' Decoding from an in-memory copy keeps the source file free of the lock Bitmap holds
            ' on a file it was opened from. The MemoryStream has to stay alive until Save, because
            ' GDI+ may still read from it.
            b = System.IO.File.ReadAllBytes(ImageName)
            Dim m As New System.IO.MemoryStream(b)
            Using bmp As New Bitmap(m)
                bmp.Save(Path.GetFullPath(BMPfileName), System.Drawing.Imaging.ImageFormat.Bmp)
            End Using
            TifBmpCount = TifBmpCount + 1
        Catch ex As Exception
            LabelStatus.Text = ex.Message
            ListBoxErrors.Items.Add("Error saving [" & RowCur & "]- " & ImageName)
            ListBoxErrors.Items.Add(" as BMP - " & BMPfileName)
            ListBoxErrors.Items.Add(" " & ex.Message)
            ToolStripButtonShowErrors.Visible = True
        End Try
    End Sub

    Private Sub ImageToJpgweb(ByVal Row As Integer)
        'Copy InputName and save to outputname(*.jpg)
        'Resize and scale jpg image
        Dim OutputName As String = ""
        Dim ImageFileNoExt As String
        Dim NotesFileAfter As String
        Dim AddText As String
        Dim AddTextEnd As String
        Dim InputName As String
        Dim JpgWidth As Integer = 0
        Dim JpgHeight As Integer = 0
        Dim JpgScaleFactor As Single = 1
        InputName = DataGridView1.Rows(Row).Cells(3).Value
        ' Both are disposed in the Catch too, so a failed save leaves no lock on the source file.
        Dim input As Image = Nothing, newImg As Bitmap = Nothing
        Try
            ' The name drops the extension of the row's file name: prefix "web_" with
            ' "a.tif" gives OutputFolder\web_a.jpg, and with the date option it gives
            ' OutputFolder\web_[FileDate] a.jpg. FileDate must already be set by the caller.
            OutputName = OutputFolder & "\" & TextBoxWebJpg.Text & Path.GetFileNameWithoutExtension(InputName) & ".jpg"
            If (CheckBoxAddDate.Checked) Then
                AddText = "[" & FileDate & "] "
                OutputName = OutputFolder & "\" & TextBoxWebJpg.Text & AddText & Path.GetFileNameWithoutExtension(InputName) & ".jpg"
            End If
            If (CheckBoxAddDateEnd.Checked) Then
                AddTextEnd = " [" & FileDate & "].jpg"
                ' This form takes FileAfter as the whole path base instead of OutputFolder, so
                ' FileAfter must be set before the call. The two date options clear each other,
                ' and this one wins if both are set.
                OutputName = Path.ChangeExtension(FileAfter, Nothing) & TextBoxWebJpg.Text & AddTextEnd
            End If
            If Me.ToolStripButtonExif_ImgX.Checked Then 'Copy .enf file if building exif notes
                ImageFileNoExt = System.IO.Path.GetFileNameWithoutExtension(OutputName)
                NotesName = DataGridView1.Rows(Row).Cells(3).Value 'SelectedItem
                NotesName = Path.GetFileNameWithoutExtension(NotesName)
                NotesName = NotesFolder & "\" & NotesName & ".enf"
                NotesFileAfter = NotesFolder & "\" & ImageFileNoExt & ".enf"
                ' An existing note under the output name is kept, never overwritten. A missing
                ' source note makes File.Copy throw, which skips the jpg for this row.
                If Not File.Exists(NotesFileAfter) Then
                    File.Copy(NotesName, NotesFileAfter)
                    NotesNewCount = NotesNewCount + 1
                End If
            End If
            'resize jpg image
            ' Loading the image to be resized.
            input = Image.FromFile(Path.GetFullPath(ImageName))
            ' Get dimensions of resized image when more than 99 pixels
            If WebJpgMaxHeight.Value > 99 Then
                JpgHeight = WebJpgMaxHeight.Value
                If input.Height <= JpgHeight Then
                    JpgWidth = input.Width
                    JpgHeight = input.Height
                Else
                    ' Only taller images shrink, keeping the aspect ratio: 3000x2000 with a 600
                    ' limit gives factor 0.3, so 900x600. The width is rounded to Integer on
                    ' assignment.
                    JpgScaleFactor = JpgHeight / input.Height
                    JpgWidth = input.Width * JpgScaleFactor
                End If
            Else
                JpgWidth = input.Width
                JpgHeight = input.Height

            End If
            ' Resize using graphics object.
            newImg = New Bitmap(input, JpgWidth, JpgHeight)

            'Save resized jpg image and set quality
            ' Get an ImageCodecInfo object that represents the JPEG codec.
            Dim imageCodecInfo As ImageCodecInfo = GetEncoderInfo(ImageFormat.Jpeg)

            ' Create an Encoder object based on the GUID
            ' for the Quality parameter category.
            Dim myEncoder As Encoder = Encoder.Quality

            ' Create an EncoderParameters object.
            ' An EncoderParameters object has an array of EncoderParameter
            ' objects. In this case, there is only one
            ' EncoderParameter object in the array.
            Dim myEncoderParameters As New EncoderParameters(1)

            ' Quality 75 on the 0-100 JPEG scale.
            Dim myEncoderParameter As New EncoderParameter(myEncoder, 75)
            myEncoderParameters.Param(0) = myEncoderParameter
            newImg.Save(Path.GetFullPath(OutputName), imageCodecInfo, myEncoderParameters)
            newImg.Dispose()
            ' Disposing input releases the lock Image.FromFile holds on the source file.
            input.Dispose()

            ' Counts only successful saves, since any exception skips this line.
            JpgWebCount = JpgWebCount + 1

        Catch ex As Exception
            LabelStatus.Text = ex.Message
            ListBoxErrors.Items.Add("Error saving [" & RowCur & "]- " & ImageName)
            ListBoxErrors.Items.Add(" as jpg - " & OutputName)
            ListBoxErrors.Items.Add(" " & ex.Message)
            ToolStripButtonShowErrors.Visible = True
            If newImg IsNot Nothing Then newImg.Dispose()
            If input IsNot Nothing Then input.Dispose()
        End Try
    End Sub
    Private Shared Function GetEncoderInfo(ByVal format As ImageFormat) As ImageCodecInfo
        ' Support functions for setting jpg quality.
        ' This method is used by the other class methods, and it will not
        ' typically be called by your code.
        Dim j As Integer
        Dim encoders As ImageCodecInfo()
        encoders = ImageCodecInfo.GetImageEncoders()
        For j = 0 To encoders.Length - 1
            If encoders(j).FormatID = format.Guid Then
                Return encoders(j)
            End If
        Next j
        ' Nothing means no installed encoder matches the format.
        Return Nothing
    End Function

    Private Sub ShowErrorLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowErrorLogToolStripMenuItem.Click
        If (Not ListBoxErrors.Visible) Then
            ListBoxErrors.Visible = True
        Else
            ListBoxErrors.Visible = False
        End If
    End Sub

    Private Sub ListBoxErrors_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxErrors.DoubleClick
        ' Clearing also hides the error button. The next logged error shows it again.
        ListBoxErrors.Items.Clear()
        ToolStripButtonShowErrors.Visible = False
        ListBoxErrors.Visible = False
    End Sub

    Private Sub CalcTimeSecondsToHhmmssToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcTimeSecondsToHhmmssToolStripMenuItem.Click
        ButtonTime.PerformClick()
    End Sub

    Private Sub ButtonTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTime.Click
        'Show or hide the time calculator form
        If FormTime.Visible = False Then
            FormTime.Show()
        Else
            FormTime.Hide()
        End If
    End Sub

    Private Sub CutSelectedFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutSelectedFiles.Click
        CutFiles = True
        ' Cut and copy share FileOp 7 and differ only in CutFiles. The paste handlers read
        ' CutFiles to decide whether to delete the sources.
        FileOp = 7
        FileOperation()
    End Sub

    Private Sub CopySelectedFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopySelectedFiles.Click
        CutFiles = False
        FileOp = 7
        FileOperation()
    End Sub

    Private Sub PasteSelectedFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteSelectedFiles.Click
        'If not pasting cut files back to the source folder
        Dim i As Integer
        Dim PasteFrom As String
        ' Pasting cut files into their own folder would copy each file onto itself and then
        ' recycle it, so the folder they were cut from is refused.
        If CutPasteInput <> TextBoxFiles.Text Then
            Try
                ' CopyFiles and PasteFiles are read from index 1 up to NumCutFiles. CopyFiles
                ' holds full source paths and PasteFiles bare file names. Existing targets are
                ' overwritten.
                For i = 1 To NumCutFiles
                    PasteFrom = TextBoxFiles.Text & "\" & PasteFiles(i)
                    My.Computer.FileSystem.CopyFile(CopyFiles(i), PasteFrom, True)
                Next
                LabelStatus.Text = "Paste " & NumCutFiles & " files"
                ' Sources are recycled only after every copy has succeeded. A failed copy jumps to
                ' the Catch, so no cut file is deleted.
                If CutFiles Then
                    For i = 1 To NumCutFiles
                        FileIO.FileSystem.DeleteFile(CopyFiles(i), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                    Next
                End If
                LabelStatus.Text = NumCutFiles & " files Cut/Paste"
            Catch ex As Exception
                LabelStatus.Text = ex.Message
            End Try
        Else
            LabelStatus.Text = "Cannot Paste to the source Cut/Paste folder"
        End If
    End Sub

    Private Sub PasteSelectedFileToCopyFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteSelectedFileToCopyFolder.Click
        'Paste selected file(s) to copy to folder
        FileOp = 2
        FileOperation()
        If CutFiles Then
            ' The FileOp 3 pass runs only for cut files, and only after the FileOp 2 pass has
            ' returned.
            FileOp = 3
            FileOperation()
        End If
    End Sub

    Private Sub UncheckAllFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UncheckAllFilesToolStripMenuItem.Click
        Dim i As Integer
        'Uncheck all file names in datagrid
        For i = 0 To Rows - 1
            DataGridView1.Rows(i).Cells(1).Value = False
        Next
    End Sub

    Private Sub ToolStripButtonMoveFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonMoveFiles.Click
        'Move selected file(s) to copy to folder
        FileOp = 1
        FileOperation()
    End Sub

    Private Sub RenameFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameFileToolStripMenuItem.Click
        FormRename.Show()
    End Sub

    Private Sub DeleteFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteFileToolStripMenuItem.Click
        'Delete file to the recycle bin'
        Dim FileName As String
        Dim FolderName As String
        Dim DeleteInput As String
        Dim FileDelete As String
        FileName = DataGridView1.CurrentRow.Cells(3).Value 'Old file name
        FolderName = DataGridView1.CurrentRow.Cells(2).Value  'Old file folder
        FileDelete = FolderName & "\" & FileName
        DeleteInput = MsgBox("Delete " & FileName & " to Recycle Bin?", MsgBoxStyle.OkCancel, "Find Files")
        If DeleteInput = vbOK Then
            Try
                FileIO.FileSystem.DeleteFile(FileDelete, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                ' The row is marked rather than removed, so Rows and the row indices stay valid.
                DataGridView1.CurrentRow.Cells(3).Value = "**DELETED**"
            Catch ex As Exception
                LabelStatus.Text = ex.Message
            End Try
        End If
    End Sub

    Private Sub CheckBoxAddDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAddDate.CheckedChanged
        'disable image label checkbox if date at beginning of filename is checked 2-23-2012
        If CheckBoxAddDate.Checked = True Then
            ' Only one date position applies at a time. The other box's handler ignores the
            ' uncheck, so there is no loop.
            CheckBoxAddDateEnd.Checked = False
        End If
    End Sub

    Private Sub CheckBoxAddDateEnd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAddDateEnd.CheckedChanged
        'disable date prefix checkbox if image end label checkbox is checked 2-23-2012
        If CheckBoxAddDateEnd.Checked = True Then
            CheckBoxAddDate.Checked = False
        End If
    End Sub
End Class
