''' <summary>
''' Edits FormMain's minimum and maximum size filters. Each non-empty edit is pushed straight back
''' to FormMain with its formatted label. Closing copies the non-empty boxes once more.
''' </summary>
Public Class FormSizeFilter
    ''' <summary>
    ''' This blocks the TextChanged handlers while Load fills the boxes, so loading does not write
    ''' the values back.
    ''' </summary>
    Dim FormLoading As Boolean = True

    Private Sub FormSizeFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBoxMinSize.Text = FormMain.SizeMin
        TextBoxMaxSize.Text = FormMain.SizeMax
        FormLoading = False
    End Sub

    Private Sub FormSizeFilter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' An emptied box leaves FormMain's previous value in place.
        If TextBoxMinSize.Text.Length > 0 Then
            FormMain.SizeMin = TextBoxMinSize.Text
        End If
        If TextBoxMaxSize.Text.Length > 0 Then
            FormMain.SizeMax = TextBoxMaxSize.Text
        End If
    End Sub

    Private Sub TextBoxMinSize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMinSize.TextChanged
        If TextBoxMinSize.Text.Length > 0 And FormLoading = False Then
            FormMain.SizeMin = TextBoxMinSize.Text
            ' The pattern groups thousands with commas and always shows at least one digit.
            FormMain.LabelSizeMin.Text = Format(FormMain.SizeMin, "##,###,###,##0") & " Min."
        End If
    End Sub

    Private Sub TextBoxMaxSize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxMaxSize.TextChanged
        If TextBoxMaxSize.Text.Length > 0 And FormLoading = False Then
            FormMain.SizeMax = TextBoxMaxSize.Text
            FormMain.LabelSizeMax.Text = Format(FormMain.SizeMax, "##,###,###,##0") & " Max."
        End If

    End Sub

End Class
