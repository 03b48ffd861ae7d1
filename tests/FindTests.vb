''' <summary>
''' Exercises the search: listing a folder tree into the grid, the pattern, folder, date and size
''' filters, the Stop button, the size total, and moving the input folder through its history. Each
''' test sets filter controls or bounds on the main form, or on the date and size forms, before
''' calling Find, which reads them during the search. The history tests rely on each Find adding its
''' folder to the list on the history form. Back, Forward and Up then walk that list. Names, Cell
''' and Checked read the grid back for the assertions.
''' </summary>
<TestFixture>
Public Class FindTests
    Inherits FormsTest

    <Test>
    Public Sub FindListsTheFolderAndItsSubfoldersWithCountAndSize()
        Dim dir = NewFolder()
        MakeFile(dir, "a.txt", 5, #2024-03-01 14:05:06#)
        MakeFile(dir, "sub/b.txt", 2000)
        Find(dir)

        Assert.That(Names(), [Is].EqualTo({"a.txt", "b.txt"}))
        ' Column 0 is a five-digit row number, column 2 the folder, column 4 the write time on a
        ' 12-hour clock, and column 5 the size with thousands separators (5, then 2,000).
        Assert.That({Cell(0, 0), Cell(0, 2), Cell(0, 4), Cell(0, 5)}, [Is].EqualTo({"00001", dir, "2024-03-01 02:05:06 PM", "5"}))
        Assert.That({Cell(1, 0), Cell(1, 2), Cell(1, 5)}, [Is].EqualTo({"00002", Path.Combine(dir, "sub"), "2,000"}))
        Assert.That(Main().LabelFiles.Text, [Is].EqualTo("2"))
        ' The total is 5 + 2000 = 2005 bytes. In units of 1000 bytes that is 2.005, shown as 2.01
        ' KB.
        Assert.That(Main().LabelFilesSize.Text, [Is].EqualTo("2.01 KB"))
        Assert.That(Main().ListBoxErrors.Items.Count, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub FiltersOnPickedPatternsSubfolderDatesAndSizes()
        Dim dir = NewFolder()
        Dim inRange = #2024-06-01 12:00:00#
        MakeFile(dir, "top.jpg", 100, inRange)
        MakeFile(dir, "keep/a.jpg", 100, inRange)
        MakeFile(dir, "keep/b.png", 100, inRange)
        MakeFile(dir, "keep/big.jpg", 5000, inRange)
        MakeFile(dir, "keep/old.jpg", 100, #2020-01-01#)
        MakeFile(dir, "skip/c.jpg", 100, inRange)

        ' Choosing a preset in the combo box copies it into the file filter text box. Only a.jpg
        ' passes every filter. top.jpg and skip/c.jpg fail the folder filter, b.png fails the
        ' pattern, big.jpg is over 1000 bytes, and old.jpg falls outside 2024. "KEEP" matches the
        ' folder "keep" regardless of case.
        Main().ComboBoxFilter.SelectedIndex = Main().ComboBoxFilter.Items.IndexOf("*.bmp;*.jpg")
        Main().TextBoxFolderFilter.Text = "KEEP"
        Main().CheckBoxFolderFilter.Checked = True
        ' The date and size forms are shown so their fields can be set. The search takes its
        ' bounds from them and echoes the maximum as "1,000 Max.".
        FindFiles.My.MyProject.Forms.FormDateFilter.Show()
        FindFiles.My.MyProject.Forms.FormDateFilter.DateTimePickerBeg.Value = #2024-01-01#
        FindFiles.My.MyProject.Forms.FormDateFilter.DateTimePickerEnd.Value = #2024-12-31#
        Main().CheckBoxDateFilter.Checked = True
        FindFiles.My.MyProject.Forms.FormSizeFilter.Show()
        FindFiles.My.MyProject.Forms.FormSizeFilter.TextBoxMinSize.Text = "50"
        FindFiles.My.MyProject.Forms.FormSizeFilter.TextBoxMaxSize.Text = "1000"
        Main().CheckBoxSizeFilter.Checked = True
        Find(dir)

        Assert.That(Main().TextBoxFileFilter.Text, [Is].EqualTo("*.bmp;*.jpg"))
        Assert.That(Main().LabelSizeMax.Text, [Is].EqualTo("1,000 Max."))
        Assert.That(Names(), [Is].EqualTo({"a.jpg"}))
    End Sub

    <Test>
    Public Sub FileFilterTakesEachPatternOnlyWhileTicked()
        Dim dir = NewFolder()
        MakeFile(dir, "a.jpg") : MakeFile(dir, "b.png") : MakeFile(dir, "c.txt")
        ' The patterns are searched in the order typed, so b.png is listed before a.jpg. Unticking
        ' the file filter lists every file.
        Main().TextBoxFileFilter.Text = "*.png;*.jpg"
        Find(dir)
        Assert.That(Names(), [Is].EqualTo({"b.png", "a.jpg"}))

        Main().CheckBoxFileFilter.Checked = False
        Find(dir)
        Assert.That(Names(), [Is].EquivalentTo({"a.jpg", "b.png", "c.txt"}))
    End Sub

    <Test>
    Public Sub FolderFilterIsTestedOnTheInputFolderAndEachSubfolderPath()
        Dim dir = NewFolder()
        MakeFile(dir, "top.txt")
        MakeFile(dir, "Keep/a.txt")
        MakeFile(dir, "other/b.txt")
        ' "keep" matches the subfolder Keep regardless of case, and top.txt fails because its
        ' folder does not match. When the search starts in Keep itself, the input folder is what
        ' matches. Without subfolders, only top.txt is seen, so nothing passes and the status
        ' reads "No files found".
        Main().TextBoxFolderFilter.Text = "keep"
        Main().CheckBoxFolderFilter.Checked = True
        Find(dir)
        Assert.That(Names(), [Is].EqualTo({"a.txt"}))

        Find(Path.Combine(dir, "Keep"))
        Assert.That(Names(), [Is].EqualTo({"a.txt"}))

        Main().CheckBoxDoSubfolders.Checked = False
        Find(dir)
        Assert.That(Names(), [Is].Empty)
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("No files found"))
    End Sub

    <Test>
    Public Sub StopEndsALongSearch()
        Dim dir = NewFolder()
        For i = 1 To 400
            MakeFile(dir, "f" & i & "/a.txt")
        Next
        ' A 1 ms forms timer can only fire because the search loop pumps messages. Once 20 rows
        ' are listed, the timer raises a mouse-up on Stop, so the search ends before all 400 files
        ' are listed.
        Dim timer As New Windows.Forms.Timer With {.Interval = 1}
        AddHandler timer.Tick, Sub()
                                   If Names().Count < 20 Then Exit Sub
                                   timer.Stop()
                                   Raise(Main().ButtonStop, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                               End Sub
        timer.Start()
        Find(dir)
        timer.Stop()
        Assert.That(Names().Count, [Is].InRange(20, 399))
    End Sub

    <Test>
    Public Sub DateAndSizeBoundsAreInclusive()
        Dim dir = NewFolder()
        ' The bounds are inclusive to the second. 09:59:59 and 10:00:01 are outside, while the two
        ' exact bound times are listed. The same holds for sizes: 50 and 1000 are listed, 49 and
        ' 1001 are not.
        Main().BegDate = #2024-01-01 10:00:00#
        Main().EndDate = #2024-01-31 10:00:00#
        MakeFile(dir, "before.txt", 10, #2024-01-01 09:59:59#)
        MakeFile(dir, "first.txt", 10, #2024-01-01 10:00:00#)
        MakeFile(dir, "last.txt", 10, #2024-01-31 10:00:00#)
        MakeFile(dir, "after.txt", 10, #2024-01-31 10:00:01#)
        Main().CheckBoxDateFilter.Checked = True
        Find(dir)
        Assert.That(Names(), [Is].EquivalentTo({"first.txt", "last.txt"}))

        Dim sizes = NewFolder()
        For Each size In {49, 50, 1000, 1001}
            MakeFile(sizes, size & ".txt", size)
        Next
        Main().SizeMin = 50
        Main().SizeMax = 1000
        Main().CheckBoxDateFilter.Checked = False
        Main().CheckBoxSizeFilter.Checked = True
        Find(sizes)
        Assert.That(Names(), [Is].EquivalentTo({"50.txt", "1000.txt"}))
    End Sub

    <Test>
    Public Sub TotalSizeShowsInBytesOrMegabytes()
        Dim dir = NewFolder()
        MakeFile(dir, "a.txt", 740)
        Find(dir)
        Assert.That(Main().LabelFilesSize.Text, [Is].EqualTo("740 B"))

        MakeFile(dir, "b.txt", 2499260)
        Find(dir)
        Assert.That(Main().LabelFilesSize.Text, [Is].EqualTo("2.50 MB"))
    End Sub

    <Test>
    Public Sub InputFolderByDialogUpBackForwardRowHistoryAndCopyTo()
        ' With Auto find on, choosing or changing the folder searches at once. Turning it off
        ' again at the end makes Up only prompt for the magnifying glass, and the grid keeps
        ' y.txt.
        Dim root = NewFolder()
        Dim subFolder = Path.Combine(root, "sub")
        MakeFile(subFolder, "x.txt")
        Dim other = NewFolder()
        MakeFile(other, "y.txt")
        Main().ToolStripButtonAutoFind.PerformClick()

        AnswerNextFolder(Main().FolderBrowserDialog1, subFolder)
        Main().ToolStripButtonInputFolder.PerformClick()
        Assert.That(Main().TextBoxFiles.Text, [Is].EqualTo(subFolder))
        Assert.That(Names(), [Is].EqualTo({"x.txt"}))

        ' Up moves to the parent folder, and Back and Forward walk the visited folders. Searching
        ' root includes sub, so row 0 lists x.txt in subFolder.
        Main().ButtonInUp.PerformClick()
        Assert.That(Main().InputFolder, [Is].EqualTo(root))
        Main().ButtonInBack.PerformClick()
        Assert.That(Main().InputFolder, [Is].EqualTo(subFolder))
        Main().ButtonInFwd.PerformClick()
        Assert.That(Main().InputFolder, [Is].EqualTo(root))
        Assert.That(Cell(0, 2), [Is].EqualTo(subFolder))

        ' This menu item makes the current row's folder the input folder.
        Pick("x.txt")
        Main().SetInputFoldersFilterToolStripMenuItem.PerformClick()
        Assert.That(Main().InputFolder, [Is].EqualTo(subFolder))

        Dim history = FindFiles.My.MyProject.Forms.FormHist
        history.Show()
        ' Double-clicking a history entry moves to that folder. Forward becomes enabled because
        ' entries remain after it.
        history.ListBoxHist.SelectedIndex = history.ListBoxHist.Items.IndexOf(root)
        Raise(history.ListBoxHist, "OnDoubleClick", EventArgs.Empty)
        Assert.That(Main().InputFolder, [Is].EqualTo(root))
        Assert.That(Main().ButtonInFwd.Enabled, [Is].True)

        SetCopyTo(other)
        ' This item switches the input folder to the Copy to folder and searches there.
        Main().ToolStripMenuItem1.PerformClick()
        Assert.That(Main().InputFolder, [Is].EqualTo(other))
        Assert.That(Names(), [Is].EqualTo({"y.txt"}))

        Main().ToolStripButtonAutoFind.PerformClick()
        Main().ButtonInUp.PerformClick()
        Assert.That(Main().LabelStatus.Text, Does.StartWith("Click on the 'Magnify Glass'"))
        Assert.That(Names(), [Is].EqualTo({"y.txt"}))
    End Sub

    <Test>
    Public Sub UpOneFolderStopsAtTheRoot()
        ' Each call removes the last path segment. "/" stays "/", and a name with no separator is
        ' returned unchanged.
        Assert.That(Main().UpOneDir("/a/b"), [Is].EqualTo("/a"))
        Assert.That(Main().UpOneDir("/a"), [Is].EqualTo("/"))
        Assert.That(Main().UpOneDir("/"), [Is].EqualTo("/"))
        Assert.That(Main().UpOneDir("a"), [Is].EqualTo("a"))
    End Sub

    <Test>
    Public Sub HistoryInsertsAfterTheCurrentFolderAndKeepsTheForwardOnes()
        ' After a, b and c, two Backs make a current. Finding d inserts it after a instead of
        ' dropping b and c, giving a, d, b, c. The list is compared from a onward, so any entries
        ' before a do not matter.
        Dim a = NewFolder(), b = NewFolder(), c = NewFolder(), d = NewFolder()
        Find(a) : Find(b) : Find(c)
        Main().ButtonInBack.PerformClick()
        Main().ButtonInBack.PerformClick()
        Find(d)
        Dim items = FindFiles.My.MyProject.Forms.FormHist.ListBoxHist.Items.Cast(Of String).ToList()
        Assert.That(items.Skip(items.IndexOf(a)), [Is].EqualTo({a, d, b, c}))

        ' Forward from d reaches b and then c. At the end of the list, Forward is disabled.
        Main().ButtonInFwd.PerformClick()
        Assert.That(Main().InputFolder, [Is].EqualTo(b))
        Main().ButtonInFwd.PerformClick()
        Assert.That(Main().InputFolder, [Is].EqualTo(c))
        Assert.That(Main().ButtonInFwd.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub SelectAllHighlightedUncheckAndCount()
        ListThree()

        ' Select all toggles: the first click ticks all 3 rows and the second clears them. Select
        ' marked ticks the highlighted rows 0 and 2.
        Main().ToolStripButtonSelAll.PerformClick()
        Main().ButtonCountChecked.PerformClick()
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("3 files checked"))
        Main().ToolStripButtonSelAll.PerformClick()
        Assert.That(Checked(), [Is].Empty)

        Main().DataGridView1.ClearSelection()
        Main().DataGridView1.Rows(0).Selected = True
        Main().DataGridView1.Rows(2).Selected = True
        Main().ToolStripButtonSelMarked.PerformClick()
        Assert.That(Checked(), [Is].EqualTo({0, 2}))
        Assert.That(Main().LabelStatus.Text, [Is].EqualTo("2 files selected"))

        Main().UncheckAllFilesToolStripMenuItem.PerformClick()
        Assert.That(Checked(), [Is].Empty)
    End Sub
End Class
