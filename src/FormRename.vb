''' <summary>
''' Renames the file selected in FormMain's grid, taking the folder from column 2 and the name from
''' column 3. A changed, non-empty name triggers the rename. FormMain then reruns its file search,
''' the status label reports the change and the form closes. On any exception the form stays open
''' and shows the message.
''' </summary>
Public Class FormRename
    Private NewName As String
    Private FilePath As String
    Private FileNameOnly As String

    Private Sub FormRename_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The trailing backslash lets the folder and name be joined directly for the rename.
        FilePath = FormMain.DataGridView1.CurrentRow.Cells(2).Value & "\"
        FileNameOnly = FormMain.DataGridView1.CurrentRow.Cells(3).Value
        TextBoxCur.Text = FileNameOnly
        TextBoxNew.Text = FileNameOnly
        TextBoxNew.Focus()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub ButtonRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRename.Click
        If TextBoxNew.Text <> TextBoxCur.Text And TextBoxNew.Text <> "" Then
            NewName = TextBoxNew.Text
            Try
                ' RenameFile takes a bare new name, so the file stays in its folder.
                My.Computer.FileSystem.RenameFile(FilePath & FileNameOnly, NewName)
                FormMain.ToolStripButtonFindFiles.PerformClick()
                FormMain.LabelStatus.Text = "Renamed: " & FileNameOnly & " --> " & TextBoxNew.Text
                ButtonCancel.PerformClick()
            Catch ex As Exception
                FormMain.LabelStatus.Text = ex.Message
            End Try
        End If
    End Sub

End Class
