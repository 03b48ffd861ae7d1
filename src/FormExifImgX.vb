''' <summary>
''' A notes window that shares its size with FormMain, restoring NotesWidth and NotesHeight on load
''' and storing them again on closing. UpdateNote writes the text box to the file named by
''' FormMain.NotesName and shows any error in FormMain's status label. The Prev and Next buttons
''' move FormMain's grid selection to column 3 of the neighbouring row.
''' </summary>
Public Class FormExifImgX

    Private Sub FormExifImgX_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The height test skips restoring when no usable size is stored, so a stored height of 0
        ' keeps the designer size.
        If FormMain.NotesHeight > 100 Then
            Me.Width = FormMain.NotesWidth
            Me.Height = FormMain.NotesHeight
        End If
        Me.DoubleBuffered = True
    End Sub

    Private Sub FormExifImgX_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FormMain.NotesWidth = Me.Width
        FormMain.NotesHeight = Me.Height
    End Sub

    Public Sub UpdateNote()
        Try
            Dim AllLines() As String
            ' Splitting on CRLF gives one array entry per text box line, and WriteAllLines
            ' replaces the file's previous contents.
            AllLines = Split(TextBox1.Text, vbCrLf)
            IO.File.WriteAllLines(FormMain.NotesName, AllLines)
            LabelFile.Text = FormMain.NotesName & " - Updated"
        Catch ex As Exception
            FormMain.LabelStatus.Text = ex.Message
        End Try
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonClear.Click
        TextBox1.Clear()
    End Sub

    Private Sub ButtonUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonUpdate.Click
        UpdateNote()
    End Sub

    Private Sub ButtonFormat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFormat.Click
        FormExifImgXformat.Show()
        FormExifImgXformat.TopMost = TopMost
    End Sub

    Private Sub ButtonCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonCopy.Click
        If TextBox1.Text.Length > 0 Then
            Clipboard.SetText(TextBox1.Text)
            ' Paste becomes available only after a non-empty copy from this window.
            ButtonPaste.Enabled = True
        End If
    End Sub

    Private Sub ButtonPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonPaste.Click
        TextBox1.Text = Clipboard.GetText()
    End Sub

    Private Sub ButtonPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonPrev.Click
        Dim R As Integer = FormMain.DataGridView1.CurrentRow.Index
        R -= 1
        ' Clamps at the first row, so Prev on row 0 reselects row 0.
        If R < 0 Then R = 0
        FormMain.DataGridView1.CurrentCell = FormMain.DataGridView1.Rows(R).Cells(3)
    End Sub

    Private Sub ButtonNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonNext.Click
        Dim R As Integer = FormMain.DataGridView1.CurrentRow.Index
        R += 1
        ' Next never goes past index RowCount - 2; with 5 rows, from row 3 R becomes 4, exceeds 3
        ' and drops back to 3.
        If R > FormMain.DataGridView1.RowCount - 2 Then R -= 1
        FormMain.DataGridView1.CurrentCell = FormMain.DataGridView1.Rows(R).Cells(3)
    End Sub

End Class
