''' <summary>
''' Turns two separate seconds-times-multiplier inputs into second counts with h:m:s text, and puts
''' their combined h:m:s in the form title. Each conversion stores its product in a shared field and
''' then refreshes the total from both fields, so a pair that has never changed counts as zero.
''' </summary>
Public Class FormTime

    ' -----------------------------------------------------------------
    Private Sub NumSecs_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumSecs.ValueChanged
        ConvertSecs()
    End Sub
    Private Sub NumExp_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumExp.ValueChanged
        ConvertSecs()
    End Sub

    ''' <summary>
    ''' These hold the last converted second counts for each pair, and the total reads them.
    ''' </summary>
    Private C1 As Integer = 0
    Private C2 As Integer = 0
    Private Sub ConvertSecs()
        ' CInt rounds the product and throws OverflowException when it exceeds the Integer range.
        C1 = CInt(NumSecs.Value * NumExp.Value)
        ' For example, 1.5 × 3000 gives C1 = 4500, H = 1, M = 15 and S = 0, shown as "4,500
        ' seconds, h:m:s (1:15:00)".
        Dim H As Integer = CInt(Int(C1 / 3600.0))
        Dim M As Integer = CInt(Int((C1 - (H * 3600)) / 60.0))
        Dim S As Integer = C1 - (H * 3600) - M * 60
        ' The closing parenthesis comes from the "00)" format string.
        TextBoxHMS.Text = Format(C1, "###,##0") & " seconds, h:m:s (" _
               & Format(H, "0:") & Format(M, "00:") & Format(S, "00)")
        UpdateTotal(C1, C2)
    End Sub
    ' -----------------------------------------------------------------
    Private Sub NumSecs2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumSecs2.ValueChanged
        ConvertSecs2()
    End Sub

    Private Sub NumExp2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumExp2.ValueChanged
        ConvertSecs2()
    End Sub
    Private Sub ConvertSecs2()
        C2 = CInt(NumSecs2.Value * NumExp2.Value)
        Dim H As Integer = CInt(Int(C2 / 3600.0))
        Dim M As Integer = CInt(Int((C2 - (H * 3600)) / 60.0))
        Dim S As Integer = C2 - (H * 3600) - M * 60
        TextBoxHMS2.Text = Format(C2, "###,##0") & " seconds, h:m:s (" _
               & Format(H, "0:") & Format(M, "00:") & Format(S, "00)")
        UpdateTotal(C1, C2)
    End Sub
    ' -----------------------------------------------------------------
    Private Sub UpdateTotal(S1 As Integer, S2 As Integer)
        ' The sum is taken from the fields, not from the parameters.
        Dim S As Integer = C1 + C2
        Dim H As Integer = CInt(Int(S / 3600.0)) : Dim M As Integer = CInt(Int((S - (H * 3600)) / 60.0))
        Dim T As Integer = S - (H * 3600) - M * 60
        Me.Text = "Find Files - Time conversion H:M:S (" & Format(H, "0:") & Format(M, "00:") & Format(T, "00)")
    End Sub

End Class
