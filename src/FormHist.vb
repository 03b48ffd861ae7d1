''' <summary>
''' Keeps FormMain's folder history in step with this list: closing the form copies its size to
''' FormMain, and double-clicking an entry moves FormMain to that folder and position, reloads it,
''' then sets the back and forward buttons.
''' </summary>
Public Class FormHist

    Private Sub FormHist_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyClass.FormClosing

        ' The form's size at closing is written to FormMain.
        FormMain.HistWidth = Me.Width
        FormMain.HistHeight = Me.Height

    End Sub

    Private Sub ListBoxHist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxHist.DoubleClick

        Dim strInputFolder As String
        strInputFolder = CStr(Me.ListBoxHist.SelectedItem)
        Dim i As Integer = Me.ListBoxHist.SelectedIndex
        Dim j As Integer = FormMain.FolderInMaxI
        ' A double-click with no entry selected, as on an empty list, leaves everything as it is.
        If i = -1 Then Exit Sub

        FormMain.InputFolder = strInputFolder
        FormMain.FolderInPos = i
        FormMain.TextBoxFiles.Text = strInputFolder
        FormMain.ReadCurrentFolder()
        ' With FolderInMaxI 3, picking entry 0 turns Back off and Fwd on, while picking entry 3
        ' turns Back on and Fwd off.
        If i = 0 Then
            FormMain.ButtonInBack.Enabled = False
            If j > i Then
                FormMain.ButtonInFwd.Enabled = True
            End If
        Else
            FormMain.ButtonInBack.Enabled = True
            If j > i Then FormMain.ButtonInFwd.Enabled = True
        End If
        If i = j Then
            FormMain.ButtonInFwd.Enabled = False
        End If

    End Sub

End Class
