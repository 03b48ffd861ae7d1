' Shows the image in the grid's current row in the picture window and opens its note, a file in
' NotesFolder with the image's name and the extension "enf", in one of two note windows. It also
' builds grid lists of note files, either all of them or those whose first line matches a filter,
' and searches InputFolder recursively for each note's image. The builders fill NoteImageFiles and
' NoteImageFileLast, which ReadFolderClean reads back later. The long loops share StopFileOp with
' the Stop button and poll it between items. The remaining toolbar and menu handlers set FileOp
' before calling FileOperation, handle selection, or copy names to the clipboard.
Imports System.IO


Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Sub ViewImageWindowButton_Click(sender As System.Object, e As EventArgs) Handles ViewImageWindowButton.Click
        Dim imageData, RowS, imageDate, imagepath, sizeM, NoteMark As String
        Dim sizeMP As Single
        NoteMark = ""
        LabelStatus.Text = ""
        RowS = DataGridView1.CurrentRow.Cells(0).Value

        ' Adds a "*" after the row number when the current row's first cell equals Rows, the count
        ' of rows added, which marks the last row in the list.
        If RowS = Me.Rows Then
            NoteMark = "*"
        End If
        ' Cell 5 holds the size in bytes and is divided by 1,000,000, not 1,048,576. So 2,500,000
        ' bytes shows as "2.5MB". Rows of the notes clean search hold "FOUND" or nothing there,
        ' and show no size.
        If IsNumeric(DataGridView1.CurrentRow.Cells(5).Value) Then sizeM = Format(DataGridView1.CurrentRow.Cells(5).Value / 1000000, "0.0MB")
        imagepath = DataGridView1.CurrentRow.Cells(2).Value
        imageDate = DataGridView1.CurrentRow.Cells(4).Value

        Try

            FormImageP.LabelCopy.Visible = False
            FormImageP.LabelMove.Visible = False

            If ToolStripExifImgXMaint.Checked = False Then
                ' Normal rows keep the folder in cell 2 and the file name in cell 3.
                ImageName = DataGridView1.CurrentRow.Cells(2).Value & "\" & DataGridView1.CurrentRow.Cells(3).Value
            Else
                ' In maintenance mode the path comes from cell 4; rows added by RecursiveSearch
                ' put the full path of the found file there.
                ImageName = DataGridView1.CurrentRow.Cells(4).Value
            End If

            ' The file is read into memory first so the Bitmaps below do not keep the image file
            ' locked. Each Bitmap gets its own stream, which stays open because a Bitmap made
            ' from a stream needs that stream for as long as the Bitmap lives.
            Dim bytes() As Byte = File.ReadAllBytes(ImageName)
            Dim ms As New MemoryStream(bytes)
            Try
                ' Frees the previous bitmaps before replacing them. When a PictureBox has no image
                ' yet, Dispose on Nothing throws, and the empty Catch ignores it.
                FormImageP.PictureBox1.Image.Dispose()
                FormImageP.PictureBox2.Image.Dispose()
            Catch ex As Exception
            End Try
            FormImageP.PictureBox1.Image = New Bitmap(ms)
            FormImageP.PictureBox2.Image = New Bitmap(New MemoryStream(bytes))

            ' imgOriginal refers to the same bitmap as PictureBox2, not a copy made here.
            FormImageP.imgOriginal = FormImageP.PictureBox2.Image
            ' Megapixels are width times height over one million, so 4000 x 3000 shows as "
            ' 12.0Mp".
            sizeMP = (FormImageP.PictureBox2.Image.Width * FormImageP.PictureBox2.Image.Height) / 1000000

            ' Builds the caption as row number, optional "*", file name, size in MB, the date cell
            ' and the folder, joined by " - ".
            imageData = RowS & NoteMark & " - " & Path.GetFileName(ImageName) & " - " & sizeM & " - " & imageDate & " - " & imagepath
            FormImageP.LabelData.Text = imageData
            FormImageP.LabelSize.Text = FormImageP.PictureBox2.Image.Width & " x " & FormImageP.PictureBox2.Image.Height & Format(sizeMP, " 0.0Mp")


            FormImageP.Show()

            'notes file = image filename with its extension replaced by "enf"
            NotesName = NotesFolder & "\" & DataGridView1.CurrentRow.Cells(3).Value
            ' photo.jpg and photo.jpeg both give photo.enf.
            NotesName = Path.ChangeExtension(NotesName, "enf")

            ' PictureBoxExif_ImgX shows whether a note exists. When "show notes" is on, the notes
            ' text window is shown or hidden to match.
            If File.Exists(NotesName) Then
                If FormImageP.CheckBoxShowNotes.Checked Then
                    FormNotesText.Show()
                End If
                FormImageP.PictureBoxExif_ImgX.Visible = True
            Else
                If FormImageP.CheckBoxShowNotes.Checked Then FormNotesText.Hide()
                FormImageP.PictureBoxExif_ImgX.Visible = False
            End If

            If ToolStripButtonExif_ImgX.Checked Or FormImageP.CheckBoxShowNotes.Checked Then
                NotesName = NotesFolder & "\" & DataGridView1.CurrentRow.Cells(3).Value
                NotesName = Path.ChangeExtension(NotesName, "enf")

                ' GetExifImgXnotes rebuilds NotesName from the current row itself, so it fills the
                ' windows whether or not the note exists.
                GetExifImgXnotes()
            End If

        Catch ex As Exception

            ' if not found, get next image
            If CellEnter = False Then
                ' If the view was not started from a cell-enter event, the failure is passed to
                ' ViewImageButton and no error text is set.
                ViewImageButton.PerformClick()
                Exit Sub
            End If
            LabelStatus.Text = ex.Message

            ' The caption is rewritten only when the picture window is already open, so the failed
            ' image's name replaces the previous image's data.
            If FormImageP.Visible Then
                Dim Imagestring As String
                Imagestring = RowS & " - " & Path.GetFileName(ImageName) & " - " & "Cannot display image"
                FormImageP.LabelData.Text = Imagestring
            End If

        End Try

    End Sub
    Private Sub ToolStripButtonExif_ImgX_Click(sender As System.Object, e As EventArgs) Handles ToolStripButtonExif_ImgX.Click


        'display exif/ImgX notes
        SetNotesTip()
    End Sub
    Private Sub SetNotesTip()
        If ToolStripButtonExif_ImgX.Checked Then
            ' NotesChecked and NotesUnchecked hold the two tooltip texts, chosen by the button's
            ' checked state.
            ToolStripButtonExif_ImgX.ToolTipText = NotesChecked
        Else
            ToolStripButtonExif_ImgX.ToolTipText = NotesUnchecked
        End If
    End Sub


    ''' <summary>
    ''' Loads the current row's note into FormExifImgX and shows it in one of two windows:
    ''' FormNotesText when "show notes" is on, otherwise FormExifImgX. With no note file the box,
    ''' label and tooltip are cleared, and neither window is shown or hidden.
    ''' </summary>
    Sub GetExifImgXnotes()
        Try
            NotesName = NotesFolder & "\" & DataGridView1.CurrentRow.Cells(3).Value
            NotesName = Path.ChangeExtension(NotesName, "enf")

            NoteString = ""
            If File.Exists(NotesName) Then
                Notes = File.ReadAllLines(NotesName)
                Dim I As Integer
                ' Joins lines with vbCrLf between them, so the lines "a", "b", "c" become "a" CRLF
                ' "b" CRLF "c".
                For I = 0 To UBound(Notes) - 1 ' no line break after the last line
                    NoteString = NoteString & Notes(I) & vbCrLf
                Next
                NoteString = NoteString & Notes(UBound(Notes))

                FormExifImgX.TextBox1.Clear()
                ' After Clear, assigning SelectedText puts the note into the empty box at the
                ' caret.
                FormExifImgX.TextBox1.SelectedText = NoteString
                'display NotesName for filename
                FormExifImgX.LabelFile.Text = NotesName
                FormExifImgX.ToolTip1.SetToolTip(FormExifImgX.LabelFile, NotesName)
                If FormImageP.CheckBoxShowNotes.Checked Then
                    ' display in NotesText window and hide exif note window
                    FormNotesText.Show()
                    ' The notes window copies its text from TextBox1 just filled, so TextBox1 must
                    ' be filled first.
                    FormNotesText.TextBoxNotes.Text = FormExifImgX.TextBox1.Text
                    FormNotesText.TopMost = True


                    FormExifImgX.Hide()

                Else
                    FormNotesText.Hide()
                    FormNotesText.Visible = False
                    FormExifImgX.Show()
                End If
            Else
                FormExifImgX.TextBox1.Clear()
                FormExifImgX.LabelFile.Text = ""
                FormExifImgX.ToolTip1.SetToolTip(FormExifImgX.LabelFile, "")
            End If
        Catch ex As Exception
            LabelStatus.Text = ex.Message
        End Try
    End Sub

    Private Sub ViewFileUsingExternalProgramToolStripMenuItem_Click(sender As System.Object, e As EventArgs) Handles ViewFileUsingExternalProgramToolStripMenuItem.Click

        Try
            Dim imageFile As String = DataGridView1.CurrentRow.Cells(2).Value & "\" & DataGridView1.CurrentRow.Cells(3).Value
            ' The dialog starts in Program Files only the first time. After that it opens in the
            ' folder of the last program chosen.
            Dim strpath As String = "C:\Program Files\"
            If OpenFileDialog1.InitialDirectory = "" Then OpenFileDialog1.InitialDirectory = strpath
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim file As String = OpenFileDialog1.FileName
                Clipboard.SetText(imageFile) ' filename of image
                ' The image path is wrapped in double quotes so a path with spaces reaches the
                ' program as one argument.
                System.Diagnostics.Process.Start(file, """" & imageFile & """")
                OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(file)
                ' Saving the program and enabling the quick menu item lets later views skip the
                ' dialog, for example under the caption "View file using editor".
                LastExtProgram = file
                ViewFileUsingToolStripMenuItem.Text = "View file using " & Path.GetFileNameWithoutExtension(file)
                ViewFileUsingToolStripMenuItem.Enabled = True
            End If

        Catch ex As Exception
            LabelStatus.Text = ex.Message
        End Try
    End Sub

    Private Sub ViewFileUsingToolStripMenuItem_Click(sender As System.Object, e As EventArgs) Handles ViewFileUsingToolStripMenuItem.Click
        Try
            Dim imageFile As String = DataGridView1.CurrentRow.Cells(2).Value & "\" & DataGridView1.CurrentRow.Cells(3).Value
            Clipboard.SetText(imageFile) ' filename of image
            ' Opens the current image with the program saved by the handler above. The image path
            ' is also placed on the clipboard.
            System.Diagnostics.Process.Start(LastExtProgram, """" & imageFile & """")
        Catch ex As Exception
            LabelStatus.Text = ex.Message
        End Try

    End Sub

    Private Sub ExploreFolderToolStripMenuItem_Click(sender As System.Object, e As EventArgs) Handles ExploreFolderToolStripMenuItem.Click
        ' open folder in Explorer 
        ExploreFolder(DataGridView1.CurrentRow.Cells(2).Value)
    End Sub

    Private Sub CopyFullFilenameToClipboardToolStripMenuItem_Click(sender As System.Object, e As EventArgs) Handles CopyFullFilenameToClipboardToolStripMenuItem.Click
        ' copy filename in current row to clipboard 
        Dim filename As String
        filename = DataGridView1.CurrentRow.Cells(2).Value & "\" & DataGridView1.CurrentRow.Cells(3).Value
        Clipboard.Clear()
        Clipboard.SetText(filename)
    End Sub
    Private Sub CopyFolderNameToClipboardToolStripMenuItem_Click(sender As System.Object, e As EventArgs) Handles CopyFolderNameToClipboardToolStripMenuItem.Click
        ' copy folder name of file in current row to clipboard 
        Dim Foldername As String
        Foldername = DataGridView1.CurrentRow.Cells(2).Value
        Clipboard.Clear()
        Clipboard.SetText(Foldername)
    End Sub
    Private Sub CopyFilenameOnlyToClipboardToolStripMenuItem_Click(sender As System.Object, e As EventArgs) Handles CopyFilenameOnlyToClipboardToolStripMenuItem.Click
        ' copy filename of file in current row to clipboard 
        Dim filenameOnly As String
        filenameOnly = DataGridView1.CurrentRow.Cells(3).Value
        Clipboard.Clear()
        Clipboard.SetText(filenameOnly)
    End Sub
    Private Sub LabelStatus_Click(sender As System.Object, e As EventArgs) Handles LabelStatus.Click
        ' display text in LabelStatus in bigger window
        Form_MSG_TEXT.TextBoxMsg.Text = LabelStatus.Text
        ' Shows the full status text, which may be a long exception message, in a larger window.
        Form_MSG_TEXT.Show()
    End Sub
    Private Sub ButtonStop_KeyUp(sender As Object, e As KeyEventArgs) Handles ButtonStop.KeyUp
        ' Releasing any key or mouse button on the Stop button sets StopFileOp. The loops give it
        ' focus at start and check the flag between items.
        StopFileOp = True
    End Sub
    Private Sub ButtonStop_MouseUp(sender As Object, e As MouseEventArgs) Handles ButtonStop.MouseUp
        StopFileOp = True
    End Sub
    Private Sub ToolStripButtonCopyTo_Click(sender As System.Object, e As EventArgs) Handles ToolStripButtonCopyTo.Click
        ' copy selected files to output/destination folder
        FileOp = 2 ' copy files

        ' Every file-operation handler sets FileOp first, then calls the shared FileOperation, so
        ' the code must be set before the call.
        FileOperation()


    End Sub
    Private Sub ToolStripButtonDelete_Click(sender As System.Object, e As EventArgs) Handles ToolStripButtonDelete.Click
            ' delete selected files
            FileOp = 3 'delete selected files
            FileOperation()
    End Sub

    Private Sub ToolStripButtonCalc_Click(sender As System.Object, e As EventArgs) Handles ToolStripButtonCalc.Click
        FileOp = 4 'calculate total file size of selected files
        FileOperation()

    End Sub
    Private Sub ToolStripButtonTifToBmp_Click(sender As System.Object, e As EventArgs) Handles ToolStripButtonTifToBmp.Click
        ' convert tif files to bmp and copy to output/destination folder
        TifBmpCount = 0
        FileOp = 5 ' tif to bmp operation
        ' TifBmpCount is reset so the count starts at zero for this run.
        FileOperation()
    End Sub

    Private Sub MakeWebPage_Click(sender As System.Object, e As EventArgs) Handles MakeWebPage.Click
        ' make web page from jpg files
        ' ensure that output folder is set

        If OutputFolder <> "" Then
            JpgWebCount = 0
            NotesNewCount = 0
            FileOp = 6 ' make web page from jpg files in output/destination folder
            FileOperation()
        Else
            LabelStatus.Text = "Copy to folder must be set"
        End If
    End Sub
    Private Sub ToolStripButtonSelAll_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ToolStripButtonSelAll.Click
        TextBoxFileFilter.Focus()

        ' Writes the current value of Sel into the checkbox column of every row, then flips Sel,
        ' so clicks alternate between checking all rows and clearing them.
        For I As Integer = 0 To Rows - 1
            DataGridView1.Rows(I).Cells(1).Value = Sel
        Next
        If Sel = True Then
            Sel = False
        Else
            Sel = True
        End If
    End Sub
    Private Sub ToolStripButtonFindFiles_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ToolStripButtonFindFiles.Click
        'find files based on file filters
        InputFolder = TextBoxFiles.Text
        Me.Cursor = Cursors.WaitCursor
        ' With the note filter on, the note list is built before ReadCurrentFolder runs.
        If CheckBoxNoteFilter.Checked Then
            LabelStatus.Text = "Finding files based on Exif_ImgX Notes..."
            LabelStatus.Refresh()
            BuildExifImgXNotesFilenames()
            ReadCurrentFolder()
        Else
            LabelStatus.Text = "Finding files..."
            LabelStatus.Refresh()
            ReadCurrentFolder()
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lists the .enf files in NotesFolder whose first line contains the filter text, ignoring
    ''' case, and adds one grid row per match. Each match's name, with ".enf" replaced by ".*", is
    ''' stored in NoteImageFiles for the clean search.
    ''' </summary>
    Private Sub BuildExifImgXNotesFilenames()
        ' Exif_ImgX Notes filter is used on notes folder to build list of selected notes .enf files


        If NotesFolder = "" Then
            LabelStatus.Text = "No Exif_ImgX Notes folder set"
            Exit Sub
        End If

        Dim notesFilter As String = TextBoxNotesFilter.Text
        ' A blank filter would match every note, so the build stops here instead.
        If notesFilter = "" Then
            LabelStatus.Text = "Exif_ImgX Notes filter is blank"
            Exit Sub
        End If
        ProgressBar1.Visible = False
        LabelProgP.Visible = False
        StopFileOp = False
        ButtonStop.Visible = True
        ButtonStop.Focus()
        Dim count As Integer = 0
        Dim Fcount As Integer = 0
        Dim redraw As Integer = 0
        Try

            Dim di As New IO.DirectoryInfo(NotesFolder)
            Dim dateString As String
            Dim Filespec As String = "*.enf"
            Dim aryFi As IO.FileInfo() = di.GetFiles(Filespec)
            Dim fi As IO.FileInfo


            For Each fi In aryFi
                If StopFileOp = True Then Exit For
                ' The date uses a 12-hour clock with AM/PM, for example "2020-01-05 03:04:05 PM".
                Dim FileDate As DateTime = File.GetLastWriteTime(fi.FullName)
                ' Get file size
                Dim sizelong As Long = fi.Length
                'get file date
                dateString = FileDate.ToString("yyyy-MM-dd hh:mm:ss tt")


                ' TotalSize is added to here and is not reset here. ReadFolderClean sets it to
                ' zero.
                TotalSize = TotalSize + sizelong

                Dim NoteLines() As String
                NoteLines = File.ReadAllLines(fi.FullName)
                Fcount = Fcount + 1
                redraw = redraw + 1
                ' An empty note file has no first line to test. It is counted in Fcount but never
                ' matches.
                If Not (NoteLines.Length = 0) Then
                    ' filter on the top line of the note
                    If UCase(NoteLines(0)).Contains(UCase(notesFilter)) Then

                        count = count + 1

                        ' Row layout: zero-padded row number (Rows 41 gives "00042"), unchecked
                        ' box, folder, name, date, and size with thousands separators (2500000
                        ' gives "2,500,000").
                        rowdata = {Format(Rows + 1, "00000"), False, fi.DirectoryName, fi.Name, dateString, Format(sizelong, "##,###,###,##0")}
                        Call Addrow(True)
                        Dim Imgfile As String
                        Imgfile = fi.Name
                        ' "photo.enf" becomes "photo.*", a pattern that matches an image of that
                        ' name with any extension.
                        Imgfile = Imgfile.Replace(".enf", ".*")
                        NoteImageFiles(count - 1) = Imgfile
                        LabelFiles.Text = Format(count, "###,###,##0") & "/" & Format(Fcount, "###,###,##0")
                    End If
                End If 'File notes length
                ' Refreshes the found/scanned counter every 1000 files, even when nothing has
                ' matched.
                If redraw = 1000 Then
                    LabelFiles.Text = Format(count, "###,###,##0") & "/" & Format(Fcount, "###,###,##0")
                    redraw = 0
                End If
                ' Pumps messages only when input is waiting, so Stop button clicks are handled
                ' without slowing each pass.
                If GetInputState <> 0 Then Application.DoEvents()
                If StopFileOp Then Exit For
            Next
            LabelStatus.Text = count & " notes match out of " & Fcount
            LabelFiles.Text = Format(count, "###,###,##0") & "/" & Format(Fcount, "###,###,##0")
            ' Index of the last stored pattern. It is -1 when nothing matched, so the loop in
            ' ReadFolderClean then makes no passes.
            NoteImageFileLast = count - 1
        Catch ex As Exception
            LabelStatus.Text = ex.Message
        End Try
        StopFileOp = True
        ButtonStop.Visible = False
 
    End Sub

    ''' <summary>
    ''' The window is minimized during the build and restored afterwards. The clean button is
    ''' enabled only after a list exists.
    ''' </summary>
    Private Sub ButtonExifNotesBuild_Click(sender As System.Object, e As EventArgs) Handles ButtonExifNotesBuild.Click
        'builds exif_imgX notes filenames list with .* extension

        LabelStatus.Text = "Building Exif_ImgX Notes..."
        LabelStatus.Refresh()
        Me.WindowState = FormWindowState.Minimized
        BuildExifImgXNotesFilenamesAll()
        ButtonExifImgXNotesClean.Enabled = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ButtonExifImgXNotesClean_Click(sender As System.Object, e As EventArgs) Handles ButtonExifImgXNotesClean.Click

        ' adds notes files with no matching image file to files list
        LabelStatus.Text = "Finding Exif_ImgX Notes with no matching image file..."
        LabelStatus.Refresh()
        ReadFolderClean(InputFolder)

    End Sub
    ''' <summary>
    ''' Same as BuildExifImgXNotesFilenames but with no filter, so every .enf file in NotesFolder is
    ''' added and its pattern stored.
    ''' </summary>
    Private Sub BuildExifImgXNotesFilenamesAll()
        ' builds list of Exif_ImgX Notes filenames

        If NotesFolder = "" Then
            LabelStatus.Text = "No Exif_ImgX Notes folder set"
            Exit Sub
        End If

        ProgressBar1.Visible = False
        LabelProgP.Visible = False
        StopFileOp = False
        ButtonStop.Visible = True
        ButtonStop.Focus()
        Dim count As Integer = 0
        Dim Fcount As Integer = 0
        Dim redraw As Integer = 0
        Try

            Dim di As New IO.DirectoryInfo(NotesFolder)
            Dim dateString As String
            Dim Filespec As String = "*.enf"
            Dim aryFi As IO.FileInfo() = di.GetFiles(Filespec)
            Dim fi As IO.FileInfo


            For Each fi In aryFi
                If StopFileOp = True Then Exit For
                Dim FileDate As DateTime = File.GetLastWriteTime(fi.FullName)
                ' Get file size
                Dim sizelong As Long = fi.Length
                'get file date
                dateString = FileDate.ToString("yyyy-MM-dd hh:mm:ss tt")


                TotalSize = TotalSize + sizelong

                Dim NoteLines() As String
                NoteLines = File.ReadAllLines(fi.FullName)
                Fcount = Fcount + 1
                redraw = redraw + 1
                count = count + 1


                rowdata = {Format(Rows + 1, "00000"), False, fi.DirectoryName, fi.Name, dateString, Format(sizelong, "##,###,###,##0")}
                Call Addrow(True)
                Dim Imgfile As String
                Imgfile = fi.Name
                Imgfile = Imgfile.Replace(".enf", ".*")
                NoteImageFiles(count - 1) = Imgfile
                LabelFiles.Text = Format(count, "###,###,##0") & "/" & Format(Fcount, "###,###,##0")

                If redraw = 1000 Then
                    LabelFiles.Text = Format(count, "###,###,##0") & "/" & Format(Fcount, "###,###,##0")
                    redraw = 0
                End If
                If GetInputState <> 0 Then Application.DoEvents()
                If StopFileOp Then Exit For
            Next
            LabelStatus.Text = count & " notes found"
            LabelFiles.Text = Format(count, "###,###,##0")
            NoteImageFileLast = count - 1
        Catch ex As Exception
            LabelStatus.Text = ex.Message
        End Try
        StopFileOp = True
        ButtonStop.Visible = False
    End Sub

    ''' <summary>
    ''' Searches strPath and its subfolders depth-first for files matching strPattern, skipping
    ''' folders that AccessDenied rejects. Any matching file clears NotFound. In match mode the
    ''' first non-.enf file adds a "FOUND" row and sets NoteFound, which also stops the loops over
    ''' subfolders in every caller up the chain.
    ''' </summary>
    Private Sub RecursiveSearch(ByVal strPath As String, ByVal strPattern As String)
        ' Declare a string array to hold the directory information

        Dim children As String()
        If AccessDenied(strPath) = True Then
            Exit Sub
        Else

            children = Directory.GetDirectories(strPath)
            'grab files in the search path
            Dim files() As String = Directory.GetFiles(strPath, strPattern)
            LabelStatus.Text = strPath
            LabelStatus.Refresh()

            'check files matching the note
            For Each file As String In files

                NotFound = False
                ' Only in match mode is a row added. Otherwise a matching file only clears
                ' NotFound and the search goes on.
                If CheckBoxNotesMatch.Checked And Strings.Right(file, 4) <> ".enf" Then
                    'do not do this if testing for files with no matching notes file

                    rowdata = {Format(Rows + 1, "00000"), False, NotesFolder, NoteF, file, "FOUND"}
                    Call Addrow(True)
                    NoteFound = True
                    Exit Sub

                End If


            Next

            Dim child As String
            For Each child In children
                If GetInputState <> 0 Then Application.DoEvents()
                If StopFileOp Then Exit For
                If NoteFound Then Exit For
                RecursiveSearch(child, strPattern)
            Next child
        End If
    End Sub
    ''' <summary>
    ''' Clears the grid, then searches InputFolder for the image of each stored note pattern, from
    ''' index 0 to NoteImageFileLast. In match mode it lists notes that have an image; otherwise it
    ''' lists notes with no image, marked "NOT FOUND".
    ''' </summary>
    Private Sub ReadFolderClean(sdir As String)
        ' search folder for all matching notes filenames
        ProgressBar1.Visible = False
        LabelProgP.Visible = False
        TotalSize = 0
        DataGridView1.Rows.Clear()
        Rows = 0
        RowColorIndex = 1
        ToolStripButtonShowErrors.Visible = False
        ListBoxErrors.Items.Clear()
        LabelFiles.Text = "Cleaning..."
        Application.DoEvents()
        StopFileOp = False
        ButtonStop.Visible = True
        ButtonStop.Focus()

        Dim I As Integer
        Dim imagefile As String
        Dim Totcount As Integer


        Try
            ' if NoteF is not found, NotFound = True
            'loop through files for each NoteF
            Totcount = NoteImageFileLast


            ' Totcount is the last index, not a count, so five notes run from I = 0 to 4 and show
            ' "0/4" through "4/4".
            For I = 0 To Totcount
                imagefile = NoteImageFiles(I)
                NoteFound = False

                'change extension of F from .* to .enf
                NoteF = imagefile.Replace(".*", ".enf")
                LabelFiles.Text = Format(I, "###,###,###,##0") & "/" & Format(Totcount, "###,###,###,##0") & "  " & NoteF
                ' RecursiveSearch sets NotFound back to False when any file matches the pattern.
                NotFound = True
                ' search InputFolder and all subfolders for the image file of NoteF
                RecursiveSearch(InputFolder, imagefile)

                If NotFound AndAlso CheckBoxNotesMatch.Checked = False Then
                    rowdata = {Format(Rows + 1, "00000"), False, NotesFolder, NoteF, "NOT FOUND", ""}
                    Call Addrow(True)
                End If

                If StopFileOp Then
                    Exit For
                End If
            Next  'next note
            If GetInputState <> 0 Then Application.DoEvents()
            If CheckBoxNotesMatch.Checked = True Then
                ' Rows now equals the number of rows added in this pass, because the grid was
                ' cleared at the start.
                LabelFiles.Text = Format(Rows, "###,###,###,##0") & " Exif_ImgX notes found with matching image file"
            Else
                LabelFiles.Text = Format(Rows, "###,###,###,##0") & " Exif_ImgX notes found with no image file"
            End If

            ' Restores the window that ButtonExifNotesBuild may have minimized.
            WindowState = FormWindowState.Normal

        Catch ex As Exception 'exit and display error
            ListBoxErrors.Items.Add(ex.Message)
            ToolStripButtonShowErrors.Visible = True
        End Try
        StopFileOp = True
        ButtonStop.Visible = False
    End Sub

    Private Sub ToolStripButtonSelMarked_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ToolStripButtonSelMarked.Click
        TextBoxFileFilter.Focus()
        Dim I, count As Integer
        count = 0
        For I = 0 To Rows - 1
            ' Only highlighted rows change: their checkbox takes the current value of SelMarked,
            ' and the flag then flips for the next click.
            If DataGridView1.Rows(I).Selected Then
                DataGridView1.Rows(I).Cells(1).Value = SelMarked
                count = count + 1
            End If
        Next
        If SelMarked = True Then
            SelMarked = False
            ' The count is reported only on the pass that checks rows, not on the pass that clears
            ' them.
            LabelStatus.Text = count & " files selected"
        Else
            SelMarked = True
        End If
    End Sub
    Private Sub ToolStripButtonHist_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ToolStripButtonHist.Click
        FormHist.Show()
    End Sub
    Private Sub ToolStripButtonAutoFind_Click(sender As System.Object, e As EventArgs) Handles ToolStripButtonAutoFind.Click
        ' automatically find files when files filters are changed and enter is pressed
        SetAutoFindTip()
    End Sub
    Private Sub SetAutoFindTip()
        If ToolStripButtonAutoFind.Checked Then
            ' AutoFindChecked and AutoFindUnchecked hold the two tooltip texts, chosen by the
            ' button's checked state.
            ToolStripButtonAutoFind.ToolTipText = AutoFindChecked
        Else
            ToolStripButtonAutoFind.ToolTipText = AutoFindUnchecked
        End If
    End Sub
    Private Sub ToolStripButtonImageTop_Click(sender As System.Object, e As EventArgs) Handles ToolStripButtonImageTop.Click
        ' display pictures starting from top of window
        SetImageTopTip()
    End Sub


End Class
