<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImageP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImageP))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LabelMode = New System.Windows.Forms.Label()
        Me.LabelAuto = New System.Windows.Forms.Label()
        Me.LabelOnTopActive = New System.Windows.Forms.Label()
        Me.LabelOntop = New System.Windows.Forms.Label()
        Me.LabelNormal = New System.Windows.Forms.Label()
        Me.LabelStretch = New System.Windows.Forms.Label()
        Me.LabelCenter = New System.Windows.Forms.Label()
        Me.LabelZoom = New System.Windows.Forms.Label()
        Me.LabelSize = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelHelp = New System.Windows.Forms.Label()
        Me.PictureBoxMouseWheel = New System.Windows.Forms.PictureBox()
        Me.PictureBoxExif_ImgX = New System.Windows.Forms.PictureBox()
        Me.CheckBoxShowNotes = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFull = New System.Windows.Forms.CheckBox()
        Me.ButtonKey = New System.Windows.Forms.Button()
        Me.LabelCopy = New System.Windows.Forms.Label()
        Me.LabelCopyTo = New System.Windows.Forms.Label()
        Me.LabelMove = New System.Windows.Forms.Label()
        Me.LabelMoveTo = New System.Windows.Forms.Label()
        Me.LabelData = New System.Windows.Forms.Label()
        Me.LabelDelete = New System.Windows.Forms.Label()
        Me.LabelRotate = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMouseWheel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxExif_ImgX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(4, 63)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(903, 266)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 3)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(485, 258)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(772, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(72, 37)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'LabelMode
        '
        Me.LabelMode.AutoSize = True
        Me.LabelMode.BackColor = System.Drawing.Color.Black
        Me.LabelMode.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMode.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelMode.Location = New System.Drawing.Point(6, 6)
        Me.LabelMode.Name = "LabelMode"
        Me.LabelMode.Size = New System.Drawing.Size(169, 13)
        Me.LabelMode.TabIndex = 2
        Me.LabelMode.Text = "Picture mode set to autosize"
        '
        'LabelAuto
        '
        Me.LabelAuto.AutoSize = True
        Me.LabelAuto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAuto.ForeColor = System.Drawing.Color.White
        Me.LabelAuto.Location = New System.Drawing.Point(98, 23)
        Me.LabelAuto.Name = "LabelAuto"
        Me.LabelAuto.Size = New System.Drawing.Size(33, 13)
        Me.LabelAuto.TabIndex = 17
        Me.LabelAuto.Text = "Auto"
        Me.ToolTip1.SetToolTip(Me.LabelAuto, "Full size image with scroll bars")
        '
        'LabelOnTopActive
        '
        Me.LabelOnTopActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelOnTopActive.AutoSize = True
        Me.LabelOnTopActive.BackColor = System.Drawing.Color.Black
        Me.LabelOnTopActive.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOnTopActive.ForeColor = System.Drawing.Color.Lime
        Me.LabelOnTopActive.Location = New System.Drawing.Point(850, 2)
        Me.LabelOnTopActive.Name = "LabelOnTopActive"
        Me.LabelOnTopActive.Size = New System.Drawing.Size(48, 13)
        Me.LabelOnTopActive.TabIndex = 16
        Me.LabelOnTopActive.Text = "On Top"
        '
        'LabelOntop
        '
        Me.LabelOntop.AutoSize = True
        Me.LabelOntop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOntop.ForeColor = System.Drawing.Color.LimeGreen
        Me.LabelOntop.Location = New System.Drawing.Point(8, 23)
        Me.LabelOntop.Name = "LabelOntop"
        Me.LabelOntop.Size = New System.Drawing.Size(28, 13)
        Me.LabelOntop.TabIndex = 15
        Me.LabelOntop.Text = "Top"
        Me.ToolTip1.SetToolTip(Me.LabelOntop, "Toggle window on top")
        '
        'LabelNormal
        '
        Me.LabelNormal.AutoSize = True
        Me.LabelNormal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNormal.ForeColor = System.Drawing.Color.White
        Me.LabelNormal.Location = New System.Drawing.Point(189, 23)
        Me.LabelNormal.Name = "LabelNormal"
        Me.LabelNormal.Size = New System.Drawing.Size(48, 13)
        Me.LabelNormal.TabIndex = 14
        Me.LabelNormal.Text = "Normal"
        Me.ToolTip1.SetToolTip(Me.LabelNormal, "Full size image cropped")
        '
        'LabelStretch
        '
        Me.LabelStretch.AutoSize = True
        Me.LabelStretch.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStretch.ForeColor = System.Drawing.Color.White
        Me.LabelStretch.Location = New System.Drawing.Point(243, 23)
        Me.LabelStretch.Name = "LabelStretch"
        Me.LabelStretch.Size = New System.Drawing.Size(48, 13)
        Me.LabelStretch.TabIndex = 13
        Me.LabelStretch.Text = "Stretch"
        Me.ToolTip1.SetToolTip(Me.LabelStretch, "Stretch  image to fit form")
        '
        'LabelCenter
        '
        Me.LabelCenter.AutoSize = True
        Me.LabelCenter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCenter.ForeColor = System.Drawing.Color.White
        Me.LabelCenter.Location = New System.Drawing.Point(137, 23)
        Me.LabelCenter.Name = "LabelCenter"
        Me.LabelCenter.Size = New System.Drawing.Size(46, 13)
        Me.LabelCenter.TabIndex = 12
        Me.LabelCenter.Text = "Center"
        Me.ToolTip1.SetToolTip(Me.LabelCenter, "Full size image centered")
        '
        'LabelZoom
        '
        Me.LabelZoom.AutoSize = True
        Me.LabelZoom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZoom.ForeColor = System.Drawing.Color.White
        Me.LabelZoom.Location = New System.Drawing.Point(52, 23)
        Me.LabelZoom.Name = "LabelZoom"
        Me.LabelZoom.Size = New System.Drawing.Size(40, 13)
        Me.LabelZoom.TabIndex = 11
        Me.LabelZoom.Text = "Zoom"
        Me.ToolTip1.SetToolTip(Me.LabelZoom, "Fit image to form keeping aspect ratio")
        '
        'LabelSize
        '
        Me.LabelSize.AutoSize = True
        Me.LabelSize.BackColor = System.Drawing.Color.Black
        Me.LabelSize.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSize.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelSize.Location = New System.Drawing.Point(189, 7)
        Me.LabelSize.Name = "LabelSize"
        Me.LabelSize.Size = New System.Drawing.Size(78, 13)
        Me.LabelSize.TabIndex = 20
        Me.LabelSize.Text = "0000 x 0000"
        '
        'LabelHelp
        '
        Me.LabelHelp.AutoSize = True
        Me.LabelHelp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHelp.ForeColor = System.Drawing.Color.White
        Me.LabelHelp.Location = New System.Drawing.Point(297, 23)
        Me.LabelHelp.Name = "LabelHelp"
        Me.LabelHelp.Size = New System.Drawing.Size(13, 13)
        Me.LabelHelp.TabIndex = 21
        Me.LabelHelp.Text = "?"
        Me.ToolTip1.SetToolTip(Me.LabelHelp, "Help")
        '
        'PictureBoxMouseWheel
        '
        Me.PictureBoxMouseWheel.Image = CType(resources.GetObject("PictureBoxMouseWheel.Image"), System.Drawing.Image)
        Me.PictureBoxMouseWheel.Location = New System.Drawing.Point(341, 12)
        Me.PictureBoxMouseWheel.Name = "PictureBoxMouseWheel"
        Me.PictureBoxMouseWheel.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxMouseWheel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxMouseWheel.TabIndex = 22
        Me.PictureBoxMouseWheel.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxMouseWheel, "Use mouse wheel to scale image")
        Me.PictureBoxMouseWheel.Visible = False
        '
        'PictureBoxExif_ImgX
        '
        Me.PictureBoxExif_ImgX.Image = CType(resources.GetObject("PictureBoxExif_ImgX.Image"), System.Drawing.Image)
        Me.PictureBoxExif_ImgX.Location = New System.Drawing.Point(363, 12)
        Me.PictureBoxExif_ImgX.Name = "PictureBoxExif_ImgX"
        Me.PictureBoxExif_ImgX.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxExif_ImgX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxExif_ImgX.TabIndex = 23
        Me.PictureBoxExif_ImgX.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxExif_ImgX, "Click to display Exif_ImgX notes window")
        Me.PictureBoxExif_ImgX.Visible = False
        '
        'CheckBoxShowNotes
        '
        Me.CheckBoxShowNotes.AutoSize = True
        Me.CheckBoxShowNotes.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.CheckBoxShowNotes.Location = New System.Drawing.Point(385, 12)
        Me.CheckBoxShowNotes.Name = "CheckBoxShowNotes"
        Me.CheckBoxShowNotes.Size = New System.Drawing.Size(63, 18)
        Me.CheckBoxShowNotes.TabIndex = 24
        Me.CheckBoxShowNotes.Text = "Notes"
        Me.ToolTip1.SetToolTip(Me.CheckBoxShowNotes, "Show notes on pictures")
        Me.CheckBoxShowNotes.UseVisualStyleBackColor = False
        '
        'CheckBoxFull
        '
        Me.CheckBoxFull.AutoSize = True
        Me.CheckBoxFull.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.CheckBoxFull.Location = New System.Drawing.Point(454, 12)
        Me.CheckBoxFull.Name = "CheckBoxFull"
        Me.CheckBoxFull.Size = New System.Drawing.Size(47, 18)
        Me.CheckBoxFull.TabIndex = 25
        Me.CheckBoxFull.Text = "Full"
        Me.ToolTip1.SetToolTip(Me.CheckBoxFull, "Show images as full screen")
        Me.CheckBoxFull.UseVisualStyleBackColor = False
        '
        'ButtonKey
        '
        Me.ButtonKey.FlatAppearance.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonKey.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonKey.Font = New System.Drawing.Font("Symbol", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonKey.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ButtonKey.Location = New System.Drawing.Point(316, 9)
        Me.ButtonKey.Name = "ButtonKey"
        Me.ButtonKey.Size = New System.Drawing.Size(20, 23)
        Me.ButtonKey.TabIndex = 26
        Me.ButtonKey.Text = "«"
        Me.ToolTip1.SetToolTip(Me.ButtonKey, "Press to start using arrow keys for images")
        Me.ButtonKey.UseVisualStyleBackColor = True
        '
        'LabelCopy
        '
        Me.LabelCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCopy.AutoSize = True
        Me.LabelCopy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopy.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelCopy.Location = New System.Drawing.Point(851, 22)
        Me.LabelCopy.Name = "LabelCopy"
        Me.LabelCopy.Size = New System.Drawing.Size(47, 13)
        Me.LabelCopy.TabIndex = 27
        Me.LabelCopy.Text = "Copied"
        Me.LabelCopy.Visible = False
        '
        'LabelCopyTo
        '
        Me.LabelCopyTo.AutoSize = True
        Me.LabelCopyTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCopyTo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopyTo.ForeColor = System.Drawing.Color.White
        Me.LabelCopyTo.Location = New System.Drawing.Point(516, 14)
        Me.LabelCopyTo.Name = "LabelCopyTo"
        Me.LabelCopyTo.Size = New System.Drawing.Size(39, 15)
        Me.LabelCopyTo.TabIndex = 28
        Me.LabelCopyTo.Text = "Copy"
        '
        'LabelMove
        '
        Me.LabelMove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMove.AutoSize = True
        Me.LabelMove.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMove.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelMove.Location = New System.Drawing.Point(801, 22)
        Me.LabelMove.Name = "LabelMove"
        Me.LabelMove.Size = New System.Drawing.Size(44, 13)
        Me.LabelMove.TabIndex = 29
        Me.LabelMove.Text = "Moved"
        Me.LabelMove.Visible = False
        '
        'LabelMoveTo
        '
        Me.LabelMoveTo.AutoSize = True
        Me.LabelMoveTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMoveTo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMoveTo.ForeColor = System.Drawing.Color.White
        Me.LabelMoveTo.Location = New System.Drawing.Point(573, 14)
        Me.LabelMoveTo.Name = "LabelMoveTo"
        Me.LabelMoveTo.Size = New System.Drawing.Size(39, 15)
        Me.LabelMoveTo.TabIndex = 30
        Me.LabelMoveTo.Text = "Move"
        '
        'LabelData
        '
        Me.LabelData.AutoSize = True
        Me.LabelData.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelData.Location = New System.Drawing.Point(6, 42)
        Me.LabelData.Name = "LabelData"
        Me.LabelData.Size = New System.Drawing.Size(75, 13)
        Me.LabelData.TabIndex = 31
        Me.LabelData.Text = "Image Data"
        '
        'LabelDelete
        '
        Me.LabelDelete.AutoSize = True
        Me.LabelDelete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDelete.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDelete.ForeColor = System.Drawing.Color.White
        Me.LabelDelete.Location = New System.Drawing.Point(631, 15)
        Me.LabelDelete.Name = "LabelDelete"
        Me.LabelDelete.Size = New System.Drawing.Size(46, 15)
        Me.LabelDelete.TabIndex = 32
        Me.LabelDelete.Text = "Delete"
        '
        'LabelRotate
        '
        Me.LabelRotate.AutoSize = True
        Me.LabelRotate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRotate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRotate.ForeColor = System.Drawing.Color.White
        Me.LabelRotate.Location = New System.Drawing.Point(694, 15)
        Me.LabelRotate.Name = "LabelRotate"
        Me.LabelRotate.Size = New System.Drawing.Size(46, 15)
        Me.LabelRotate.TabIndex = 33
        Me.LabelRotate.Text = "Rotate"
        '
        'FormImageP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(910, 332)
        Me.Controls.Add(Me.LabelRotate)
        Me.Controls.Add(Me.LabelDelete)
        Me.Controls.Add(Me.LabelData)
        Me.Controls.Add(Me.LabelMoveTo)
        Me.Controls.Add(Me.LabelMove)
        Me.Controls.Add(Me.LabelCopyTo)
        Me.Controls.Add(Me.LabelCopy)
        Me.Controls.Add(Me.ButtonKey)
        Me.Controls.Add(Me.CheckBoxFull)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.CheckBoxShowNotes)
        Me.Controls.Add(Me.PictureBoxExif_ImgX)
        Me.Controls.Add(Me.PictureBoxMouseWheel)
        Me.Controls.Add(Me.LabelHelp)
        Me.Controls.Add(Me.LabelSize)
        Me.Controls.Add(Me.LabelAuto)
        Me.Controls.Add(Me.LabelOnTopActive)
        Me.Controls.Add(Me.LabelOntop)
        Me.Controls.Add(Me.LabelNormal)
        Me.Controls.Add(Me.LabelStretch)
        Me.Controls.Add(Me.LabelCenter)
        Me.Controls.Add(Me.LabelZoom)
        Me.Controls.Add(Me.LabelMode)
        Me.Controls.Add(Me.Panel1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "ImageFormPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.ImageFormPos
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "FormImageP"
        Me.Text = "Find Files - Image"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMouseWheel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxExif_ImgX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelMode As System.Windows.Forms.Label
    Friend WithEvents LabelAuto As System.Windows.Forms.Label
    Friend WithEvents LabelOnTopActive As System.Windows.Forms.Label
    Friend WithEvents LabelOntop As System.Windows.Forms.Label
    Friend WithEvents LabelNormal As System.Windows.Forms.Label
    Friend WithEvents LabelStretch As System.Windows.Forms.Label
    Friend WithEvents LabelCenter As System.Windows.Forms.Label
    Friend WithEvents LabelZoom As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelSize As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelHelp As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMouseWheel As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxExif_ImgX As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxShowNotes As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFull As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonKey As System.Windows.Forms.Button
    Friend WithEvents LabelCopy As System.Windows.Forms.Label
    Friend WithEvents LabelCopyTo As System.Windows.Forms.Label
    Friend WithEvents LabelMove As System.Windows.Forms.Label
    Friend WithEvents LabelMoveTo As System.Windows.Forms.Label
    Friend WithEvents LabelData As System.Windows.Forms.Label
    Friend WithEvents LabelDelete As System.Windows.Forms.Label
    Friend WithEvents LabelRotate As System.Windows.Forms.Label
End Class
