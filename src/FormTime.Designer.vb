<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTime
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTime))
        Me.NumSecs = New System.Windows.Forms.NumericUpDown()
        Me.NumExp = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxHMS = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelOnTopActive = New System.Windows.Forms.Label()
        Me.TextBoxHMS2 = New System.Windows.Forms.TextBox()
        Me.NumExp2 = New System.Windows.Forms.NumericUpDown()
        Me.NumSecs2 = New System.Windows.Forms.NumericUpDown()
        CType(Me.NumSecs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumExp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSecs2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NumSecs
        '
        Me.NumSecs.BackColor = System.Drawing.Color.Black
        Me.NumSecs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumSecs.ForeColor = System.Drawing.Color.Lime
        Me.NumSecs.Location = New System.Drawing.Point(4, 4)
        Me.NumSecs.Margin = New System.Windows.Forms.Padding(4)
        Me.NumSecs.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumSecs.Name = "NumSecs"
        Me.NumSecs.Size = New System.Drawing.Size(73, 23)
        Me.NumSecs.TabIndex = 0
        '
        'NumExp
        '
        Me.NumExp.BackColor = System.Drawing.Color.Black
        Me.NumExp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumExp.ForeColor = System.Drawing.Color.Lime
        Me.NumExp.Location = New System.Drawing.Point(85, 4)
        Me.NumExp.Margin = New System.Windows.Forms.Padding(4)
        Me.NumExp.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumExp.Name = "NumExp"
        Me.NumExp.Size = New System.Drawing.Size(73, 23)
        Me.NumExp.TabIndex = 1
        '
        'TextBoxHMS
        '
        Me.TextBoxHMS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxHMS.BackColor = System.Drawing.Color.Black
        Me.TextBoxHMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxHMS.ForeColor = System.Drawing.Color.Lime
        Me.TextBoxHMS.Location = New System.Drawing.Point(165, 4)
        Me.TextBoxHMS.Name = "TextBoxHMS"
        Me.TextBoxHMS.Size = New System.Drawing.Size(269, 23)
        Me.TextBoxHMS.TabIndex = 3
        Me.TextBoxHMS.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Lime
        Me.Label1.Location = New System.Drawing.Point(10, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "seconds"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Lime
        Me.Label2.Location = New System.Drawing.Point(86, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "exposures"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Lime
        Me.Label3.Location = New System.Drawing.Point(216, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "conversion"
        '
        'LabelOnTopActive
        '
        Me.LabelOnTopActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelOnTopActive.AutoSize = True
        Me.LabelOnTopActive.BackColor = System.Drawing.Color.Black
        Me.LabelOnTopActive.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOnTopActive.ForeColor = System.Drawing.Color.Lime
        Me.LabelOnTopActive.Location = New System.Drawing.Point(380, 59)
        Me.LabelOnTopActive.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelOnTopActive.Name = "LabelOnTopActive"
        Me.LabelOnTopActive.Padding = New System.Windows.Forms.Padding(3, 2, 3, 3)
        Me.LabelOnTopActive.Size = New System.Drawing.Size(54, 18)
        Me.LabelOnTopActive.TabIndex = 18
        Me.LabelOnTopActive.Text = "On Top"
        Me.LabelOnTopActive.Visible = False
        '
        'TextBoxHMS2
        '
        Me.TextBoxHMS2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxHMS2.BackColor = System.Drawing.Color.Black
        Me.TextBoxHMS2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxHMS2.ForeColor = System.Drawing.Color.Lime
        Me.TextBoxHMS2.Location = New System.Drawing.Point(165, 32)
        Me.TextBoxHMS2.Name = "TextBoxHMS2"
        Me.TextBoxHMS2.Size = New System.Drawing.Size(269, 23)
        Me.TextBoxHMS2.TabIndex = 21
        Me.TextBoxHMS2.TabStop = False
        '
        'NumExp2
        '
        Me.NumExp2.BackColor = System.Drawing.Color.Black
        Me.NumExp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumExp2.ForeColor = System.Drawing.Color.Lime
        Me.NumExp2.Location = New System.Drawing.Point(85, 32)
        Me.NumExp2.Margin = New System.Windows.Forms.Padding(4)
        Me.NumExp2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumExp2.Name = "NumExp2"
        Me.NumExp2.Size = New System.Drawing.Size(73, 23)
        Me.NumExp2.TabIndex = 20
        '
        'NumSecs2
        '
        Me.NumSecs2.BackColor = System.Drawing.Color.Black
        Me.NumSecs2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumSecs2.ForeColor = System.Drawing.Color.Lime
        Me.NumSecs2.Location = New System.Drawing.Point(4, 32)
        Me.NumSecs2.Margin = New System.Windows.Forms.Padding(4)
        Me.NumSecs2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumSecs2.Name = "NumSecs2"
        Me.NumSecs2.Size = New System.Drawing.Size(73, 23)
        Me.NumSecs2.TabIndex = 19
        '
        'FormTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(438, 78)
        Me.Controls.Add(Me.TextBoxHMS2)
        Me.Controls.Add(Me.NumExp2)
        Me.Controls.Add(Me.NumSecs2)
        Me.Controls.Add(Me.LabelOnTopActive)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxHMS)
        Me.Controls.Add(Me.NumExp)
        Me.Controls.Add(Me.NumSecs)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "TimePos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.TimePos
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormTime"
        Me.Text = "Find Files - Time conversion"
        CType(Me.NumSecs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumExp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSecs2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NumSecs As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumExp As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxHMS As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelOnTopActive As System.Windows.Forms.Label
    Friend WithEvents TextBoxHMS2 As System.Windows.Forms.TextBox
    Friend WithEvents NumExp2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSecs2 As System.Windows.Forms.NumericUpDown
End Class
