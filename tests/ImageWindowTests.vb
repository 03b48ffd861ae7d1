''' <summary>
''' Drives the image window opened from the main grid through its key button, picture clicks and
''' label clicks, and checks the picture and label contents. ShowImages creates 60 x 40 images,
''' lists them, picks the first, opens the window and pumps messages so the window is loaded before
''' assertions read it. Because the grid order of the files is not fixed, the tests look up rows
''' with Row and Names instead of assuming an order. Picking a row in the main grid changes the
''' image the window shows.
''' </summary>
<TestFixture>
Public Class ImageWindowTests
    Inherits FormsTest

    ''' <summary>
    ''' The tests reach the window through this single project form instance, so one test's state
    ''' carries over into the next step.
    ''' </summary>
    Private Function Viewer() As FindFiles.FormImageP
        Return FindFiles.My.MyProject.Forms.FormImageP
    End Function

    ''' <summary>
    ''' Every image is 60 x 40, so the size label and rotate checks can rely on that size. The
    ''' folder is returned so tests can check the disk.
    ''' </summary>
    Private Function ShowImages(ParamArray names() As String) As String
        Dim dir = NewFolder()
        For Each name In names
            MakeImage(dir, name, 60, 40)
        Next
        Find(dir)
        Pick(names(0))
        Main().ViewImageWindowButton.PerformClick()
        Application.DoEvents()
        Return dir
    End Function

    <Test>
    Public Sub ImageWindowShowsStepsZoomsRotatesAndCloses()
        ShowImages("a.jpg", "b.png")
        Assert.That(Viewer().Visible, [Is].True)
        Assert.That(Viewer().LabelData.Text, Does.Contain(" - a.jpg - "))
        ' 60 x 40 = 2400 pixels, which is 0.0024 Mp, shown as 0.0Mp.
        Assert.That(Viewer().LabelSize.Text, [Is].EqualTo("60 x 40 0.0Mp"))

        ' The arrow key and the click side are chosen from the actual row order. Right, or a click
        ' at the right edge, moves to the next row; a click at the left edge moves back.
        Press(Viewer().ButtonKey, If(Row("a.jpg") = 0, Keys.Right, Keys.Left))
        Assert.That(Viewer().LabelData.Text, Does.Contain(" - b.png - "))
        Click(Viewer().PictureBox2, MouseButtons.Left, If(Row("b.png") = 0, Viewer().Width, 0))
        Assert.That(Viewer().LabelData.Text, Does.Contain(" - a.jpg - "))

        Raise(Viewer().LabelCenter, "OnClick", EventArgs.Empty)
        Assert.That(Viewer().PictureBox2.SizeMode, [Is].EqualTo(PictureBoxSizeMode.CenterImage))
        ' One wheel notch of 120 zooms in, so the width grows past 60. R then swaps the width and
        ' height.
        Raise(Viewer(), "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120))
        Dim zoomed = Viewer().PictureBox2.Image.Size
        Assert.That(zoomed.Width, [Is].GreaterThan(60))
        Application.DoEvents()
        Press(Viewer().ButtonKey, Keys.R)
        Application.DoEvents()
        Assert.That(Viewer().PictureBox2.Image.Size, [Is].EqualTo(New Size(zoomed.Height, zoomed.Width)))

        Dim caption = ""
        ' The queued handler records the help box caption and closes the box with OK.
        AnswerNext(Sub(box)
                       caption = box.Text
                       box.DialogResult = DialogResult.OK
                   End Sub)
        Raise(Viewer().LabelHelp, "OnClick", EventArgs.Empty)
        Assert.That(caption, [Is].EqualTo("Find Files - Image window help"))

        ' Full screen removes the border. The first Escape leaves full screen and the second hides
        ' the window.
        Viewer().CheckBoxFull.Checked = True
        Assert.That(Viewer().FormBorderStyle, [Is].EqualTo(FormBorderStyle.None))
        Press(Viewer().ButtonKey, Keys.Escape)
        Assert.That(Viewer().FormBorderStyle, [Is].EqualTo(FormBorderStyle.Sizable))
        Press(Viewer().ButtonKey, Keys.Escape)
        Assert.That(Viewer().Visible, [Is].False)
    End Sub

    <Test>
    Public Sub RotateTurnsJpgAndPngInEveryMode()
        ShowImages("a.jpg", "b.png")
        ' Each file is rotated in Auto mode (PictureBox1) and in Zoom mode (PictureBox2), and in
        ' both modes 60 x 40 becomes 40 x 60.
        For Each name In {"a.jpg", "b.png"}
            Pick(name)
            Application.DoEvents()
            Raise(Viewer().LabelAuto, "OnClick", EventArgs.Empty)
            Application.DoEvents()
            Raise(Viewer().LabelRotate, "OnClick", EventArgs.Empty)
            Assert.That(Viewer().PictureBox1.Image.Size, [Is].EqualTo(New Size(40, 60)))
            Raise(Viewer().LabelZoom, "OnClick", EventArgs.Empty)
            Application.DoEvents()
            Raise(Viewer().LabelRotate, "OnClick", EventArgs.Empty)
            Application.DoEvents()
            Assert.That(Viewer().PictureBox2.Image.Size, [Is].EqualTo(New Size(40, 60)))
        Next
    End Sub

    <Test>
    Public Sub ImageWindowMarksOnlyTheLastRow()
        ' Only the last row's number gets a star: 00001 has none, while 00003* has one.
        ShowImages("a.jpg", "b.jpg", "c.jpg")
        Pick(Names()(0))
        Assert.That(Viewer().LabelData.Text, Does.StartWith("00001 - "))
        Pick(Names()(2))
        Assert.That(Viewer().LabelData.Text, Does.StartWith("00003* - "))
    End Sub

    <Test>
    Public Sub ImageWindowChecksCopiesMovesAndDeletesTheCurrentFile()
        Dim copyTo = NewFolder()
        SetCopyTo(copyTo)
        Dim dir = ShowImages("a.jpg", "b.jpg", "c.jpg")
        ' A right-click on the picture toggles the current row's tick. After S and X no row is
        ' ticked, and Space ticks the current row again.
        Click(Viewer().PictureBox2, MouseButtons.Right)
        Assert.That(Checked(), [Is].EqualTo({Row("a.jpg")}))
        Click(Viewer().PictureBox2, MouseButtons.Right)
        Assert.That(Checked(), [Is].Empty)
        Press(Viewer().ButtonKey, Keys.S)
        Press(Viewer().ButtonKey, Keys.X)
        Assert.That(Checked(), [Is].Empty)
        Press(Viewer().ButtonKey, Keys.Space)
        Assert.That(Checked(), [Is].EqualTo({Row("a.jpg")}))

        ' C copies the current file to the Copy to folder and M moves it. Once b.jpg has been
        ' moved, repeating either key shows an error instead of an "-->" report. Delete, answered
        ' with OK, removes c.jpg and marks its row **DELETED**.
        Press(Viewer().ButtonKey, Keys.C)
        Assert.That(IO.File.Exists(Path.Combine(copyTo, "a.jpg")) And IO.File.Exists(Path.Combine(dir, "a.jpg")), [Is].True)
        Pick("b.jpg")
        Press(Viewer().ButtonKey, Keys.M)
        Assert.That(IO.File.Exists(Path.Combine(copyTo, "b.jpg")) And Not IO.File.Exists(Path.Combine(dir, "b.jpg")), [Is].True)
        For Each key In {Keys.M, Keys.C}
            Press(Viewer().ButtonKey, key)
            Assert.That(Main().LabelStatus.Text, Does.Not.Contain("-->"), "b.jpg is gone, so the status shows the error")
        Next
        Pick("c.jpg")
        AnswerNextBox(DialogResult.OK)
        Press(Viewer().ButtonKey, Keys.Delete)
        Assert.That(IO.File.Exists(Path.Combine(dir, "c.jpg")), [Is].False)
        Assert.That(Names(), Has.Member("**DELETED**"))
    End Sub

    <Test>
    Public Sub WheelStepsRowsImageWindowOnTopAndNotesToggle()
        Dim notes = NewFolder()
        SetNotesFolder(notes)
        ShowImages("a.jpg", "b.jpg", "c.jpg")
        ' The note for the second listed image is written into the notes folder under the same
        ' name with .enf.
        IO.File.WriteAllText(Path.Combine(notes, Path.ChangeExtension(Names()(1), "enf")), "Second")
        Pick(Names()(0))

        ' Image scroll hides the grid's scroll bars and lets the wheel move the current row: -120
        ' moves down one row and 120 moves back up. With notes shown, the notes form shows row 1's
        ' "Second".
        Main().CheckBoxImageScroll.Checked = True
        Assert.That(Main().DataGridView1.ScrollBars, [Is].EqualTo(ScrollBars.None))
        Main().ToolStripButtonExif_ImgX.PerformClick()
        Raise(Main().DataGridView1, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120))
        Assert.That(Main().DataGridView1.CurrentRow.Index, [Is].EqualTo(1))
        Assert.That(FindFiles.My.MyProject.Forms.FormExifImgX.TextBox1.Text, [Is].EqualTo("Second"))
        Raise(Main().DataGridView1, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120))
        Assert.That(Main().DataGridView1.CurrentRow.Index, [Is].EqualTo(0))
        Assert.That(Main().ToolStripButtonExif_ImgX.ToolTipText, Does.StartWith("Exif_ImgX Notes displayed for images YES"))

        ' The on-top button toggles TopMost on the image window, together with its on-top label.
        Main().ToolStripButtonImageTop.PerformClick()
        Assert.That(Viewer().TopMost And Viewer().LabelOnTopActive.Visible, [Is].True)
        Main().ToolStripButtonImageTop.PerformClick()
        Assert.That(Viewer().TopMost, [Is].False)
    End Sub
End Class
