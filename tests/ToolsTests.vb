''' <summary>
''' Covers the main window's tools: opening the picked file with a chosen program or Explorer,
''' copying names to the clipboard, the exposure time calculator, the error log, the status text
''' window and the help box. Programs the window starts run as separate processes that write to the
''' file StubsLog names, so ReadLog polls that file until the expected text arrives. Each modal
''' dialog is answered by a timer armed before the click that opens it.
''' </summary>
<TestFixture>
Public Class ToolsTests
    Inherits FormsTest

    <Test>
    Public Sub OpenWithAChosenProgramTheLastOneAndExplorer()
        Dim log = StubsLog()
        Dim dir = NewFolder()
        IO.File.WriteAllText(Path.Combine(dir, "a.txt"), "hello")
        Dim copyTo = NewFolder(), notes = NewFolder()
        SetCopyTo(copyTo)
        SetNotesFolder(notes)
        Find(dir)
        Pick("a.txt")

        ' The file dialog receives the program path resolved from the test output directory.
        ' Afterwards the menu item names the chosen program and reuses it.
        AnswerNextFile(Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../../stubs/Notepad")))
        Main().ViewFileUsingExternalProgramToolStripMenuItem.PerformClick()
        Assert.That(ReadLog(log, "hello"), Does.Contain("Notepad: " & dir & "/a.txt"))
        Assert.That(Main().ViewFileUsingToolStripMenuItem.Text, [Is].EqualTo("View file using Notepad"))
        ' Rewriting the file gives ReadLog new text to wait for, so the earlier log entry cannot
        ' satisfy the second check.
        IO.File.WriteAllText(Path.Combine(dir, "a.txt"), "again")
        Main().ViewFileUsingToolStripMenuItem.PerformClick()
        Assert.That(ReadLog(log, "again"), Does.Contain("again"))

        ' Each Explorer item opens its own folder: first the listed file's folder, then the
        ' copy-to folder, then the notes folder.
        Main().ExploreFolderToolStripMenuItem.PerformClick()
        Assert.That(ReadLog(log, "Explorer: " & dir), Does.Contain("a.txt"))
        Main().ToolStripMenuItemExpCopy.PerformClick()
        Assert.That(ReadLog(log, "Explorer: " & copyTo), Does.Contain("Explorer: " & copyTo))
        Main().ToolStripMenuItemExpNotes.PerformClick()
        Assert.That(ReadLog(log, "Explorer: " & notes), Does.Contain("Explorer: " & notes))
        ' None of these launches may leave an error in the status line.
        Assert.That(Main().LabelStatus.Text, [Is].Empty)
    End Sub

    <Test>
    Public Sub ClipboardTakesTheFolderTheFullNameOrTheName()
        Dim dir = NewFolder()
        MakeFile(dir, "a.txt")
        Find(dir)
        Pick("a.txt")
        Main().CopyFolderNameToClipboardToolStripMenuItem.PerformClick()
        Assert.That(Clipboard.GetText(), [Is].EqualTo(dir))
        Main().CopyFullFilenameToClipboardToolStripMenuItem.PerformClick()
        Assert.That(Clipboard.GetText(), [Is].EqualTo(dir & "\a.txt"))
        Main().CopyFilenameOnlyToClipboardToolStripMenuItem.PerformClick()
        Assert.That(Clipboard.GetText(), [Is].EqualTo("a.txt"))
    End Sub

    <Test>
    Public Sub TimeCalculatorAddsTwoSeriesInHoursMinutesSeconds()
        Main().ButtonTime.PerformClick()
        Dim time = FindFiles.My.MyProject.Forms.FormTime
        Assert.That(time.Visible, [Is].True)
        ' 300 s × 12 frames = 3,600 s = 1:00:00, and 65 s × 1 = 0:01:05; the title shows their
        ' sum, 1:01:05.
        time.NumSecs.Value = 300 : time.NumExp.Value = 12
        time.NumSecs2.Value = 65 : time.NumExp2.Value = 1
        Assert.That(time.TextBoxHMS.Text, [Is].EqualTo("3,600 seconds, h:m:s (1:00:00)"))
        Assert.That(time.TextBoxHMS2.Text, [Is].EqualTo("65 seconds, h:m:s (0:01:05)"))
        Assert.That(time.Text, [Is].EqualTo("Find Files - Time conversion H:M:S (1:01:05)"))
        ' The menu item toggles the time window and hides it when it is already shown.
        Main().CalcTimeSecondsToHhmmssToolStripMenuItem.PerformClick()
        Assert.That(time.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub StatusWindowErrorLogAndHelp()
        Dim dir = NewFolder()
        ' bad.tif is ten zero bytes rather than a TIFF image, so saving it as BMP fails and the
        ' failure is logged as the first error.
        MakeFile(dir, "bad.tif")
        Find(dir)
        Check("bad.tif")
        Main().ToolStripButtonTifToBmp.PerformClick()
        Assert.That(Main().ListBoxErrors.Items(0), Does.StartWith("Error saving [0]- " & dir & "\bad.tif"))
        Assert.That(Main().ToolStripButtonShowErrors.Visible, [Is].True)
        Main().ToolStripButtonShowErrors.PerformClick()
        Assert.That(Main().ListBoxErrors.Visible, [Is].True)
        Main().ShowErrorLogToolStripMenuItem.PerformClick()
        Assert.That(Main().ListBoxErrors.Visible, [Is].False)
        Main().ShowErrorLogToolStripMenuItem.PerformClick()
        ' Double-clicking the error list empties it and hides both the list and its toolbar
        ' button.
        Raise(Main().ListBoxErrors, "OnDoubleClick", EventArgs.Empty)
        Assert.That(Main().ListBoxErrors.Items.Count, [Is].EqualTo(0))
        Assert.That(Main().ListBoxErrors.Visible Or Main().ToolStripButtonShowErrors.Visible, [Is].False)

        Main().LabelStatus.Text = "A long status line"
        ' Clicking the status label shows its full text in Form_MSG_TEXT.
        Raise(Main().LabelStatus, "OnClick", EventArgs.Empty)
        Assert.That(FindFiles.My.MyProject.Forms.Form_MSG_TEXT.Visible, [Is].True)
        Assert.That(FindFiles.My.MyProject.Forms.Form_MSG_TEXT.TextBoxMsg.Text, [Is].EqualTo("A long status line"))

        Dim caption = ""
        ' The help box is modal, so the timer callback records its caption and then closes it with
        ' OK.
        AnswerNext(Sub(box)
                       caption = box.Text
                       box.DialogResult = DialogResult.OK
                   End Sub)
        Main().ToolStripButtonHelp.PerformClick()
        Assert.That(caption, [Is].EqualTo("Find Files"))
    End Sub
End Class
