<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormNotesText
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
        Me.TextBoxNotes = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'TextBoxNotes
        '
        Me.TextBoxNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TextBoxNotes.BackColor = System.Drawing.Color.Black
        Me.TextBoxNotes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxNotes.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNotes.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.TextBoxNotes.Location = New System.Drawing.Point(6, 12)
        Me.TextBoxNotes.Name = "TextBoxNotes"
        Me.TextBoxNotes.ReadOnly = True
        Me.TextBoxNotes.Size = New System.Drawing.Size(249, 146)
        Me.TextBoxNotes.TabIndex = 0
        Me.TextBoxNotes.Text = ""
        '
        'FormNotesText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(260, 162)
        Me.Controls.Add(Me.TextBoxNotes)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", Global.FindFiles.My.MySettings.Default, "NotesTextPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Gainsboro
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = Global.FindFiles.My.MySettings.Default.NotesTextPos
        Me.MaximizeBox = False
        Me.Name = "FormNotesText"
        Me.Opacity = 0.8R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FormNotesText"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextBoxNotes As System.Windows.Forms.RichTextBox
End Class
