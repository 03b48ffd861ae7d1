''' <summary>
''' Shows notes text in a form that the user can drag by its surface and that resizes itself to fit
''' the text box content. Load moves the form back onto the primary screen if it starts off-screen.
''' The three mouse handlers share the drag flag and the grab point, so the form moves only between
''' a left press and a left release.
''' </summary>
Public Class FormNotesText
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    Private Sub FormNotesText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Make sure they appear on the screen..
        If (Me.Top < 0 Or Me.Top > (Screen.PrimaryScreen.Bounds.Height - Me.Height)) Then
            Me.Top = 100
        End If
        If (Me.Left < 0 Or Me.Left > (Screen.PrimaryScreen.Bounds.Width - Me.Width)) Then
            Me.Left = 100
        End If
    End Sub

    Private Sub FormNotesText_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True

            ' The point is in form coordinates, so it is where the cursor grabbed the form.
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub FormNotesText_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If IsFormBeingDragged Then
            Dim tmpPnt As Point
            tmpPnt = New Point
            ' The form moves by the cursor's drift from the grab point. If the form was grabbed at
            ' X=10 and the cursor is now at X=15, it shifts 5 right.
            tmpPnt.X = Me.Location.X + (e.X - MouseDownX)
            tmpPnt.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = tmpPnt
        End If
    End Sub

    Private Sub FormNotesText_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If

    End Sub

    Private Sub TextBoxNotes_ContentsResized(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ContentsResizedEventArgs) Handles TextBoxNotes.ContentsResized
        ' This keeps the form 16 pixels taller than the text box. A content height of 100 gives a
        ' box of 112 and a form of 128.
        Me.Height = e.NewRectangle.Height + 28
        TextBoxNotes.Height = e.NewRectangle.Height + 12
    End Sub

End Class
