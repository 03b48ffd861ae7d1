<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormExifImgX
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormExifImgX))
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.LabelOnTopActive = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelFile = New System.Windows.Forms.Label
        Me.ButtonClear = New System.Windows.Forms.Button
        Me.ButtonUpdate = New System.Windows.Forms.Button
        Me.ButtonFormat = New System.Windows.Forms.Button
        Me.ButtonPaste = New System.Windows.Forms.Button
        Me.ButtonCopy = New System.Windows.Forms.Button
        Me.ButtonPrev = New System.Windows.Forms.Button
        Me.ButtonNext = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.Color.Black
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox1.Location = New System.Drawing.Point(1, 60)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(444, 222)
        Me.TextBox1.TabIndex = 0
        '
        'LabelOnTopActive
        '
        Me.LabelOnTopActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelOnTopActive.AutoSize = True
        Me.LabelOnTopActive.BackColor = System.Drawing.Color.Black
        Me.LabelOnTopActive.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOnTopActive.ForeColor = System.Drawing.Color.Lime
        Me.LabelOnTopActive.Location = New System.Drawing.Point(387, 7)
        Me.LabelOnTopActive.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelOnTopActive.Name = "LabelOnTopActive"
        Me.LabelOnTopActive.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.LabelOnTopActive.Size = New System.Drawing.Size(54, 18)
        Me.LabelOnTopActive.TabIndex = 17
        Me.LabelOnTopActive.Text = "On Top"
        '
        'LabelFile
        '
        Me.LabelFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelFile.AutoSize = True
        Me.LabelFile.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelFile.Location = New System.Drawing.Point(6, 286)
        Me.LabelFile.Name = "LabelFile"
        Me.LabelFile.Size = New System.Drawing.Size(92, 13)
        Me.LabelFile.TabIndex = 19
        Me.LabelFile.Text = "Notes filename"
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(5, 4)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(54, 23)
        Me.ButtonClear.TabIndex = 21
        Me.ButtonClear.Text = "Clear"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Location = New System.Drawing.Point(141, 4)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(56, 23)
        Me.ButtonUpdate.TabIndex = 22
        Me.ButtonUpdate.Text = "Update"
        Me.ButtonUpdate.UseVisualStyleBackColor = True
        '
        'ButtonFormat
        '
        Me.ButtonFormat.Location = New System.Drawing.Point(65, 4)
        Me.ButtonFormat.Name = "ButtonFormat"
        Me.ButtonFormat.Size = New System.Drawing.Size(56, 23)
        Me.ButtonFormat.TabIndex = 23
        Me.ButtonFormat.Text = "Format"
        Me.ButtonFormat.UseVisualStyleBackColor = True
        '
        'ButtonPaste
        '
        Me.ButtonPaste.Enabled = False
        Me.ButtonPaste.Location = New System.Drawing.Point(281, 4)
        Me.ButtonPaste.Name = "ButtonPaste"
        Me.ButtonPaste.Size = New System.Drawing.Size(54, 23)
        Me.ButtonPaste.TabIndex = 24
        Me.ButtonPaste.Text = "Paste"
        Me.ButtonPaste.UseVisualStyleBackColor = True
        '
        'ButtonCopy
        '
        Me.ButtonCopy.Location = New System.Drawing.Point(221, 4)
        Me.ButtonCopy.Name = "ButtonCopy"
        Me.ButtonCopy.Size = New System.Drawing.Size(54, 23)
        Me.ButtonCopy.TabIndex = 25
        Me.ButtonCopy.Text = "Copy"
        Me.ButtonCopy.UseVisualStyleBackColor = True
        '
        'ButtonPrev
        '
        Me.ButtonPrev.Location = New System.Drawing.Point(5, 31)
        Me.ButtonPrev.Name = "ButtonPrev"
        Me.ButtonPrev.Size = New System.Drawing.Size(54, 23)
        Me.ButtonPrev.TabIndex = 26
        Me.ButtonPrev.Text = "Prev"
        Me.ButtonPrev.UseVisualStyleBackColor = True
        '
        'ButtonNext
        '
        Me.ButtonNext.Location = New System.Drawing.Point(65, 31)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(54, 23)
        Me.ButtonNext.TabIndex = 27
        Me.ButtonNext.Text = "Next"
        Me.ButtonNext.UseVisualStyleBackColor = True
        '
        'FormExifImgX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(447, 303)
        Me.Controls.Add(Me.ButtonNext)
        Me.Controls.Add(Me.ButtonPrev)
        Me.Controls.Add(Me.ButtonCopy)
        Me.Controls.Add(Me.ButtonPaste)
        Me.Controls.Add(Me.ButtonFormat)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.LabelFile)
        Me.Controls.Add(Me.LabelOnTopActive)
        Me.Controls.Add(Me.TextBox1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "ExifImgXformPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.ExifImgXformPos
        Me.Name = "FormExifImgX"
        Me.Text = "Find Files - Exif_ImgX notes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelOnTopActive As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelFile As System.Windows.Forms.Label
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    Friend WithEvents ButtonFormat As System.Windows.Forms.Button
    Friend WithEvents ButtonPaste As System.Windows.Forms.Button
    Friend WithEvents ButtonCopy As System.Windows.Forms.Button
    Friend WithEvents ButtonPrev As System.Windows.Forms.Button
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
End Class
