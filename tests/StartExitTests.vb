''' <summary>
''' Checks that settings survive a start and an exit. The start test saves settings, disposes every
''' form, builds the main form through MyApplication's non-public OnCreateMainForm, and compares
''' each control with the saved values. The exit tests arm an answer to the confirmation box before
''' clicking Exit: Yes saves and closes every form, Cancel keeps the window open, and No closes
''' without saving.
''' </summary>
<TestFixture>
Public Class StartExitTests
    Inherits FormsTest

    <Test>
    Public Sub StartMakesTheMainWindowWithTheSavedSettings()
        Dim copyTo = NewFolder()
        With Settings()
            .OutputFolder = copyTo : .FileFilter = "*.jpg" : .DoSubfolders = False : .UseSizeFilter = True
            .SizeMin = 5 : .SizeMax = 50 : .MainWidth = 900 : .MainHeight = 600 : .WebMaxHeight = 150
            .Col0Width = 40 : .Col1Width = 50 : .Col2Width = 200 : .Col3Width = 123 : .Col4Width = 150 : .Col5Width = 80
            .Save()
        End With
        ' CloseAll clears the default instances, so the start below must build a new FormMain that
        ' reads the saved settings.
        CloseAll()

        Dim app As New FindFiles.My.MyApplication()
        Dim bindings = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' OnCreateMainForm is not public, hence the reflection. It is expected to set MainForm to
        ' the default FormMain instance.
        GetType(FindFiles.My.MyApplication).GetMethod("OnCreateMainForm", bindings).Invoke(app, Nothing)
        Dim mainForm = CType(GetType(FindFiles.My.MyApplication).GetProperty("MainForm", bindings).GetValue(app), Form)
        Assert.That(mainForm, [Is].SameAs(Main()))
        mainForm.Show()

        Assert.That(Main().Text, Does.EndWith("v2.12"))
        ' The runner starts this process with arguments, which the program takes as its file argument.
        Assert.That(Main().TextBoxFiles.Text, [Is].EqualTo(Path.GetDirectoryName(Command())))
        Assert.That(Main().ToolStripCopyFolder.Text, [Is].EqualTo(copyTo))
        Assert.That(Main().ToolStripButtonCopyTo.Enabled, [Is].True)
        Assert.That(Main().TextBoxFileFilter.Text, [Is].EqualTo("*.jpg"))
        Assert.That(Main().CheckBoxDoSubfolders.Checked, [Is].False)
        ' The size label shows SizeMax followed by "Max.", so 50 gives "50 Max.".
        Assert.That(Main().LabelSizeMax.Text, [Is].EqualTo("50 Max."))
        Assert.That(Main().Size, [Is].EqualTo(New Size(900, 600)))
        Assert.That(Main().DataGridView1.Columns(3).Width, [Is].EqualTo(123))
        Assert.That(Main().WebJpgMaxHeight.Value, [Is].EqualTo(150))
    End Sub

    <Test>
    Public Sub ExitYesSavesTheSettingsThatTheNextStartRestores()
        Dim input = NewFolder()
        Find(input)
        Main().TextBoxFileFilter.Text = "*.fit"
        Main().CheckBoxDateFilter.Checked = True
        Main().Width = 1000
        ' The confirmation box is modal and blocks PerformClick until it is answered, so the
        ' answer must be armed before the click.
        AnswerNextBox(DialogResult.Yes)
        Main().ToolStripButtonExit.PerformClick()

        Assert.That(Application.OpenForms.Count, [Is].EqualTo(0))
        ' Exit stores the folder of the last search as InputFolder.
        Assert.That(Settings().InputFolder, [Is].EqualTo(input))
        CloseAll()
        ' After CloseAll, Main() makes a new form, which must load the values saved at exit.
        Main().Show()
        Assert.That(Main().TextBoxFileFilter.Text, [Is].EqualTo("*.fit"))
        Assert.That(Main().CheckBoxDateFilter.Checked, [Is].True)
        Assert.That(Main().Width, [Is].EqualTo(1000))
    End Sub

    <Test>
    Public Sub ExitCancelStaysAndExitNoSavesNothing()
        Main().TextBoxFileFilter.Text = "*.fit"
        AnswerNextBox(DialogResult.Cancel)
        Main().ToolStripButtonExit.PerformClick()
        Assert.That(Main().Visible, [Is].True)

        AnswerNextBox(DialogResult.No)
        Main().ToolStripButtonExit.PerformClick()
        Assert.That(Application.OpenForms.Count, [Is].EqualTo(0))
        ' FileFilter keeps the value from the Reset in SetUp, because No closes without saving.
        Assert.That(Settings().FileFilter, [Is].EqualTo(""))
    End Sub
End Class
