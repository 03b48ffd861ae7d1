<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormExifImgXformat
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormExifImgXformat))
        Me.LabelTelescope = New System.Windows.Forms.Label()
        Me.ComboBoxTelescope = New System.Windows.Forms.ComboBox()
        Me.ComboBoxGuideScope = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMount = New System.Windows.Forms.ComboBox()
        Me.ComboBoxLens = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCamera = New System.Windows.Forms.ComboBox()
        Me.ComboBoxExposure = New System.Windows.Forms.ComboBox()
        Me.ComboBoxProcessing = New System.Windows.Forms.ComboBox()
        Me.ComboBoxLocation = New System.Windows.Forms.ComboBox()
        Me.LabelGuideScope = New System.Windows.Forms.Label()
        Me.LabelCamera = New System.Windows.Forms.Label()
        Me.LabelLocation = New System.Windows.Forms.Label()
        Me.LabelExposure = New System.Windows.Forms.Label()
        Me.LabelLens = New System.Windows.Forms.Label()
        Me.LabelProcessing = New System.Windows.Forms.Label()
        Me.LabelMount = New System.Windows.Forms.Label()
        Me.ButtonSet = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.CheckBoxTelescope = New System.Windows.Forms.CheckBox()
        Me.CheckBoxGuideScope = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMount = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLens = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCamera = New System.Windows.Forms.CheckBox()
        Me.CheckBoxExposure = New System.Windows.Forms.CheckBox()
        Me.CheckBoxProcessing = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLocation = New System.Windows.Forms.CheckBox()
        Me.ButtonEdit = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonFill = New System.Windows.Forms.Button()
        Me.CheckBoxComment = New System.Windows.Forms.CheckBox()
        Me.LabelComment = New System.Windows.Forms.Label()
        Me.TextBoxComments = New System.Windows.Forms.TextBox()
        Me.ButtonPrev = New System.Windows.Forms.Button()
        Me.ButtonNext = New System.Windows.Forms.Button()
        Me.LabelClear = New System.Windows.Forms.Label()
        Me.ComboBoxDate = New System.Windows.Forms.ComboBox()
        Me.LabelDate = New System.Windows.Forms.Label()
        Me.CheckBoxDate = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFilter = New System.Windows.Forms.CheckBox()
        Me.LabelFilter = New System.Windows.Forms.Label()
        Me.ComboBoxFilter = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'LabelTelescope
        '
        Me.LabelTelescope.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.LabelTelescope.AutoSize = true
        Me.LabelTelescope.Location = New System.Drawing.Point(38, 100)
        Me.LabelTelescope.Name = "LabelTelescope"
        Me.LabelTelescope.Size = New System.Drawing.Size(79, 14)
        Me.LabelTelescope.TabIndex = 0
        Me.LabelTelescope.Text = "Telescope: "
        '
        'ComboBoxTelescope
        '
        Me.ComboBoxTelescope.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ComboBoxTelescope.FormattingEnabled = true
        Me.ComboBoxTelescope.Location = New System.Drawing.Point(123, 96)
        Me.ComboBoxTelescope.Name = "ComboBoxTelescope"
        Me.ComboBoxTelescope.Size = New System.Drawing.Size(274, 22)
        Me.ComboBoxTelescope.TabIndex = 1
        '
        'ComboBoxGuideScope
        '
        Me.ComboBoxGuideScope.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ComboBoxGuideScope.FormattingEnabled = true
        Me.ComboBoxGuideScope.Location = New System.Drawing.Point(124, 124)
        Me.ComboBoxGuideScope.Name = "ComboBoxGuideScope"
        Me.ComboBoxGuideScope.Size = New System.Drawing.Size(274, 22)
        Me.ComboBoxGuideScope.TabIndex = 4
        '
        'ComboBoxMount
        '
        Me.ComboBoxMount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ComboBoxMount.FormattingEnabled = true
        Me.ComboBoxMount.Location = New System.Drawing.Point(124, 151)
        Me.ComboBoxMount.Name = "ComboBoxMount"
        Me.ComboBoxMount.Size = New System.Drawing.Size(274, 22)
        Me.ComboBoxMount.TabIndex = 5
        '
        'ComboBoxLens
        '
        Me.ComboBoxLens.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ComboBoxLens.FormattingEnabled = true
        Me.ComboBoxLens.Location = New System.Drawing.Point(124, 179)
        Me.ComboBoxLens.Name = "ComboBoxLens"
        Me.ComboBoxLens.Size = New System.Drawing.Size(274, 22)
        Me.ComboBoxLens.TabIndex = 6
        '
        'ComboBoxCamera
        '
        Me.ComboBoxCamera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ComboBoxCamera.FormattingEnabled = true
        Me.ComboBoxCamera.Location = New System.Drawing.Point(124, 207)
        Me.ComboBoxCamera.Name = "ComboBoxCamera"
        Me.ComboBoxCamera.Size = New System.Drawing.Size(274, 22)
        Me.ComboBoxCamera.TabIndex = 7
        '
        'ComboBoxExposure
        '
        Me.ComboBoxExposure.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ComboBoxExposure.FormattingEnabled = true
        Me.ComboBoxExposure.Items.AddRange(New Object() {"secs.", "mins."})
        Me.ComboBoxExposure.Location = New System.Drawing.Point(123, 263)
        Me.ComboBoxExposure.Name = "ComboBoxExposure"
        Me.ComboBoxExposure.Size = New System.Drawing.Size(274, 22)
        Me.ComboBoxExposure.TabIndex = 8
        '
        'ComboBoxProcessing
        '
        Me.ComboBoxProcessing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ComboBoxProcessing.FormattingEnabled = true
        Me.ComboBoxProcessing.Location = New System.Drawing.Point(123, 291)
        Me.ComboBoxProcessing.Name = "ComboBoxProcessing"
        Me.ComboBoxProcessing.Size = New System.Drawing.Size(274, 22)
        Me.ComboBoxProcessing.TabIndex = 9
        '
        'ComboBoxLocation
        '
        Me.ComboBoxLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ComboBoxLocation.FormattingEnabled = true
        Me.ComboBoxLocation.Location = New System.Drawing.Point(123, 319)
        Me.ComboBoxLocation.Name = "ComboBoxLocation"
        Me.ComboBoxLocation.Size = New System.Drawing.Size(274, 22)
        Me.ComboBoxLocation.TabIndex = 10
        '
        'LabelGuideScope
        '
        Me.LabelGuideScope.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.LabelGuideScope.AutoSize = true
        Me.LabelGuideScope.Location = New System.Drawing.Point(24, 128)
        Me.LabelGuideScope.Name = "LabelGuideScope"
        Me.LabelGuideScope.Size = New System.Drawing.Size(94, 14)
        Me.LabelGuideScope.TabIndex = 11
        Me.LabelGuideScope.Text = "Guide Scope: "
        '
        'LabelCamera
        '
        Me.LabelCamera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.LabelCamera.AutoSize = true
        Me.LabelCamera.Location = New System.Drawing.Point(53, 210)
        Me.LabelCamera.Name = "LabelCamera"
        Me.LabelCamera.Size = New System.Drawing.Size(65, 14)
        Me.LabelCamera.TabIndex = 12
        Me.LabelCamera.Text = "Camera: "
        '
        'LabelLocation
        '
        Me.LabelLocation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.LabelLocation.AutoSize = true
        Me.LabelLocation.Location = New System.Drawing.Point(48, 322)
        Me.LabelLocation.Name = "LabelLocation"
        Me.LabelLocation.Size = New System.Drawing.Size(69, 14)
        Me.LabelLocation.TabIndex = 13
        Me.LabelLocation.Text = "Location: "
        '
        'LabelExposure
        '
        Me.LabelExposure.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.LabelExposure.AutoSize = true
        Me.LabelExposure.Location = New System.Drawing.Point(42, 266)
        Me.LabelExposure.Name = "LabelExposure"
        Me.LabelExposure.Size = New System.Drawing.Size(75, 14)
        Me.LabelExposure.TabIndex = 14
        Me.LabelExposure.Text = "Exposure: "
        '
        'LabelLens
        '
        Me.LabelLens.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.LabelLens.AutoSize = true
        Me.LabelLens.Location = New System.Drawing.Point(72, 182)
        Me.LabelLens.Name = "LabelLens"
        Me.LabelLens.Size = New System.Drawing.Size(46, 14)
        Me.LabelLens.TabIndex = 15
        Me.LabelLens.Text = "Lens: "
        '
        'LabelProcessing
        '
        Me.LabelProcessing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.LabelProcessing.AutoSize = true
        Me.LabelProcessing.Location = New System.Drawing.Point(33, 294)
        Me.LabelProcessing.Name = "LabelProcessing"
        Me.LabelProcessing.Size = New System.Drawing.Size(84, 14)
        Me.LabelProcessing.TabIndex = 16
        Me.LabelProcessing.Text = "Processing: "
        '
        'LabelMount
        '
        Me.LabelMount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.LabelMount.AutoSize = true
        Me.LabelMount.Location = New System.Drawing.Point(63, 155)
        Me.LabelMount.Name = "LabelMount"
        Me.LabelMount.Size = New System.Drawing.Size(55, 14)
        Me.LabelMount.TabIndex = 17
        Me.LabelMount.Text = "Mount: "
        '
        'ButtonSet
        '
        Me.ButtonSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.ButtonSet.Location = New System.Drawing.Point(12, 404)
        Me.ButtonSet.Name = "ButtonSet"
        Me.ButtonSet.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSet.TabIndex = 18
        Me.ButtonSet.Text = "Set"
        Me.ButtonSet.UseVisualStyleBackColor = true
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.Location = New System.Drawing.Point(322, 404)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClose.TabIndex = 19
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = true
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Location = New System.Drawing.Point(93, 404)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSave.TabIndex = 20
        Me.ButtonSave.Text = "Save"
        Me.ButtonSave.UseVisualStyleBackColor = true
        '
        'CheckBoxTelescope
        '
        Me.CheckBoxTelescope.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CheckBoxTelescope.AutoSize = true
        Me.CheckBoxTelescope.Checked = true
        Me.CheckBoxTelescope.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxTelescope.Location = New System.Drawing.Point(7, 100)
        Me.CheckBoxTelescope.Name = "CheckBoxTelescope"
        Me.CheckBoxTelescope.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxTelescope.TabIndex = 21
        Me.CheckBoxTelescope.UseVisualStyleBackColor = true
        '
        'CheckBoxGuideScope
        '
        Me.CheckBoxGuideScope.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CheckBoxGuideScope.AutoSize = true
        Me.CheckBoxGuideScope.Checked = true
        Me.CheckBoxGuideScope.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxGuideScope.Location = New System.Drawing.Point(7, 128)
        Me.CheckBoxGuideScope.Name = "CheckBoxGuideScope"
        Me.CheckBoxGuideScope.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxGuideScope.TabIndex = 22
        Me.CheckBoxGuideScope.UseVisualStyleBackColor = true
        '
        'CheckBoxMount
        '
        Me.CheckBoxMount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMount.AutoSize = true
        Me.CheckBoxMount.Checked = true
        Me.CheckBoxMount.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxMount.Location = New System.Drawing.Point(7, 155)
        Me.CheckBoxMount.Name = "CheckBoxMount"
        Me.CheckBoxMount.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMount.TabIndex = 23
        Me.CheckBoxMount.UseVisualStyleBackColor = true
        '
        'CheckBoxLens
        '
        Me.CheckBoxLens.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CheckBoxLens.AutoSize = true
        Me.CheckBoxLens.Checked = true
        Me.CheckBoxLens.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxLens.Location = New System.Drawing.Point(7, 183)
        Me.CheckBoxLens.Name = "CheckBoxLens"
        Me.CheckBoxLens.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxLens.TabIndex = 24
        Me.CheckBoxLens.UseVisualStyleBackColor = true
        '
        'CheckBoxCamera
        '
        Me.CheckBoxCamera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CheckBoxCamera.AutoSize = true
        Me.CheckBoxCamera.Checked = true
        Me.CheckBoxCamera.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxCamera.Location = New System.Drawing.Point(7, 211)
        Me.CheckBoxCamera.Name = "CheckBoxCamera"
        Me.CheckBoxCamera.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxCamera.TabIndex = 25
        Me.CheckBoxCamera.UseVisualStyleBackColor = true
        '
        'CheckBoxExposure
        '
        Me.CheckBoxExposure.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CheckBoxExposure.AutoSize = true
        Me.CheckBoxExposure.Checked = true
        Me.CheckBoxExposure.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxExposure.Location = New System.Drawing.Point(7, 266)
        Me.CheckBoxExposure.Name = "CheckBoxExposure"
        Me.CheckBoxExposure.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxExposure.TabIndex = 26
        Me.CheckBoxExposure.UseVisualStyleBackColor = true
        '
        'CheckBoxProcessing
        '
        Me.CheckBoxProcessing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CheckBoxProcessing.AutoSize = true
        Me.CheckBoxProcessing.Checked = true
        Me.CheckBoxProcessing.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxProcessing.Location = New System.Drawing.Point(7, 295)
        Me.CheckBoxProcessing.Name = "CheckBoxProcessing"
        Me.CheckBoxProcessing.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxProcessing.TabIndex = 27
        Me.CheckBoxProcessing.UseVisualStyleBackColor = true
        '
        'CheckBoxLocation
        '
        Me.CheckBoxLocation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CheckBoxLocation.AutoSize = true
        Me.CheckBoxLocation.Checked = true
        Me.CheckBoxLocation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxLocation.Location = New System.Drawing.Point(7, 323)
        Me.CheckBoxLocation.Name = "CheckBoxLocation"
        Me.CheckBoxLocation.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxLocation.TabIndex = 28
        Me.CheckBoxLocation.UseVisualStyleBackColor = true
        '
        'ButtonEdit
        '
        Me.ButtonEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.ButtonEdit.Location = New System.Drawing.Point(202, 404)
        Me.ButtonEdit.Name = "ButtonEdit"
        Me.ButtonEdit.Size = New System.Drawing.Size(75, 23)
        Me.ButtonEdit.TabIndex = 29
        Me.ButtonEdit.Text = "Edit"
        Me.ToolTip1.SetToolTip(Me.ButtonEdit, "Edit Exif_ImgX note formats file with Notepad")
        Me.ButtonEdit.UseVisualStyleBackColor = true
        '
        'ButtonFill
        '
        Me.ButtonFill.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.ButtonFill.Location = New System.Drawing.Point(202, 375)
        Me.ButtonFill.Name = "ButtonFill"
        Me.ButtonFill.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFill.TabIndex = 35
        Me.ButtonFill.Text = "Fill"
        Me.ToolTip1.SetToolTip(Me.ButtonFill, "Fill form with current note values")
        Me.ButtonFill.UseVisualStyleBackColor = true
        '
        'CheckBoxComment
        '
        Me.CheckBoxComment.AutoSize = true
        Me.CheckBoxComment.Checked = true
        Me.CheckBoxComment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxComment.Location = New System.Drawing.Point(6, 12)
        Me.CheckBoxComment.Name = "CheckBoxComment"
        Me.CheckBoxComment.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxComment.TabIndex = 30
        Me.CheckBoxComment.UseVisualStyleBackColor = true
        '
        'LabelComment
        '
        Me.LabelComment.AutoSize = true
        Me.LabelComment.Location = New System.Drawing.Point(35, 11)
        Me.LabelComment.Name = "LabelComment"
        Me.LabelComment.Size = New System.Drawing.Size(83, 14)
        Me.LabelComment.TabIndex = 31
        Me.LabelComment.Text = "Comments: "
        '
        'TextBoxComments
        '
        Me.TextBoxComments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TextBoxComments.Location = New System.Drawing.Point(124, 8)
        Me.TextBoxComments.Multiline = true
        Me.TextBoxComments.Name = "TextBoxComments"
        Me.TextBoxComments.Size = New System.Drawing.Size(273, 82)
        Me.TextBoxComments.TabIndex = 32
        '
        'ButtonPrev
        '
        Me.ButtonPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.ButtonPrev.Location = New System.Drawing.Point(12, 375)
        Me.ButtonPrev.Name = "ButtonPrev"
        Me.ButtonPrev.Size = New System.Drawing.Size(75, 23)
        Me.ButtonPrev.TabIndex = 33
        Me.ButtonPrev.Text = "Prev."
        Me.ButtonPrev.UseVisualStyleBackColor = true
        '
        'ButtonNext
        '
        Me.ButtonNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.ButtonNext.Location = New System.Drawing.Point(93, 375)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNext.TabIndex = 34
        Me.ButtonNext.Text = "Next"
        Me.ButtonNext.UseVisualStyleBackColor = true
        '
        'LabelClear
        '
        Me.LabelClear.AutoSize = true
        Me.LabelClear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelClear.Location = New System.Drawing.Point(66, 39)
        Me.LabelClear.Name = "LabelClear"
        Me.LabelClear.Size = New System.Drawing.Size(42, 16)
        Me.LabelClear.TabIndex = 36
        Me.LabelClear.Text = "Clear"
        '
        'ComboBoxDate
        '
        Me.ComboBoxDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ComboBoxDate.FormattingEnabled = true
        Me.ComboBoxDate.Items.AddRange(New Object() {"Today", "Yesterday"})
        Me.ComboBoxDate.Location = New System.Drawing.Point(123, 347)
        Me.ComboBoxDate.Name = "ComboBoxDate"
        Me.ComboBoxDate.Size = New System.Drawing.Size(274, 22)
        Me.ComboBoxDate.TabIndex = 37
        '
        'LabelDate
        '
        Me.LabelDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.LabelDate.AutoSize = true
        Me.LabelDate.Location = New System.Drawing.Point(71, 350)
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.Size = New System.Drawing.Size(46, 14)
        Me.LabelDate.TabIndex = 38
        Me.LabelDate.Text = "Date: "
        '
        'CheckBoxDate
        '
        Me.CheckBoxDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CheckBoxDate.AutoSize = true
        Me.CheckBoxDate.Checked = true
        Me.CheckBoxDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDate.Location = New System.Drawing.Point(7, 351)
        Me.CheckBoxDate.Name = "CheckBoxDate"
        Me.CheckBoxDate.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxDate.TabIndex = 39
        Me.CheckBoxDate.UseVisualStyleBackColor = true
        '
        'CheckBoxFilter
        '
        Me.CheckBoxFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.CheckBoxFilter.AutoSize = true
        Me.CheckBoxFilter.Checked = true
        Me.CheckBoxFilter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxFilter.Location = New System.Drawing.Point(7, 239)
        Me.CheckBoxFilter.Name = "CheckBoxFilter"
        Me.CheckBoxFilter.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxFilter.TabIndex = 42
        Me.CheckBoxFilter.UseVisualStyleBackColor = true
        '
        'LabelFilter
        '
        Me.LabelFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.LabelFilter.AutoSize = true
        Me.LabelFilter.Location = New System.Drawing.Point(71, 238)
        Me.LabelFilter.Name = "LabelFilter"
        Me.LabelFilter.Size = New System.Drawing.Size(47, 14)
        Me.LabelFilter.TabIndex = 41
        Me.LabelFilter.Text = "Filter: "
        '
        'ComboBoxFilter
        '
        Me.ComboBoxFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ComboBoxFilter.FormattingEnabled = true
        Me.ComboBoxFilter.Location = New System.Drawing.Point(124, 235)
        Me.ComboBoxFilter.Name = "ComboBoxFilter"
        Me.ComboBoxFilter.Size = New System.Drawing.Size(274, 22)
        Me.ComboBoxFilter.TabIndex = 40
        '
        'FormExifImgXformat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8!, 14!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 434)
        Me.Controls.Add(Me.CheckBoxFilter)
        Me.Controls.Add(Me.LabelFilter)
        Me.Controls.Add(Me.ComboBoxFilter)
        Me.Controls.Add(Me.CheckBoxDate)
        Me.Controls.Add(Me.LabelDate)
        Me.Controls.Add(Me.ComboBoxDate)
        Me.Controls.Add(Me.LabelClear)
        Me.Controls.Add(Me.ButtonFill)
        Me.Controls.Add(Me.ButtonNext)
        Me.Controls.Add(Me.ButtonPrev)
        Me.Controls.Add(Me.TextBoxComments)
        Me.Controls.Add(Me.LabelComment)
        Me.Controls.Add(Me.CheckBoxComment)
        Me.Controls.Add(Me.ButtonEdit)
        Me.Controls.Add(Me.CheckBoxLocation)
        Me.Controls.Add(Me.CheckBoxProcessing)
        Me.Controls.Add(Me.CheckBoxExposure)
        Me.Controls.Add(Me.CheckBoxCamera)
        Me.Controls.Add(Me.CheckBoxLens)
        Me.Controls.Add(Me.CheckBoxMount)
        Me.Controls.Add(Me.CheckBoxGuideScope)
        Me.Controls.Add(Me.CheckBoxTelescope)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonSet)
        Me.Controls.Add(Me.LabelMount)
        Me.Controls.Add(Me.LabelProcessing)
        Me.Controls.Add(Me.LabelLens)
        Me.Controls.Add(Me.LabelExposure)
        Me.Controls.Add(Me.LabelLocation)
        Me.Controls.Add(Me.LabelCamera)
        Me.Controls.Add(Me.LabelGuideScope)
        Me.Controls.Add(Me.ComboBoxLocation)
        Me.Controls.Add(Me.ComboBoxProcessing)
        Me.Controls.Add(Me.ComboBoxExposure)
        Me.Controls.Add(Me.ComboBoxCamera)
        Me.Controls.Add(Me.ComboBoxLens)
        Me.Controls.Add(Me.ComboBoxMount)
        Me.Controls.Add(Me.ComboBoxGuideScope)
        Me.Controls.Add(Me.ComboBoxTelescope)
        Me.Controls.Add(Me.LabelTelescope)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "ExifImgXformatPos", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Location = My.MySettings.Default.ExifImgXformatPos
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "FormExifImgXformat"
        Me.Text = "Find Files - Exif_ImgX format notes"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents LabelTelescope As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTelescope As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxGuideScope As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxMount As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxLens As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCamera As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxExposure As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxProcessing As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxLocation As System.Windows.Forms.ComboBox
    Friend WithEvents LabelGuideScope As System.Windows.Forms.Label
    Friend WithEvents LabelCamera As System.Windows.Forms.Label
    Friend WithEvents LabelLocation As System.Windows.Forms.Label
    Friend WithEvents LabelExposure As System.Windows.Forms.Label
    Friend WithEvents LabelLens As System.Windows.Forms.Label
    Friend WithEvents LabelProcessing As System.Windows.Forms.Label
    Friend WithEvents LabelMount As System.Windows.Forms.Label
    Friend WithEvents ButtonSet As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents CheckBoxTelescope As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxGuideScope As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMount As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLens As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCamera As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxExposure As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxProcessing As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLocation As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonEdit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBoxComment As System.Windows.Forms.CheckBox
    Friend WithEvents LabelComment As System.Windows.Forms.Label
    Friend WithEvents TextBoxComments As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPrev As System.Windows.Forms.Button
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents ButtonFill As System.Windows.Forms.Button
    Friend WithEvents LabelClear As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDate As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDate As System.Windows.Forms.Label
    Friend WithEvents CheckBoxDate As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFilter As System.Windows.Forms.CheckBox
    Friend WithEvents LabelFilter As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFilter As System.Windows.Forms.ComboBox
End Class
