Imports System.Drawing.Drawing2D

Public Class FormImageP

    'To remove arrow keys as dialog keys for FormImage
    'Correct but not understood Strange button bug is fixed.
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Arrow keys are kept from moving focus between controls, so they reach ButtonKey_KeyDown
        ' as image navigation.
        If keyData = Keys.Up Or keyData = Keys.Down Or keyData = Keys.Left Or keyData = Keys.Right Then
            'Return False so that control doesn't execute a button click
            Return False
        Else
            Return MyBase.ProcessDialogKey(keyData)
        End If
    End Function

    'Image Picture mode
    Dim PMauto As String = "Picture mode set to Auto"
    Dim PMzoom As String = "Picture mode set to Zoom"
    Dim PMcenter As String = "Picture mode set to Center"
    Dim PMnormal As String = "Picture mode set to Normal"
    Dim PMstretch As String = "Picture mode set to Stretch"

    'Zoom
    Private _originalSize As Size = New Size()
    ''' <summary>
    ''' This starting value is replaced on the first wheel event.
    ''' </summary>
    Private _scaleDelta As Single = 0.0005F
    Dim _ratWidth As Double
    Dim _ratHeight As Double

    'Zooming under center and normal
    Public imgOriginal As Image
    ''' <summary>
    ''' Kept for the form's lifetime; each wheel step builds on it.
    ''' </summary>
    Dim imgScale As Single = 1.0F

    Dim FormFull As Boolean = False

    'FormFull
    Private FormTopSave As Integer
    Private FormLeftSave As Integer
    Private FormWidthSave As Integer
    Private FormHeightSave As Integer

    Private Sub FormImageP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Only restore the saved size when the saved height is over 100; otherwise the designer
        ' size is kept.
        If FormMain.ImageHeight > 100 Then
            Me.Width = FormMain.ImageWidth
            Me.Height = FormMain.ImageHeight
        End If

        Me.DoubleBuffered = True

        ' PictureBox2 is laid exactly over Panel1's area so either one can be shown in the same
        ' place.
        PictureBox2.Left = Panel1.Left
        PictureBox2.Top = Panel1.Top
        PictureBox2.Width = Panel1.Width
        PictureBox2.Height = Panel1.Height

        'PictureBox2.SizeMode to menu
        PictureBox2.SizeMode = FormMain.PicStyle
        PictureBox2.BorderStyle = BorderStyle.None
        ' Assumes PictureBox2.Image is already assigned before the form loads; otherwise this line
        ' throws. For example, 1600 x 1200 gives 1.333 and 0.75.
        _ratWidth = PictureBox2.Image.Width / PictureBox2.Image.Height
        _ratHeight = PictureBox2.Image.Height / PictureBox2.Image.Width

        _originalSize = PictureBox2.Size

        ' Restore the picture mode saved by FormClosing; AutoSize shows Panel1 and PictureBox1
        ' instead of PictureBox2.
        Select Case PictureBox2.SizeMode
            Case PictureBoxSizeMode.Zoom
                SetZoom()
            Case PictureBoxSizeMode.CenterImage
                SetCenter()
            Case PictureBoxSizeMode.Normal
                SetNormal()
            Case PictureBoxSizeMode.StretchImage
                SetStretch()
            Case PictureBoxSizeMode.AutoSize
                SetAuto()
        End Select

        CheckBoxShowNotes.Checked = FormMain.NotesFrm

        ToolTip1.SetToolTip(LabelCopyTo, FormMain.OutputFolder)
        ToolTip1.SetToolTip(LabelMoveTo, FormMain.OutputFolder)

        'Hide label and prevents overlap underneath when switching windows
        LabelMove.Top = LabelCopy.Top
        LabelMove.Left = LabelCopy.Left
    End Sub

    Private Sub FormImageP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The notes form is hidden rather than closed, so it can be shown again.
        If FormNotesText.Visible Then
            FormNotesText.Hide()
        End If

        ' These are handed back to FormMain so the next opening restores size, mode and the notes
        ' setting.
        FormMain.ImageWidth = Me.Width
        FormMain.ImageHeight = Me.Height
        FormMain.PicStyle = PictureBox2.SizeMode
        FormMain.NotesFrm = CheckBoxShowNotes.Checked
    End Sub

    'To bring the FormNotesText to front
    Private Sub FormImageP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Keeps the notes form above this one when the notes are on.
        If CheckBoxShowNotes.Checked Then
            'Sets the notes form to top most
            FormNotesText.TopMost = True
        End If
    End Sub
#Region "Image Size Mode"
    Private Sub SetZoom()
        LabelMode.Text = PMzoom
        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
        Panel1.Visible = False
        PictureBox2.Visible = True
        PictureBoxMouseWheel.Visible = False
    End Sub

    Private Sub SetCenter()
        LabelMode.Text = PMcenter
        PictureBox2.SizeMode = PictureBoxSizeMode.CenterImage
        Panel1.Visible = False
        PictureBox2.Visible = True
        PictureBoxMouseWheel.Visible = True
    End Sub

    Private Sub SetNormal()
        LabelMode.Text = PMnormal
        PictureBox2.SizeMode = PictureBoxSizeMode.Normal
        Panel1.Visible = False
        PictureBox2.Visible = True
        PictureBoxMouseWheel.Visible = True
    End Sub

    Private Sub SetStretch()
        LabelMode.Text = PMstretch
        PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        Panel1.Visible = False
        PictureBox2.Visible = True
        PictureBoxMouseWheel.Visible = False
    End Sub
    ''' <summary>
    ''' Only this mode uses the scrolling panel; the mouse wheel icon shows only in Center and
    ''' Normal, the modes where wheel zoom acts.
    ''' </summary>
    Private Sub SetAuto()
        LabelMode.Text = PMauto
        PictureBox2.SizeMode = PictureBoxSizeMode.AutoSize
        Panel1.Visible = True
        PictureBox2.Visible = False
        PictureBoxMouseWheel.Visible = False
    End Sub
    Private Sub LabelZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelZoom.Click
        SetZoom()
    End Sub

    Private Sub LabelCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelCenter.Click
        SetCenter()
    End Sub

    Private Sub LabelNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelNormal.Click
        SetNormal()
    End Sub
    Private Sub LabelStretch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelStretch.Click
        SetStretch()
    End Sub

    Private Sub LabelAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelAuto.Click
        SetAuto()
    End Sub

    Private Sub LabelOntop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelOntop.Click
        ' On-top is toggled through FormMain's toolbar button, so that button keeps the state.
        FormMain.ToolStripButtonImageTop.PerformClick()
    End Sub

#End Region

    Private Sub FormImageP_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        'Fix auto scroll not lining up when change size of form
        PictureBox2.Left = Panel1.Left
        PictureBox2.Top = Panel1.Top
        PictureBox2.Width = Panel1.Width
        PictureBox2.Height = Panel1.Height
    End Sub

    'Zoom
    Private Sub FormImageP_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel

        ' Get the new zoom scale factor.
        _scaleDelta = Math.Sqrt(PictureBox2.Width * PictureBox2.Height) * 0.0001

        ' imgScale changes in every picture mode, so a later zoom in Center or Normal mode starts
        ' from the accumulated value. If it reaches zero or below, the Bitmap constructor throws
        ' and the catch shows its message in LabelSize.
        If (e.Delta < 0) Then
            imgScale -= _scaleDelta
        ElseIf (e.Delta > 0) Then
            imgScale += _scaleDelta
        End If

        If e.Delta <> 0 Then
            Try
                If PictureBox2.Visible = True AndAlso (PictureBox2.SizeMode = PictureBoxSizeMode.CenterImage Or _
                    PictureBox2.SizeMode = PictureBoxSizeMode.Normal) Then

                    ' The zoomed image shown before is freed; imgOriginal is kept.
                    If PictureBox2.Image IsNot imgOriginal AndAlso PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                    PictureBox2.Image = Nothing
                    ' Always scale from imgOriginal rather than the current image, so repeated
                    ' steps do not compound resampling loss. imgOriginal must be set before wheel
                    ' zooming is used.
                    PictureBox2.Image = PictureBoxZoom(imgOriginal, imgScale)
                    LabelSize.Text = PictureBox2.Image.Width & " x " & PictureBox2.Image.Height
                End If
            Catch ex As Exception
                LabelSize.Text = ex.Message
            End Try
        End If

    End Sub

    Public Function PictureBoxZoom(ByVal img As Image, ByVal scale As Single) As Image
        Dim bmp As Bitmap

        Dim wid As Integer
        Dim hgt As Integer

        'Scaled width and height
        wid = img.Width * scale
        hgt = img.Height * scale

        'Bitmap at the new size; the Graphics below draws the image into it.
        bmp = New Bitmap(wid, hgt)

        'Make a Graphics object to do the drawing. 
        Dim gr_dest As Graphics = Graphics.FromImage(bmp)

        gr_dest.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        gr_dest.DrawImage(img, 0, 0, wid, hgt)
        gr_dest.Dispose()

        Return bmp

    End Function

    Private Sub PictureBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp

        ' e.X is in the picture box's own coordinates, while halfX is half the form width.
        Dim halfX As Single = Me.Width / 2

        'If picturebox is clicked(up) on the left side (First half of form)
        '   then decrement Datagridview row.  
        '   This code executes the same code as in Datagridivew1_KeyDown     
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim iRow As Integer = FormMain.DataGridView1.CurrentRow.Index
            If (e.X > halfX) Then
                'Increment iRow
                iRow = iRow + 1
                'Move to the end of rows
                If iRow > FormMain.DataGridView1.RowCount - 2 Then
                    iRow = iRow - 1
                End If

                ' Column 3 holds the file name, as CopyTo and MoveTo read it.
                FormMain.DataGridView1.CurrentCell = FormMain.DataGridView1.Rows(iRow).Cells(3)
            Else
                'Decrement iRow
                iRow = iRow - 1
                'Move to the first of rows
                If iRow < 0 Then
                    iRow = 0
                End If

                FormMain.DataGridView1.CurrentCell = FormMain.DataGridView1.Rows(iRow).Cells(3)
            End If
        End If

        'Accurateley update any changes to checkbox 
        'select image to process later (operators)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim iRow As Integer = FormMain.DataGridView1.CurrentRow.Index
            ' The check cell is compared and written as the strings "True" and "False"; any other
            ' value, including Nothing, becomes "True".
            If FormMain.DataGridView1.Rows(iRow).Cells(1).Value = "True" Then
                FormMain.DataGridView1.Rows(iRow).Cells(1).Value = "False"
            Else
                FormMain.DataGridView1.Rows(iRow).Cells(1).Value = "True"
            End If
        End If

        'So keyboard arrows can be used in picturebox2
        ButtonKey.Focus()
    End Sub

    'Datagridview1 and picturebox2 use the same keys
    Private Sub ButtonKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ButtonKey.KeyDown
        ' Assumes the grid has a current row; with none, CurrentRow.Index throws.
        Dim iRow As Integer = FormMain.DataGridView1.CurrentRow.Index

        Select Case e.KeyCode
            'Increment iRow
            Case Keys.Right
                iRow = iRow + 1
                'Move to the end of rows
                If iRow > FormMain.DataGridView1.RowCount - 2 Then
                    iRow = iRow - 1
                End If

                FormMain.DataGridView1.CurrentCell = FormMain.DataGridView1.Rows(iRow).Cells(3)
            Case Keys.Left
                'Decrement iRow
                iRow = iRow - 1
                'Move to the first of rows
                If iRow < 0 Then
                    iRow = 0
                End If

                FormMain.DataGridView1.CurrentCell = FormMain.DataGridView1.Rows(iRow).Cells(3)
                'Copy file
            Case Keys.C
                CopyTo()
                'Move file
            Case Keys.M
                MoveTo()
                'Select file
            Case Keys.Space, Keys.S
                ' S and Space only set the check and X only clears it, unlike right-click, which
                ' toggles.
                FormMain.DataGridView1.Rows(iRow).Cells(1).Value = "True"
            Case Keys.X
                FormMain.DataGridView1.Rows(iRow).Cells(1).Value = "False"
            Case Keys.R
                RotateImage()
            Case Keys.Delete
                FormMain.DeleteFileToolStripMenuItem.PerformClick()
            Case Keys.Escape
                ' The first Escape leaves full screen and the second closes the form.
                If CheckBoxFull.Checked Then
                    CheckBoxFull.Checked = False
                Else
                    Me.Close()
                End If
        End Select

        'Need focus on buttonkey to respond to key presses (operators)
        ButtonKey.Focus()
    End Sub

    Private Sub LabelHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelHelp.Click
        Dim msg As String
        msg = "Click on right side of image for next image, left side for previous image." & vbCrLf & _
              "Use mouse wheel to scale image in Normal and Center modes." & vbCrLf & _
              "Right mouse click to check/uncheck image" & vbCrLf & _
              "Keyboard keys when <-> is selected: " & vbCrLf & _
              " Right arrow = next image" & vbCrLf & _
              " Left arrow = previous image" & vbCrLf & _
              " C key = copy image to Copy to Folder" & vbCrLf & _
              " Delete key = delete image to recycle bin" & vbCrLf & _
              " M key = move image to Copy to Folder" & vbCrLf & _
              " R key = rotate image 90° " & vbCrLf & _
              " S key, Space key = set image selection box" & vbCrLf & _
              " X key = clear image selection box"

        MsgBox(msg, MsgBoxStyle.MsgBoxHelp, "Find Files - Image window help")
    End Sub

    Private Sub PictureBoxExif_ImgX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxExif_ImgX.Click
        FormMain.GetExifImgXnotes()
    End Sub

    Private Sub CheckBoxShowNotes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxShowNotes.CheckedChanged
        If CheckBoxShowNotes.Checked Then
            FormMain.GetExifImgXnotes()
        Else
            FormNotesText.Hide()
        End If
    End Sub

    Private Sub FullScreen()
        ' FormFull must stay in step with CheckBoxFull, since each CheckedChanged flips it once.
        ' The bounds are saved before going borderless so they can be put back.
        If FormFull = False Then
            FormTopSave = Me.Top
            FormLeftSave = Me.Left
            FormWidthSave = Me.Width
            FormHeightSave = Me.Height
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Me.Top = 0
            Me.Left = 0
            ' This covers the whole primary screen, taskbar area included, whichever screen the
            ' form was on.
            Me.Height = Screen.PrimaryScreen.Bounds.Height
            Me.Width = Screen.PrimaryScreen.Bounds.Width
            'Needed so FormNotesText doesn't hide behind FormImage when CheckboxFull button is checked
            FormNotesText.TopMost = True
            FormFull = True
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Me.Top = FormTopSave
            Me.Left = FormLeftSave
            Me.Width = FormWidthSave
            Me.Height = FormHeightSave
            FormFull = False
        End If
    End Sub

    Private Sub CheckBoxFull_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFull.CheckedChanged
        FullScreen()
    End Sub

    Private Sub LabelCopyTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelCopyTo.Click
        CopyTo()
    End Sub

    Private Sub CopyTo()
        Dim iRow As Integer = FormMain.DataGridView1.CurrentRow.Index
        'If copy to folder is set on options then copy image over else throws error
        If Not FormMain.OutputFolder = "" Then
            Dim copyFrom As String
            Dim copyDest As String
            Try
                copyFrom = FormMain.DataGridView1.Rows(iRow).Cells(2).Value & "\" & FormMain.DataGridView1.Rows(iRow).Cells(3).Value
                copyDest = FormMain.OutputFolder & "\" & FormMain.DataGridView1.Rows(iRow).Cells(3).Value
                ' An existing file of the same name in the output folder is overwritten.
                My.Computer.FileSystem.CopyFile(copyFrom, copyDest, True)
                LabelCopy.Visible = True
            Catch ex As Exception
                'Error msg here
                FormMain.LabelStatus.Text = ex.Message
                Exit Sub
            End Try

            FormMain.LabelStatus.Text = (FormMain.DataGridView1.Rows(iRow).Cells(3).Value) & " --> " & FormMain.OutputFolder
        End If
    End Sub

    Private Sub LabelMoveTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelMoveTo.Click
        MoveTo()
    End Sub

    Private Sub MoveTo()
        Dim iRow As Integer = FormMain.DataGridView1.CurrentRow.Index
        'If move to folder is set on options then move image over else throws error
        If Not FormMain.OutputFolder = "" Then
            Dim moveFrom As String
            Dim moveDest As String

            Try
                moveFrom = FormMain.DataGridView1.Rows(iRow).Cells(2).Value & "\" & FormMain.DataGridView1.Rows(iRow).Cells(3).Value
                moveDest = FormMain.OutputFolder & "\" & FormMain.DataGridView1.Rows(iRow).Cells(3).Value
                ' Overwrite is False, so if the name already exists in the output folder, MoveFile
                ' throws and the file stays where it is.
                My.Computer.FileSystem.MoveFile(moveFrom, moveDest, False)
                LabelMove.Visible = True
            Catch ex As Exception
                'Error msg here
                FormMain.LabelStatus.Text = ex.Message
                Exit Sub
            End Try

            'Update datagridview status text so if moving files to another folder the user knows which files have is moved
            FormMain.LabelStatus.Text = (FormMain.DataGridView1.Rows(iRow).Cells(3).Value) & " --> " & FormMain.OutputFolder
        End If
    End Sub

    'When datagridview arrow is used with picturebox 
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        Dim halfX As Single = Me.Width / 2

        'If picturebox is clicked(up) on the left side (First half of form)
        '   then decrement Datagridview row.  
        '   This code executes the same code as in Datagridivew1_KeyDown     
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim iRow As Integer = FormMain.DataGridView1.CurrentRow.Index

            If (e.X > halfX) Then
                'Increment iRow
                iRow = iRow + 1
                'Move to the end of rows
                If iRow > FormMain.DataGridView1.RowCount - 2 Then
                    iRow = iRow - 1
                End If

                FormMain.DataGridView1.CurrentCell = FormMain.DataGridView1.Rows(iRow).Cells(3)
            Else
                'Decrement iRow
                iRow = iRow - 1
                'Move to the first of rows
                If iRow < 0 Then
                    iRow = 0
                End If

                FormMain.DataGridView1.CurrentCell = FormMain.DataGridView1.Rows(iRow).Cells(3)
            End If
        End If

        'Accurateley update any changes to checkbox 
        'select image to process later (operators)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim iRow As Integer = FormMain.DataGridView1.CurrentRow.Index
            If FormMain.DataGridView1.Rows(iRow).Cells(1).Value = "True" Then
                FormMain.DataGridView1.Rows(iRow).Cells(1).Value = "False"
            Else
                FormMain.DataGridView1.Rows(iRow).Cells(1).Value = "True"
            End If
        End If

        'So keyboard arrows can be used in picturebox
        ButtonKey.Focus()
    End Sub

    Private Sub LabelDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelDelete.Click
        FormMain.DeleteFileToolStripMenuItem.PerformClick()
    End Sub

    Private Sub LabelRotate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelRotate.Click
        RotateImage()
    End Sub

    Private Sub RotateImage()
        If PictureBox1.Visible = True Then
            ' A copy of the shown image is turned, in memory only, not the file on disk; turning the
            ' drawn image itself aborts libgdiplus under Mono.
            PictureBox1.Image = PictureBox1.Image.Clone()
            PictureBox1.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
            PictureBox1.Refresh()
        End If

        If PictureBox2.Visible = True Then
            ' In Center or Normal mode after zooming, this rotates the zoomed copy; the next wheel
            ' step rebuilds from imgOriginal, which is unrotated.
            PictureBox2.Image = PictureBox2.Image.Clone()
            PictureBox2.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
            PictureBox2.Refresh()
        End If
    End Sub
End Class
