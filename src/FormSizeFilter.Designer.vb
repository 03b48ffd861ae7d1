<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSizeFilter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSizeFilter))
        Me.TextBoxMinSize = New System.Windows.Forms.MaskedTextBox
        Me.TextBoxMaxSize = New System.Windows.Forms.MaskedTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TextBoxMinSize
        '
        Me.TextBoxMinSize.Location = New System.Drawing.Point(12, 12)
        Me.TextBoxMinSize.Mask = "###########"
        Me.TextBoxMinSize.Name = "TextBoxMinSize"
        Me.TextBoxMinSize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TextBoxMinSize.Size = New System.Drawing.Size(106, 23)
        Me.TextBoxMinSize.TabIndex = 0
        Me.TextBoxMinSize.Text = "0"
        Me.TextBoxMinSize.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'TextBoxMaxSize
        '
        Me.TextBoxMaxSize.Location = New System.Drawing.Point(12, 41)
        Me.TextBoxMaxSize.Mask = "###########"
        Me.TextBoxMaxSize.Name = "TextBoxMaxSize"
        Me.TextBoxMaxSize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TextBoxMaxSize.Size = New System.Drawing.Size(106, 23)
        Me.TextBoxMaxSize.TabIndex = 1
        Me.TextBoxMaxSize.Text = "0"
        Me.TextBoxMaxSize.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(124, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Mininum file size"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(124, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Maximum file size"
        '
        'FormSizeFilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(276, 72)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxMaxSize)
        Me.Controls.Add(Me.TextBoxMinSize)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", Global.FindFiles.My.MySettings.Default, "SizePos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = Global.FindFiles.My.MySettings.Default.SizePos
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "FormSizeFilter"
        Me.Text = "Find Files - Size Filter"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxMinSize As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBoxMaxSize As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
