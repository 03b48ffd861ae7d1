''' <summary>
''' Edits a begin/end date range stored on FormMain's default instance. Opening the form copies
''' FormMain's dates into two pickers. Each picker change writes its value straight back to FormMain
''' and refreshes the matching label there. Closing the form writes both values again. Buttons copy
''' one picker's value into the other or set a picker to the current time.
''' </summary>
Public Class FormDateFilter

    Private Sub FormDateFilter_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Setting a picker here raises its ValueChanged handler when the new value differs from
        ' the picker's current one, which also refreshes FormMain's label.
        DateTimePickerBeg.Value = FormMain.BegDate
        DateTimePickerEnd.Value = FormMain.EndDate
    End Sub

    Private Sub FormDateFilter_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        FormMain.BegDate = DateTimePickerBeg.Value
        FormMain.EndDate = DateTimePickerEnd.Value
    End Sub

    Private Sub DateTimePickerBeg_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DateTimePickerBeg.ValueChanged
        FormMain.BegDate = DateTimePickerBeg.Value
        ' The & operator turns the Date into text using the current culture's format, and drops
        ' the time part when it is midnight.
        FormMain.LabelDateBeg.Text = FormMain.BegDate & " Begin"
    End Sub

    Private Sub DateTimePickerEnd_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DateTimePickerEnd.ValueChanged
        FormMain.EndDate = DateTimePickerEnd.Value
        FormMain.LabelDateEnd.Text = FormMain.EndDate & " End"
    End Sub

    Private Sub ButtonInUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonInUp.Click
        ' This assignment raises the begin picker's ValueChanged handler, so FormMain.BegDate and
        ' its label follow, shrinking the range to a single moment.
        DateTimePickerBeg.Value = DateTimePickerEnd.Value
    End Sub

    Private Sub ButtonDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonDown.Click
        DateTimePickerEnd.Value = DateTimePickerBeg.Value
    End Sub

    Private Sub ButtonBegNow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonBegNow.Click
        ' Now includes the time of day, so the begin becomes the current moment rather than
        ' midnight.
        DateTimePickerBeg.Value = Now
    End Sub

    Private Sub ButtonEndNow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonEndNow.Click
        DateTimePickerEnd.Value = Now
    End Sub
End Class
