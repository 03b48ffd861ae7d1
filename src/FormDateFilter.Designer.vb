<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDateFilter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDateFilter))
        Me.DateTimePickerBeg = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DateTimePickerEnd = New System.Windows.Forms.DateTimePicker
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonInUp = New System.Windows.Forms.Button
        Me.ButtonDown = New System.Windows.Forms.Button
        Me.ButtonBegNow = New System.Windows.Forms.Button
        Me.ButtonEndNow = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'DateTimePickerBeg
        '
        Me.DateTimePickerBeg.Location = New System.Drawing.Point(12, 29)
        Me.DateTimePickerBeg.Name = "DateTimePickerBeg"
        Me.DateTimePickerBeg.Size = New System.Drawing.Size(271, 23)
        Me.DateTimePickerBeg.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Beginning date of files"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(146, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Ending date of files"
        '
        'DateTimePickerEnd
        '
        Me.DateTimePickerEnd.Location = New System.Drawing.Point(12, 87)
        Me.DateTimePickerEnd.Name = "DateTimePickerEnd"
        Me.DateTimePickerEnd.Size = New System.Drawing.Size(271, 23)
        Me.DateTimePickerEnd.TabIndex = 3
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'ButtonInUp
        '
        Me.ButtonInUp.Font = New System.Drawing.Font("Wingdings", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonInUp.Location = New System.Drawing.Point(166, 58)
        Me.ButtonInUp.Name = "ButtonInUp"
        Me.ButtonInUp.Size = New System.Drawing.Size(25, 23)
        Me.ButtonInUp.TabIndex = 102
        Me.ButtonInUp.TabStop = False
        Me.ButtonInUp.Text = "é"
        Me.ToolTip1.SetToolTip(Me.ButtonInUp, "Set Beginning date to Ending date")
        Me.ButtonInUp.UseVisualStyleBackColor = True
        '
        'ButtonDown
        '
        Me.ButtonDown.Font = New System.Drawing.Font("Wingdings", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonDown.Location = New System.Drawing.Point(195, 58)
        Me.ButtonDown.Name = "ButtonDown"
        Me.ButtonDown.Size = New System.Drawing.Size(25, 23)
        Me.ButtonDown.TabIndex = 103
        Me.ButtonDown.TabStop = False
        Me.ButtonDown.Text = "ê"
        Me.ToolTip1.SetToolTip(Me.ButtonDown, "Set Ending date to Begining date")
        Me.ButtonDown.UseVisualStyleBackColor = True
        '
        'ButtonBegNow
        '
        Me.ButtonBegNow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBegNow.Location = New System.Drawing.Point(229, 3)
        Me.ButtonBegNow.Name = "ButtonBegNow"
        Me.ButtonBegNow.Size = New System.Drawing.Size(54, 22)
        Me.ButtonBegNow.TabIndex = 104
        Me.ButtonBegNow.Text = "Now"
        Me.ToolTip1.SetToolTip(Me.ButtonBegNow, "Set date to now")
        Me.ButtonBegNow.UseVisualStyleBackColor = True
        '
        'ButtonEndNow
        '
        Me.ButtonEndNow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEndNow.Location = New System.Drawing.Point(229, 62)
        Me.ButtonEndNow.Name = "ButtonEndNow"
        Me.ButtonEndNow.Size = New System.Drawing.Size(54, 22)
        Me.ButtonEndNow.TabIndex = 105
        Me.ButtonEndNow.Text = "Now"
        Me.ToolTip1.SetToolTip(Me.ButtonEndNow, "Set date to now")
        Me.ButtonEndNow.UseVisualStyleBackColor = True
        '
        'FormDateFilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(297, 124)
        Me.Controls.Add(Me.ButtonEndNow)
        Me.Controls.Add(Me.ButtonBegNow)
        Me.Controls.Add(Me.ButtonDown)
        Me.Controls.Add(Me.ButtonInUp)
        Me.Controls.Add(Me.DateTimePickerEnd)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DateTimePickerBeg)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "DateFilterPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.DateFilterPos
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormDateFilter"
        Me.Text = "Find Files - Date Filters"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateTimePickerBeg As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ButtonInUp As System.Windows.Forms.Button
    Friend WithEvents ButtonDown As System.Windows.Forms.Button
    Friend WithEvents ButtonBegNow As System.Windows.Forms.Button
    Friend WithEvents ButtonEndNow As System.Windows.Forms.Button
End Class
