<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Reaches the program's forms as the program does, through their default instances, acts on them
''' as a user does, and makes the files the tests work on in temporary folders.
''' </summary>
Module Ui
    Private ReadOnly Folders As New List(Of String)

    Function Main() As FindFiles.FormMain
        Return FindFiles.My.MyProject.Forms.FormMain
    End Function

    Function Settings() As FindFiles.My.MySettings
        Return FindFiles.My.MySettings.Default
    End Function

    ''' <summary>Disposes every form, so that the next use of a default instance makes a new one.</summary>
    Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        With FindFiles.My.MyProject.Forms
            .FormMain = Nothing : .FormImageP = Nothing : .FormExifImgX = Nothing : .FormExifImgXformat = Nothing
            .FormHist = Nothing : .FormNotesText = Nothing : .FormRename = Nothing : .FormDateFilter = Nothing
            .FormSizeFilter = Nothing : .FormTime = Nothing : .Form_MSG_TEXT = Nothing
        End With
    End Sub

    Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "ff-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(folder)
        Folders.Add(folder)
        Return folder
    End Function

    Sub RemoveFolders()
        For Each folder In Folders
            If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Next
        Folders.Clear()
    End Sub

    Function MakeFile(folder As String, name As String, Optional size As Integer = 10, Optional written As Date = Nothing) As String
        Dim file = Path.Combine(folder, name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllBytes(file, New Byte(size - 1) {})
        If written <> Nothing Then IO.File.SetLastWriteTime(file, written)
        Return file
    End Function

    ''' <summary>Lists a new folder holding a.txt, b.txt and c.txt.</summary>
    Function ListThree() As String
        Dim dir = NewFolder()
        MakeFile(dir, "a.txt") : MakeFile(dir, "b.txt") : MakeFile(dir, "c.txt")
        Find(dir)
        Return dir
    End Function

    Function MakeImage(folder As String, name As String, width As Integer, height As Integer) As String
        Dim file = Path.Combine(folder, name)
        Dim format = Imaging.ImageFormat.Jpeg
        Select Case Path.GetExtension(name)
            Case ".png" : format = Imaging.ImageFormat.Png
            Case ".tif" : format = Imaging.ImageFormat.Tiff
        End Select
        Using bmp As New Bitmap(width, height)
            bmp.Save(file, format)
        End Using
        Return file
    End Function

    Function ImageSize(file As String) As Size
        Using img = Image.FromFile(file)
            Return img.Size
        End Using
    End Function

    ''' <summary>Types the folder into the input folder box and presses Enter.</summary>
    Sub Find(folder As String)
        Main().TextBoxFiles.Text = folder
        Raise(Main().TextBoxFiles, "OnKeyUp", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as a key or the mouse does.</summary>
    Sub Raise(control As Control, method As String, e As EventArgs)
        control.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
    End Sub

    Sub Press(control As Control, key As Keys)
        Raise(control, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Sub Click(control As Control, button As MouseButtons, Optional x As Integer = 0)
        Raise(control, "OnMouseUp", New MouseEventArgs(button, 1, x, 5, 0))
    End Sub

    Function Names() As List(Of String)
        Return (From row As DataGridViewRow In Main().DataGridView1.Rows Where Not row.IsNewRow Select CStr(row.Cells(3).Value)).ToList()
    End Function

    Function Cell(row As Integer, column As Integer) As String
        Return CStr(Main().DataGridView1.Rows(row).Cells(column).Value)
    End Function

    Function Row(name As String) As Integer
        Return Names().IndexOf(name)
    End Function

    Sub Check(ParamArray names() As String)
        For Each name In names
            Main().DataGridView1.Rows(Row(name)).Cells(1).Value = True
        Next
    End Sub

    Function Checked() As List(Of Integer)
        Return (From row As DataGridViewRow In Main().DataGridView1.Rows Where CStr(row.Cells(1).Value) = "True" Select row.Index).ToList()
    End Function

    ''' <summary>Makes the row the current one, as a click on its file name does.</summary>
    Sub Pick(name As String)
        Main().DataGridView1.CurrentCell = Main().DataGridView1.Rows(Row(name)).Cells(3)
    End Sub

    ''' <summary>Acts on the next modal window (message box or dialog) the program shows.</summary>
    Sub AnswerNext(answer As Action(Of Form))
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                If dialog IsNot Nothing Then
                    timer.Stop()
                    answer(dialog)
                End If
            End Sub
        timer.Start()
    End Sub

    Sub AnswerNextBox(result As DialogResult)
        AnswerNext(Sub(box) box.DialogResult = result)
    End Sub

    ''' <summary>Answers the next folder dialog with OK, as if the folder had been picked in it.</summary>
    Sub AnswerNextFolder(dialog As FolderBrowserDialog, folder As String)
        AnswerNext(Sub(box)
                       dialog.SelectedPath = folder
                       box.DialogResult = DialogResult.OK
                   End Sub)
    End Sub

    ''' <summary>Types a file name into the next file dialog and presses its Open button.</summary>
    Sub AnswerNextFile(file As String)
        AnswerNext(Sub(box)
                       box.Controls.OfType(Of ComboBox)().ElementAt(1).Text = file
                       box.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                   End Sub)
    End Sub

    Sub SetCopyTo(folder As String)
        AnswerNextFolder(Main().FolderBrowserDialogCopy, folder)
        Main().ToolStripButtonSetCopy.PerformClick()
    End Sub

    Sub SetNotesFolder(folder As String)
        AnswerNextFolder(Main().FolderBrowserDialogNotes, folder)
        Main().ToolStripMenuItemSetNotesFolder.PerformClick()
    End Sub

    ''' <summary>Points the stand-ins in stubs/ at a new log file and returns its path.</summary>
    Function StubsLog() As String
        Dim log = Path.Combine(NewFolder(), "stubs.log")
        Environment.SetEnvironmentVariable("STUBS_LOG", log)
        Return log
    End Function

    ''' <summary>Waits for a program started through Shell to write its text into the log.</summary>
    Function ReadLog(log As String, expected As String) As String
        Dim text = ""
        For i = 1 To 100
            If IO.File.Exists(log) Then text = IO.File.ReadAllText(log)
            If text.Contains(expected) Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Return text
    End Function
End Module

''' <summary>Each test starts with a new main window, shown as the program shows it.</summary>
Public MustInherit Class FormsTest
    <SetUp>
    Public Sub OpenMain()
        CloseAll()
        Settings().Reset()
        Main().Show()
        Application.DoEvents()
    End Sub

    <TearDown>
    Public Sub CleanUp()
        CloseAll()
        RemoveFolders()
    End Sub
End Class
