Partial Class FormMain
	Inherits System.Windows.Forms.Form

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.TextBoxFiles = New System.Windows.Forms.TextBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FindFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RenameFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExploreFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetInputFoldersFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UncheckAllFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ViewImageWindowButton = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemViewExif_ImgXnotes = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveImageAsBMPFileButton = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ViewImageUsingExifImgXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewImageButton = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewFileUsingExternalProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewFileUsingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.CopyFolderNameToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyFullFilenameToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyFilenameOnlyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ShowErrorLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.CalcTimeSecondsToHhmmssToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LabelStatus = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonStop = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonInUp = New System.Windows.Forms.Button
        Me.ButtonInBack = New System.Windows.Forms.Button
        Me.ButtonInFwd = New System.Windows.Forms.Button
        Me.LabelFiles = New System.Windows.Forms.Label
        Me.CheckBoxFolderFilter = New System.Windows.Forms.CheckBox
        Me.CheckBoxFileFilter = New System.Windows.Forms.CheckBox
        Me.ListBoxErrors = New System.Windows.Forms.ListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBoxFilter = New System.Windows.Forms.ComboBox
        Me.CheckBoxImageScroll = New System.Windows.Forms.CheckBox
        Me.LabelFilesSize = New System.Windows.Forms.Label
        Me.ButtonCountChecked = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.CheckBoxNoteFilter = New System.Windows.Forms.CheckBox
        Me.ButtonExifImgXNotesClean = New System.Windows.Forms.Button
        Me.ButtonExifNotesBuild = New System.Windows.Forms.Button
        Me.WebJpgMaxHeight = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxAddDate = New System.Windows.Forms.CheckBox
        Me.ButtonTime = New System.Windows.Forms.Button
        Me.TextBoxWebJpg = New System.Windows.Forms.TextBox
        Me.CheckBoxAddDateEnd = New System.Windows.Forms.CheckBox
        Me.LabelVer = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.LabelExpTime = New System.Windows.Forms.Label
        Me.CheckBoxDateFilter = New System.Windows.Forms.CheckBox
        Me.TextBoxFileFilter = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.LabelProgP = New System.Windows.Forms.Label
        Me.FolderBrowserDialogCopy = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonInputFolder = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonHist = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonSelAll = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonSelMarked = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonFindFiles = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButtonFolder = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.CutSelectedFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.CopySelectedFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteSelectedFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteSelectedFileToCopyFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemExpInp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemExpSel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemExpCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemExpNotes = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemSetCopyFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripCopyFolder = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemSetNotesFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripNotesFolder = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripExifImgXMaint = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonSetCopy = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonCopyTo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonMoveFiles = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonAutoFind = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonImageTop = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonExif_ImgX = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonCalc = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTifToBmp = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonDateFilter = New System.Windows.Forms.ToolStripButton
        Me.FileSizeFilter = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MakeWebPage = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonHelp = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonShowErrors = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonExit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.TextBoxFolderFilter = New System.Windows.Forms.TextBox
        Me.CheckBoxDoSubfolders = New System.Windows.Forms.CheckBox
        Me.CheckBoxSizeFilter = New System.Windows.Forms.CheckBox
        Me.LabelDateBeg = New System.Windows.Forms.Label
        Me.LabelDateEnd = New System.Windows.Forms.Label
        Me.LabelSizeMin = New System.Windows.Forms.Label
        Me.LabelSizeMax = New System.Windows.Forms.Label
        Me.FolderBrowserDialogNotes = New System.Windows.Forms.FolderBrowserDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBoxNotesFilter = New System.Windows.Forms.TextBox
        Me.CheckBoxNotesMatch = New System.Windows.Forms.CheckBox
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.WebJpgMaxHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Locaton of files to rename, copy or delete"
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'TextBoxFiles
        '
        Me.TextBoxFiles.Location = New System.Drawing.Point(217, 44)
        Me.TextBoxFiles.Name = "TextBoxFiles"
        Me.TextBoxFiles.Size = New System.Drawing.Size(441, 23)
        Me.TextBoxFiles.TabIndex = 2
        Me.TextBoxFiles.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Location = New System.Drawing.Point(7, 184)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1009, 315)
        Me.DataGridView1.TabIndex = 100
        '
        'Column6
        '
        Me.Column6.HeaderText = "Num."
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 50
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 50
        '
        'Column2
        '
        Me.Column2.HeaderText = "Directory Name"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 350
        '
        'Column3
        '
        Me.Column3.HeaderText = "Filename"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 250
        '
        'Column4
        '
        Me.Column4.HeaderText = "Date"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.ToolTipText = "year-month-day time"
        Me.Column4.Width = 150
        '
        'Column5
        '
        Me.Column5.HeaderText = "Size"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 150
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindFilesToolStripMenuItem, Me.DeleteFileToolStripMenuItem, Me.RenameFileToolStripMenuItem, Me.ExploreFolderToolStripMenuItem, Me.SetInputFoldersFilterToolStripMenuItem, Me.UncheckAllFilesToolStripMenuItem, Me.ToolStripSeparator1, Me.ViewImageWindowButton, Me.ToolStripMenuItemViewExif_ImgXnotes, Me.SaveImageAsBMPFileButton, Me.ToolStripSeparator5, Me.ViewImageUsingExifImgXToolStripMenuItem, Me.ViewImageButton, Me.ViewFileUsingExternalProgramToolStripMenuItem, Me.ViewFileUsingToolStripMenuItem, Me.ToolStripSeparator10, Me.CopyFolderNameToClipboardToolStripMenuItem, Me.CopyFullFilenameToClipboardToolStripMenuItem, Me.CopyFilenameOnlyToClipboardToolStripMenuItem, Me.ToolStripSeparator8, Me.ShowErrorLogToolStripMenuItem, Me.ToolStripSeparator9, Me.CalcTimeSecondsToHhmmssToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(259, 430)
        '
        'FindFilesToolStripMenuItem
        '
        Me.FindFilesToolStripMenuItem.Name = "FindFilesToolStripMenuItem"
        Me.FindFilesToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.FindFilesToolStripMenuItem.Text = "Find files"
        '
        'DeleteFileToolStripMenuItem
        '
        Me.DeleteFileToolStripMenuItem.Name = "DeleteFileToolStripMenuItem"
        Me.DeleteFileToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.DeleteFileToolStripMenuItem.Text = "Delete File"
        '
        'RenameFileToolStripMenuItem
        '
        Me.RenameFileToolStripMenuItem.Name = "RenameFileToolStripMenuItem"
        Me.RenameFileToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.RenameFileToolStripMenuItem.Text = "Rename file"
        '
        'ExploreFolderToolStripMenuItem
        '
        Me.ExploreFolderToolStripMenuItem.Name = "ExploreFolderToolStripMenuItem"
        Me.ExploreFolderToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.ExploreFolderToolStripMenuItem.Text = "Explore selected folder"
        '
        'SetInputFoldersFilterToolStripMenuItem
        '
        Me.SetInputFoldersFilterToolStripMenuItem.Name = "SetInputFoldersFilterToolStripMenuItem"
        Me.SetInputFoldersFilterToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.SetInputFoldersFilterToolStripMenuItem.Text = "Set Input Folder to selected folder"
        '
        'UncheckAllFilesToolStripMenuItem
        '
        Me.UncheckAllFilesToolStripMenuItem.Name = "UncheckAllFilesToolStripMenuItem"
        Me.UncheckAllFilesToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.UncheckAllFilesToolStripMenuItem.Text = "Uncheck all files"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(255, 6)
        '
        'ViewImageWindowButton
        '
        Me.ViewImageWindowButton.Name = "ViewImageWindowButton"
        Me.ViewImageWindowButton.Size = New System.Drawing.Size(258, 22)
        Me.ViewImageWindowButton.Text = "View image"
        '
        'ToolStripMenuItemViewExif_ImgXnotes
        '
        Me.ToolStripMenuItemViewExif_ImgXnotes.Name = "ToolStripMenuItemViewExif_ImgXnotes"
        Me.ToolStripMenuItemViewExif_ImgXnotes.Size = New System.Drawing.Size(258, 22)
        Me.ToolStripMenuItemViewExif_ImgXnotes.Text = "View Exif_ImgX notes"
        '
        'SaveImageAsBMPFileButton
        '
        Me.SaveImageAsBMPFileButton.Name = "SaveImageAsBMPFileButton"
        Me.SaveImageAsBMPFileButton.Size = New System.Drawing.Size(258, 22)
        Me.SaveImageAsBMPFileButton.Text = "Save image as BMP file"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(255, 6)
        '
        'ViewImageUsingExifImgXToolStripMenuItem
        '
        Me.ViewImageUsingExifImgXToolStripMenuItem.Name = "ViewImageUsingExifImgXToolStripMenuItem"
        Me.ViewImageUsingExifImgXToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.ViewImageUsingExifImgXToolStripMenuItem.Text = "Open file using Exif_ImgX"
        '
        'ViewImageButton
        '
        Me.ViewImageButton.Name = "ViewImageButton"
        Me.ViewImageButton.Size = New System.Drawing.Size(258, 22)
        Me.ViewImageButton.Text = "Open file using default program"
        '
        'ViewFileUsingExternalProgramToolStripMenuItem
        '
        Me.ViewFileUsingExternalProgramToolStripMenuItem.Name = "ViewFileUsingExternalProgramToolStripMenuItem"
        Me.ViewFileUsingExternalProgramToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.ViewFileUsingExternalProgramToolStripMenuItem.Text = "Open file using external program..."
        '
        'ViewFileUsingToolStripMenuItem
        '
        Me.ViewFileUsingToolStripMenuItem.Enabled = False
        Me.ViewFileUsingToolStripMenuItem.Name = "ViewFileUsingToolStripMenuItem"
        Me.ViewFileUsingToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.ViewFileUsingToolStripMenuItem.Text = "View file using "
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(255, 6)
        '
        'CopyFolderNameToClipboardToolStripMenuItem
        '
        Me.CopyFolderNameToClipboardToolStripMenuItem.Name = "CopyFolderNameToClipboardToolStripMenuItem"
        Me.CopyFolderNameToClipboardToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.CopyFolderNameToClipboardToolStripMenuItem.Text = "Copy folder name to clipboard"
        '
        'CopyFullFilenameToClipboardToolStripMenuItem
        '
        Me.CopyFullFilenameToClipboardToolStripMenuItem.Name = "CopyFullFilenameToClipboardToolStripMenuItem"
        Me.CopyFullFilenameToClipboardToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.CopyFullFilenameToClipboardToolStripMenuItem.Text = "Copy full filename to clipboard"
        '
        'CopyFilenameOnlyToClipboardToolStripMenuItem
        '
        Me.CopyFilenameOnlyToClipboardToolStripMenuItem.Name = "CopyFilenameOnlyToClipboardToolStripMenuItem"
        Me.CopyFilenameOnlyToClipboardToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.CopyFilenameOnlyToClipboardToolStripMenuItem.Text = "Copy filename only to clipboard"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(255, 6)
        '
        'ShowErrorLogToolStripMenuItem
        '
        Me.ShowErrorLogToolStripMenuItem.Name = "ShowErrorLogToolStripMenuItem"
        Me.ShowErrorLogToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.ShowErrorLogToolStripMenuItem.Text = "Show / hide error log"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(255, 6)
        '
        'CalcTimeSecondsToHhmmssToolStripMenuItem
        '
        Me.CalcTimeSecondsToHhmmssToolStripMenuItem.Name = "CalcTimeSecondsToHhmmssToolStripMenuItem"
        Me.CalcTimeSecondsToHhmmssToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.CalcTimeSecondsToHhmmssToolStripMenuItem.Text = "Convert time seconds to hh:mm:ss"
        '
        'LabelStatus
        '
        Me.LabelStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelStatus.Location = New System.Drawing.Point(14, 501)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(995, 32)
        Me.LabelStatus.TabIndex = 22
        Me.LabelStatus.Text = "Status" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Line2"
        Me.ToolTip1.SetToolTip(Me.LabelStatus, "Click to expand")
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'ButtonStop
        '
        Me.ButtonStop.BackColor = System.Drawing.Color.DarkRed
        Me.ButtonStop.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStop.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ButtonStop.Location = New System.Drawing.Point(29, 248)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(117, 38)
        Me.ButtonStop.TabIndex = 131
        Me.ButtonStop.Text = "Stop"
        Me.ToolTip1.SetToolTip(Me.ButtonStop, "Must double click")
        Me.ButtonStop.UseVisualStyleBackColor = False
        Me.ButtonStop.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(114, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 16)
        Me.Label1.TabIndex = 133
        Me.Label1.Text = "Input Folder"
        Me.ToolTip1.SetToolTip(Me.Label1, "Top folder to start finding" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "files in.")
        '
        'ButtonInUp
        '
        Me.ButtonInUp.Font = New System.Drawing.Font("Wingdings", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonInUp.Location = New System.Drawing.Point(80, 45)
        Me.ButtonInUp.Name = "ButtonInUp"
        Me.ButtonInUp.Size = New System.Drawing.Size(28, 23)
        Me.ButtonInUp.TabIndex = 101
        Me.ButtonInUp.TabStop = False
        Me.ButtonInUp.Text = "é"
        Me.ToolTip1.SetToolTip(Me.ButtonInUp, "Up one folder")
        Me.ButtonInUp.UseVisualStyleBackColor = True
        '
        'ButtonInBack
        '
        Me.ButtonInBack.Enabled = False
        Me.ButtonInBack.Font = New System.Drawing.Font("Wingdings", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonInBack.Location = New System.Drawing.Point(12, 45)
        Me.ButtonInBack.Name = "ButtonInBack"
        Me.ButtonInBack.Size = New System.Drawing.Size(28, 23)
        Me.ButtonInBack.TabIndex = 103
        Me.ButtonInBack.TabStop = False
        Me.ButtonInBack.Text = "ç"
        Me.ToolTip1.SetToolTip(Me.ButtonInBack, "Back folder")
        Me.ButtonInBack.UseVisualStyleBackColor = True
        '
        'ButtonInFwd
        '
        Me.ButtonInFwd.Enabled = False
        Me.ButtonInFwd.Font = New System.Drawing.Font("Wingdings", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonInFwd.Location = New System.Drawing.Point(46, 45)
        Me.ButtonInFwd.Name = "ButtonInFwd"
        Me.ButtonInFwd.Size = New System.Drawing.Size(28, 23)
        Me.ButtonInFwd.TabIndex = 107
        Me.ButtonInFwd.TabStop = False
        Me.ButtonInFwd.Text = "è"
        Me.ToolTip1.SetToolTip(Me.ButtonInFwd, "Forward folder")
        Me.ButtonInFwd.UseVisualStyleBackColor = True
        '
        'LabelFiles
        '
        Me.LabelFiles.AutoSize = True
        Me.LabelFiles.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFiles.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelFiles.Location = New System.Drawing.Point(15, 160)
        Me.LabelFiles.Name = "LabelFiles"
        Me.LabelFiles.Size = New System.Drawing.Size(99, 16)
        Me.LabelFiles.TabIndex = 135
        Me.LabelFiles.Text = "000,000,000"
        Me.LabelFiles.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.LabelFiles, "Number of files found")
        '
        'CheckBoxFolderFilter
        '
        Me.CheckBoxFolderFilter.AutoSize = True
        Me.CheckBoxFolderFilter.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFolderFilter.Location = New System.Drawing.Point(473, 75)
        Me.CheckBoxFolderFilter.Name = "CheckBoxFolderFilter"
        Me.CheckBoxFolderFilter.Size = New System.Drawing.Size(185, 20)
        Me.CheckBoxFolderFilter.TabIndex = 139
        Me.CheckBoxFolderFilter.Text = "Use Sub Folders Filter"
        Me.ToolTip1.SetToolTip(Me.CheckBoxFolderFilter, "Folder must contain this" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "text to show file.  Uncheck" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for all folders.")
        Me.CheckBoxFolderFilter.UseVisualStyleBackColor = True
        '
        'CheckBoxFileFilter
        '
        Me.CheckBoxFileFilter.AutoSize = True
        Me.CheckBoxFileFilter.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFileFilter.Location = New System.Drawing.Point(473, 103)
        Me.CheckBoxFileFilter.Name = "CheckBoxFileFilter"
        Me.CheckBoxFileFilter.Size = New System.Drawing.Size(126, 20)
        Me.CheckBoxFileFilter.TabIndex = 140
        Me.CheckBoxFileFilter.Text = "Use File Filter"
        Me.ToolTip1.SetToolTip(Me.CheckBoxFileFilter, "Filename filter, uncheck  to show all files." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use ; to seperate filters." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use * as wildcards.")
        Me.CheckBoxFileFilter.UseVisualStyleBackColor = True
        '
        'ListBoxErrors
        '
        Me.ListBoxErrors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBoxErrors.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxErrors.FormattingEnabled = True
        Me.ListBoxErrors.Location = New System.Drawing.Point(69, 245)
        Me.ListBoxErrors.Name = "ListBoxErrors"
        Me.ListBoxErrors.Size = New System.Drawing.Size(758, 225)
        Me.ListBoxErrors.TabIndex = 142
        Me.ToolTip1.SetToolTip(Me.ListBoxErrors, "Find Files Error Messages" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Double click to clear")
        Me.ListBoxErrors.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(135, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 16)
        Me.Label3.TabIndex = 148
        Me.Label3.Text = "File Filter"
        Me.ToolTip1.SetToolTip(Me.Label3, "Top folder to start finding" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "files in.")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(85, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 16)
        Me.Label4.TabIndex = 149
        Me.Label4.Text = "Sub Folder Filter"
        Me.ToolTip1.SetToolTip(Me.Label4, "Top folder to start finding" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "files in.")
        '
        'ComboBoxFilter
        '
        Me.ComboBoxFilter.DropDownWidth = 150
        Me.ComboBoxFilter.FormattingEnabled = True
        Me.ComboBoxFilter.Items.AddRange(New Object() {"*.*", "*.bmp", "*.cr2", "*.fit", "*.fits", "*.jpg", "*.nef", "*.tif", "*.txt", "*.bmp;*.jpg", "*.bmp;*.jpg;*.tif", "asg_*.fit;bint_*.fit;cvt_*.fit;c_*.fit;tn_*.fit"})
        Me.ComboBoxFilter.Location = New System.Drawing.Point(12, 102)
        Me.ComboBoxFilter.Name = "ComboBoxFilter"
        Me.ComboBoxFilter.Size = New System.Drawing.Size(118, 24)
        Me.ComboBoxFilter.TabIndex = 151
        Me.ToolTip1.SetToolTip(Me.ComboBoxFilter, "Predefined file filters")
        '
        'CheckBoxImageScroll
        '
        Me.CheckBoxImageScroll.AutoSize = True
        Me.CheckBoxImageScroll.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxImageScroll.Location = New System.Drawing.Point(473, 158)
        Me.CheckBoxImageScroll.Name = "CheckBoxImageScroll"
        Me.CheckBoxImageScroll.Size = New System.Drawing.Size(118, 20)
        Me.CheckBoxImageScroll.TabIndex = 152
        Me.CheckBoxImageScroll.Text = "Image Scroll"
        Me.ToolTip1.SetToolTip(Me.CheckBoxImageScroll, "Use mouse wheel to scroll images" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disables scroll bars")
        Me.CheckBoxImageScroll.UseVisualStyleBackColor = True
        '
        'LabelFilesSize
        '
        Me.LabelFilesSize.AutoSize = True
        Me.LabelFilesSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFilesSize.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelFilesSize.Location = New System.Drawing.Point(116, 160)
        Me.LabelFilesSize.Name = "LabelFilesSize"
        Me.LabelFilesSize.Size = New System.Drawing.Size(99, 16)
        Me.LabelFilesSize.TabIndex = 153
        Me.LabelFilesSize.Text = "000,000,000"
        Me.LabelFilesSize.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.LabelFilesSize, "Size of files found")
        '
        'ButtonCountChecked
        '
        Me.ButtonCountChecked.Location = New System.Drawing.Point(12, 74)
        Me.ButtonCountChecked.Name = "ButtonCountChecked"
        Me.ButtonCountChecked.Size = New System.Drawing.Size(28, 23)
        Me.ButtonCountChecked.TabIndex = 154
        Me.ButtonCountChecked.Text = "C"
        Me.ToolTip1.SetToolTip(Me.ButtonCountChecked, "Show number of checked files")
        Me.ButtonCountChecked.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(40, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 16)
        Me.Label2.TabIndex = 155
        Me.Label2.Text = "Exif_ImgX Notes Filter"
        Me.ToolTip1.SetToolTip(Me.Label2, "Exif_ImgX notes line 1 to use to filter files")
        '
        'CheckBoxNoteFilter
        '
        Me.CheckBoxNoteFilter.AutoSize = True
        Me.CheckBoxNoteFilter.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxNoteFilter.Location = New System.Drawing.Point(473, 132)
        Me.CheckBoxNoteFilter.Name = "CheckBoxNoteFilter"
        Me.CheckBoxNoteFilter.Size = New System.Drawing.Size(132, 20)
        Me.CheckBoxNoteFilter.TabIndex = 157
        Me.CheckBoxNoteFilter.Text = "Use Notes Filter"
        Me.ToolTip1.SetToolTip(Me.CheckBoxNoteFilter, "Searches all Exif_ImgX notes for the supplied filter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This can take a long time.")
        Me.CheckBoxNoteFilter.UseVisualStyleBackColor = True
        '
        'ButtonExifImgXNotesClean
        '
        Me.ButtonExifImgXNotesClean.Enabled = False
        Me.ButtonExifImgXNotesClean.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonExifImgXNotesClean.Location = New System.Drawing.Point(748, 153)
        Me.ButtonExifImgXNotesClean.Name = "ButtonExifImgXNotesClean"
        Me.ButtonExifImgXNotesClean.Size = New System.Drawing.Size(60, 23)
        Me.ButtonExifImgXNotesClean.TabIndex = 158
        Me.ButtonExifImgXNotesClean.Text = "Find"
        Me.ToolTip1.SetToolTip(Me.ButtonExifImgXNotesClean, "Find all Exif_ImgX notes that have missing image files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Can take a long time")
        Me.ButtonExifImgXNotesClean.UseVisualStyleBackColor = True
        '
        'ButtonExifNotesBuild
        '
        Me.ButtonExifNotesBuild.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonExifNotesBuild.Location = New System.Drawing.Point(682, 153)
        Me.ButtonExifNotesBuild.Name = "ButtonExifNotesBuild"
        Me.ButtonExifNotesBuild.Size = New System.Drawing.Size(60, 23)
        Me.ButtonExifNotesBuild.TabIndex = 159
        Me.ButtonExifNotesBuild.Text = "Build"
        Me.ToolTip1.SetToolTip(Me.ButtonExifNotesBuild, "Build Exif_ImgX Notes list")
        Me.ButtonExifNotesBuild.UseVisualStyleBackColor = True
        '
        'WebJpgMaxHeight
        '
        Me.WebJpgMaxHeight.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.WebJpgMaxHeight.Location = New System.Drawing.Point(850, 44)
        Me.WebJpgMaxHeight.Maximum = New Decimal(New Integer() {9000, 0, 0, 0})
        Me.WebJpgMaxHeight.Name = "WebJpgMaxHeight"
        Me.WebJpgMaxHeight.Size = New System.Drawing.Size(68, 23)
        Me.WebJpgMaxHeight.TabIndex = 161
        Me.ToolTip1.SetToolTip(Me.WebJpgMaxHeight, "Web jpg image max height" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Set to 0 for no resizing of image")
        Me.WebJpgMaxHeight.Value = New Decimal(New Integer() {900, 0, 0, 0})
        '
        'CheckBoxAddDate
        '
        Me.CheckBoxAddDate.AutoSize = True
        Me.CheckBoxAddDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAddDate.Location = New System.Drawing.Point(924, 44)
        Me.CheckBoxAddDate.Name = "CheckBoxAddDate"
        Me.CheckBoxAddDate.Size = New System.Drawing.Size(66, 20)
        Me.CheckBoxAddDate.TabIndex = 162
        Me.CheckBoxAddDate.Text = "DateB"
        Me.ToolTip1.SetToolTip(Me.CheckBoxAddDate, "Web jpg images add date to beginning " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of  filename en" & _
                "closed with []")
        Me.CheckBoxAddDate.UseVisualStyleBackColor = True
        '
        'ButtonTime
        '
        Me.ButtonTime.Location = New System.Drawing.Point(46, 74)
        Me.ButtonTime.Name = "ButtonTime"
        Me.ButtonTime.Size = New System.Drawing.Size(28, 23)
        Me.ButtonTime.TabIndex = 163
        Me.ButtonTime.Text = "S"
        Me.ToolTip1.SetToolTip(Me.ButtonTime, "Convert seconds & exposures" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to Hours Minutes Seconds")
        Me.ButtonTime.UseVisualStyleBackColor = True
        '
        'TextBoxWebJpg
        '
        Me.TextBoxWebJpg.Location = New System.Drawing.Point(682, 44)
        Me.TextBoxWebJpg.Name = "TextBoxWebJpg"
        Me.TextBoxWebJpg.Size = New System.Drawing.Size(162, 23)
        Me.TextBoxWebJpg.TabIndex = 164
        Me.ToolTip1.SetToolTip(Me.TextBoxWebJpg, "Web Jpg file prefix to filename")
        '
        'CheckBoxAddDateEnd
        '
        Me.CheckBoxAddDateEnd.AutoSize = True
        Me.CheckBoxAddDateEnd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAddDateEnd.Location = New System.Drawing.Point(924, 60)
        Me.CheckBoxAddDateEnd.Name = "CheckBoxAddDateEnd"
        Me.CheckBoxAddDateEnd.Size = New System.Drawing.Size(66, 20)
        Me.CheckBoxAddDateEnd.TabIndex = 165
        Me.CheckBoxAddDateEnd.Text = "DateE"
        Me.ToolTip1.SetToolTip(Me.CheckBoxAddDateEnd, "Web jpg images add date to end" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of  filename en" & _
                "closed with []")
        Me.CheckBoxAddDateEnd.UseVisualStyleBackColor = True
        '
        'LabelVer
        '
        Me.LabelVer.AutoSize = True
        Me.LabelVer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVer.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelVer.Location = New System.Drawing.Point(955, 158)
        Me.LabelVer.Name = "LabelVer"
        Me.LabelVer.Size = New System.Drawing.Size(54, 16)
        Me.LabelVer.TabIndex = 26
        Me.LabelVer.Text = "v0.0.0"
        Me.LabelVer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(217, 160)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(192, 16)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 123
        Me.ProgressBar1.Visible = False
        '
        'LabelExpTime
        '
        Me.LabelExpTime.AutoSize = True
        Me.LabelExpTime.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelExpTime.Location = New System.Drawing.Point(608, 160)
        Me.LabelExpTime.Name = "LabelExpTime"
        Me.LabelExpTime.Size = New System.Drawing.Size(72, 16)
        Me.LabelExpTime.TabIndex = 150
        Me.LabelExpTime.Text = "00:00:00"
        Me.LabelExpTime.Visible = False
        '
        'CheckBoxDateFilter
        '
        Me.CheckBoxDateFilter.AutoSize = True
        Me.CheckBoxDateFilter.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDateFilter.Location = New System.Drawing.Point(682, 96)
        Me.CheckBoxDateFilter.Name = "CheckBoxDateFilter"
        Me.CheckBoxDateFilter.Size = New System.Drawing.Size(134, 20)
        Me.CheckBoxDateFilter.TabIndex = 138
        Me.CheckBoxDateFilter.Text = "Use Date Filter"
        Me.CheckBoxDateFilter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxDateFilter.UseVisualStyleBackColor = True
        '
        'TextBoxFileFilter
        '
        Me.TextBoxFileFilter.Location = New System.Drawing.Point(217, 102)
        Me.TextBoxFileFilter.Name = "TextBoxFileFilter"
        Me.TextBoxFileFilter.Size = New System.Drawing.Size(250, 23)
        Me.TextBoxFileFilter.TabIndex = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Program files (*.exe)|*.exe"
        '
        'LabelProgP
        '
        Me.LabelProgP.AutoSize = True
        Me.LabelProgP.Location = New System.Drawing.Point(415, 160)
        Me.LabelProgP.Name = "LabelProgP"
        Me.LabelProgP.Size = New System.Drawing.Size(52, 16)
        Me.LabelProgP.TabIndex = 124
        Me.LabelProgP.Text = "100%"
        Me.LabelProgP.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator14, Me.ToolStripButtonInputFolder, Me.ToolStripButtonHist, Me.ToolStripSeparator7, Me.ToolStripButtonSelAll, Me.ToolStripButtonSelMarked, Me.ToolStripSeparator16, Me.ToolStripButtonFindFiles, Me.ToolStripDropDownButtonFolder, Me.ToolStripSeparator3, Me.ToolStripButtonSetCopy, Me.ToolStripButtonCopyTo, Me.ToolStripButtonMoveFiles, Me.ToolStripButtonDelete, Me.ToolStripSeparator2, Me.ToolStripButtonAutoFind, Me.ToolStripButtonImageTop, Me.ToolStripButtonExif_ImgX, Me.ToolStripButtonCalc, Me.ToolStripButtonTifToBmp, Me.ToolStripButtonDateFilter, Me.FileSizeFilter, Me.ToolStripSeparator11, Me.MakeWebPage, Me.ToolStripSeparator6, Me.ToolStripButtonHelp, Me.ToolStripButtonShowErrors, Me.ToolStripSeparator12, Me.ToolStripButtonExit, Me.ToolStripSeparator15})
        Me.ToolStrip1.Location = New System.Drawing.Point(2, 1)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(1018, 42)
        Me.ToolStrip1.TabIndex = 132
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButtonInputFolder
        '
        Me.ToolStripButtonInputFolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonInputFolder.Image = CType(resources.GetObject("ToolStripButtonInputFolder.Image"), System.Drawing.Image)
        Me.ToolStripButtonInputFolder.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonInputFolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonInputFolder.Margin = New System.Windows.Forms.Padding(4, 1, 4, 2)
        Me.ToolStripButtonInputFolder.Name = "ToolStripButtonInputFolder"
        Me.ToolStripButtonInputFolder.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.ToolStripButtonInputFolder.Size = New System.Drawing.Size(40, 39)
        Me.ToolStripButtonInputFolder.Text = "Select Input Folder"
        '
        'ToolStripButtonHist
        '
        Me.ToolStripButtonHist.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonHist.Image = CType(resources.GetObject("ToolStripButtonHist.Image"), System.Drawing.Image)
        Me.ToolStripButtonHist.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonHist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHist.Margin = New System.Windows.Forms.Padding(4, 1, 4, 2)
        Me.ToolStripButtonHist.Name = "ToolStripButtonHist"
        Me.ToolStripButtonHist.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.ToolStripButtonHist.Size = New System.Drawing.Size(40, 39)
        Me.ToolStripButtonHist.Text = "ToolStripButton1"
        Me.ToolStripButtonHist.ToolTipText = "Input Folder History"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButtonSelAll
        '
        Me.ToolStripButtonSelAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSelAll.Image = CType(resources.GetObject("ToolStripButtonSelAll.Image"), System.Drawing.Image)
        Me.ToolStripButtonSelAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonSelAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSelAll.Margin = New System.Windows.Forms.Padding(2, 1, 4, 2)
        Me.ToolStripButtonSelAll.Name = "ToolStripButtonSelAll"
        Me.ToolStripButtonSelAll.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.ToolStripButtonSelAll.Size = New System.Drawing.Size(40, 39)
        Me.ToolStripButtonSelAll.Text = "ToolStripButton1"
        Me.ToolStripButtonSelAll.ToolTipText = "Select/Deselect All"
        '
        'ToolStripButtonSelMarked
        '
        Me.ToolStripButtonSelMarked.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSelMarked.Image = CType(resources.GetObject("ToolStripButtonSelMarked.Image"), System.Drawing.Image)
        Me.ToolStripButtonSelMarked.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonSelMarked.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSelMarked.Margin = New System.Windows.Forms.Padding(4, 1, 2, 2)
        Me.ToolStripButtonSelMarked.Name = "ToolStripButtonSelMarked"
        Me.ToolStripButtonSelMarked.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.ToolStripButtonSelMarked.Size = New System.Drawing.Size(40, 39)
        Me.ToolStripButtonSelMarked.Text = "ToolStripButton1"
        Me.ToolStripButtonSelMarked.ToolTipText = "Select/Deselect Marked"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButtonFindFiles
        '
        Me.ToolStripButtonFindFiles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFindFiles.Image = CType(resources.GetObject("ToolStripButtonFindFiles.Image"), System.Drawing.Image)
        Me.ToolStripButtonFindFiles.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonFindFiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFindFiles.Margin = New System.Windows.Forms.Padding(4, 1, 4, 2)
        Me.ToolStripButtonFindFiles.Name = "ToolStripButtonFindFiles"
        Me.ToolStripButtonFindFiles.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.ToolStripButtonFindFiles.Size = New System.Drawing.Size(40, 39)
        Me.ToolStripButtonFindFiles.Text = "ToolStripButton1"
        Me.ToolStripButtonFindFiles.ToolTipText = "Find Files"
        '
        'ToolStripDropDownButtonFolder
        '
        Me.ToolStripDropDownButtonFolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButtonFolder.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator17, Me.CutSelectedFiles, Me.CopySelectedFiles, Me.PasteSelectedFiles, Me.PasteSelectedFileToCopyFolder, Me.ToolStripSeparator18, Me.ToolStripMenuItemExpInp, Me.ToolStripMenuItemExpSel, Me.ToolStripMenuItemExpCopy, Me.ToolStripMenuItemExpNotes, Me.ToolStripSeparator13, Me.ToolStripMenuItemSetCopyFolder, Me.ToolStripCopyFolder, Me.ToolStripSeparator19, Me.ToolStripMenuItemSetNotesFolder, Me.ToolStripNotesFolder, Me.ToolStripSeparator4, Me.ToolStripExifImgXMaint})
        Me.ToolStripDropDownButtonFolder.Image = CType(resources.GetObject("ToolStripDropDownButtonFolder.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButtonFolder.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButtonFolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButtonFolder.Margin = New System.Windows.Forms.Padding(4, 1, 4, 2)
        Me.ToolStripDropDownButtonFolder.Name = "ToolStripDropDownButtonFolder"
        Me.ToolStripDropDownButtonFolder.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.ToolStripDropDownButtonFolder.Size = New System.Drawing.Size(49, 39)
        Me.ToolStripDropDownButtonFolder.Text = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButtonFolder.ToolTipText = "Explore and set Folders"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(316, 22)
        Me.ToolStripMenuItem1.Text = "Set Copy to as Input"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(313, 6)
        '
        'CutSelectedFiles
        '
        Me.CutSelectedFiles.Name = "CutSelectedFiles"
        Me.CutSelectedFiles.Size = New System.Drawing.Size(316, 22)
        Me.CutSelectedFiles.Text = "Cut Selected Files"
        '
        'CopySelectedFiles
        '
        Me.CopySelectedFiles.Name = "CopySelectedFiles"
        Me.CopySelectedFiles.Size = New System.Drawing.Size(316, 22)
        Me.CopySelectedFiles.Text = "Copy Selected Files"
        '
        'PasteSelectedFiles
        '
        Me.PasteSelectedFiles.Enabled = False
        Me.PasteSelectedFiles.Name = "PasteSelectedFiles"
        Me.PasteSelectedFiles.Size = New System.Drawing.Size(316, 22)
        Me.PasteSelectedFiles.Text = "Paste Selected Files"
        '
        'PasteSelectedFileToCopyFolder
        '
        Me.PasteSelectedFileToCopyFolder.Enabled = False
        Me.PasteSelectedFileToCopyFolder.Name = "PasteSelectedFileToCopyFolder"
        Me.PasteSelectedFileToCopyFolder.Size = New System.Drawing.Size(316, 22)
        Me.PasteSelectedFileToCopyFolder.Text = "Paste Selected File to Copy Folder"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(313, 6)
        '
        'ToolStripMenuItemExpInp
        '
        Me.ToolStripMenuItemExpInp.Name = "ToolStripMenuItemExpInp"
        Me.ToolStripMenuItemExpInp.Size = New System.Drawing.Size(316, 22)
        Me.ToolStripMenuItemExpInp.Text = "Explore Input Folder"
        '
        'ToolStripMenuItemExpSel
        '
        Me.ToolStripMenuItemExpSel.Name = "ToolStripMenuItemExpSel"
        Me.ToolStripMenuItemExpSel.Size = New System.Drawing.Size(316, 22)
        Me.ToolStripMenuItemExpSel.Text = "Explore Selected Folder"
        '
        'ToolStripMenuItemExpCopy
        '
        Me.ToolStripMenuItemExpCopy.Name = "ToolStripMenuItemExpCopy"
        Me.ToolStripMenuItemExpCopy.Size = New System.Drawing.Size(316, 22)
        Me.ToolStripMenuItemExpCopy.Text = "Explore Copy to Folder"
        '
        'ToolStripMenuItemExpNotes
        '
        Me.ToolStripMenuItemExpNotes.Name = "ToolStripMenuItemExpNotes"
        Me.ToolStripMenuItemExpNotes.Size = New System.Drawing.Size(316, 22)
        Me.ToolStripMenuItemExpNotes.Text = "Explore Notes to Folder"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(313, 6)
        '
        'ToolStripMenuItemSetCopyFolder
        '
        Me.ToolStripMenuItemSetCopyFolder.Name = "ToolStripMenuItemSetCopyFolder"
        Me.ToolStripMenuItemSetCopyFolder.Size = New System.Drawing.Size(316, 22)
        Me.ToolStripMenuItemSetCopyFolder.Text = "Set Copy Files to Folder"
        '
        'ToolStripCopyFolder
        '
        Me.ToolStripCopyFolder.Name = "ToolStripCopyFolder"
        Me.ToolStripCopyFolder.Size = New System.Drawing.Size(256, 23)
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(313, 6)
        '
        'ToolStripMenuItemSetNotesFolder
        '
        Me.ToolStripMenuItemSetNotesFolder.Name = "ToolStripMenuItemSetNotesFolder"
        Me.ToolStripMenuItemSetNotesFolder.Size = New System.Drawing.Size(316, 22)
        Me.ToolStripMenuItemSetNotesFolder.Text = "Set Exif_ImgX Notes Folder"
        '
        'ToolStripNotesFolder
        '
        Me.ToolStripNotesFolder.Name = "ToolStripNotesFolder"
        Me.ToolStripNotesFolder.Size = New System.Drawing.Size(256, 23)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(313, 6)
        '
        'ToolStripExifImgXMaint
        '
        Me.ToolStripExifImgXMaint.Name = "ToolStripExifImgXMaint"
        Me.ToolStripExifImgXMaint.Size = New System.Drawing.Size(316, 22)
        Me.ToolStripExifImgXMaint.Text = "Exif_ImgX Notes Maintenance"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButtonSetCopy
        '
        Me.ToolStripButtonSetCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSetCopy.Image = CType(resources.GetObject("ToolStripButtonSetCopy.Image"), System.Drawing.Image)
        Me.ToolStripButtonSetCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonSetCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSetCopy.Name = "ToolStripButtonSetCopy"
        Me.ToolStripButtonSetCopy.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.ToolStripButtonSetCopy.Size = New System.Drawing.Size(46, 39)
        Me.ToolStripButtonSetCopy.Text = "ToolStripButton1"
        Me.ToolStripButtonSetCopy.ToolTipText = "Set Copy to folder"
        '
        'ToolStripButtonCopyTo
        '
        Me.ToolStripButtonCopyTo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonCopyTo.Enabled = False
        Me.ToolStripButtonCopyTo.Image = CType(resources.GetObject("ToolStripButtonCopyTo.Image"), System.Drawing.Image)
        Me.ToolStripButtonCopyTo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonCopyTo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCopyTo.Name = "ToolStripButtonCopyTo"
        Me.ToolStripButtonCopyTo.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.ToolStripButtonCopyTo.Size = New System.Drawing.Size(46, 39)
        Me.ToolStripButtonCopyTo.Text = "ToolStripButton1"
        Me.ToolStripButtonCopyTo.ToolTipText = "Copy selected files to 'Copy to Folder'"
        '
        'ToolStripButtonMoveFiles
        '
        Me.ToolStripButtonMoveFiles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonMoveFiles.Enabled = False
        Me.ToolStripButtonMoveFiles.Image = CType(resources.GetObject("ToolStripButtonMoveFiles.Image"), System.Drawing.Image)
        Me.ToolStripButtonMoveFiles.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonMoveFiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonMoveFiles.Name = "ToolStripButtonMoveFiles"
        Me.ToolStripButtonMoveFiles.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.ToolStripButtonMoveFiles.Size = New System.Drawing.Size(40, 39)
        Me.ToolStripButtonMoveFiles.Text = "MoveFiles"
        Me.ToolStripButtonMoveFiles.ToolTipText = "Move file to "
        '
        'ToolStripButtonDelete
        '
        Me.ToolStripButtonDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDelete.Image = CType(resources.GetObject("ToolStripButtonDelete.Image"), System.Drawing.Image)
        Me.ToolStripButtonDelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDelete.Margin = New System.Windows.Forms.Padding(0, 1, 4, 2)
        Me.ToolStripButtonDelete.Name = "ToolStripButtonDelete"
        Me.ToolStripButtonDelete.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.ToolStripButtonDelete.Size = New System.Drawing.Size(46, 39)
        Me.ToolStripButtonDelete.Text = "ToolStripButton1"
        Me.ToolStripButtonDelete.ToolTipText = "Delete selected files"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButtonAutoFind
        '
        Me.ToolStripButtonAutoFind.CheckOnClick = True
        Me.ToolStripButtonAutoFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonAutoFind.Image = CType(resources.GetObject("ToolStripButtonAutoFind.Image"), System.Drawing.Image)
        Me.ToolStripButtonAutoFind.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonAutoFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonAutoFind.Margin = New System.Windows.Forms.Padding(4, 1, 4, 2)
        Me.ToolStripButtonAutoFind.Name = "ToolStripButtonAutoFind"
        Me.ToolStripButtonAutoFind.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.ToolStripButtonAutoFind.Size = New System.Drawing.Size(40, 39)
        Me.ToolStripButtonAutoFind.Text = "Auto Find"
        Me.ToolStripButtonAutoFind.ToolTipText = "Does a Find Files when the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "folder changes"
        '
        'ToolStripButtonImageTop
        '
        Me.ToolStripButtonImageTop.CheckOnClick = True
        Me.ToolStripButtonImageTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonImageTop.Image = CType(resources.GetObject("ToolStripButtonImageTop.Image"), System.Drawing.Image)
        Me.ToolStripButtonImageTop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonImageTop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonImageTop.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.ToolStripButtonImageTop.Name = "ToolStripButtonImageTop"
        Me.ToolStripButtonImageTop.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.ToolStripButtonImageTop.Size = New System.Drawing.Size(40, 39)
        Me.ToolStripButtonImageTop.Text = "ToolStripButton1"
        Me.ToolStripButtonImageTop.ToolTipText = "Image Window on top"
        '
        'ToolStripButtonExif_ImgX
        '
        Me.ToolStripButtonExif_ImgX.CheckOnClick = True
        Me.ToolStripButtonExif_ImgX.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonExif_ImgX.Image = CType(resources.GetObject("ToolStripButtonExif_ImgX.Image"), System.Drawing.Image)
        Me.ToolStripButtonExif_ImgX.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonExif_ImgX.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonExif_ImgX.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.ToolStripButtonExif_ImgX.Name = "ToolStripButtonExif_ImgX"
        Me.ToolStripButtonExif_ImgX.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ToolStripButtonExif_ImgX.Size = New System.Drawing.Size(44, 39)
        Me.ToolStripButtonExif_ImgX.Text = "ToolStripButton1"
        Me.ToolStripButtonExif_ImgX.ToolTipText = "Display notes for images "
        '
        'ToolStripButtonCalc
        '
        Me.ToolStripButtonCalc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonCalc.Image = CType(resources.GetObject("ToolStripButtonCalc.Image"), System.Drawing.Image)
        Me.ToolStripButtonCalc.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonCalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCalc.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.ToolStripButtonCalc.Name = "ToolStripButtonCalc"
        Me.ToolStripButtonCalc.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ToolStripButtonCalc.Size = New System.Drawing.Size(39, 39)
        Me.ToolStripButtonCalc.Text = "ToolStripButton1"
        Me.ToolStripButtonCalc.ToolTipText = "Calculate exposure times"
        '
        'ToolStripButtonTifToBmp
        '
        Me.ToolStripButtonTifToBmp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonTifToBmp.Image = CType(resources.GetObject("ToolStripButtonTifToBmp.Image"), System.Drawing.Image)
        Me.ToolStripButtonTifToBmp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonTifToBmp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonTifToBmp.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.ToolStripButtonTifToBmp.Name = "ToolStripButtonTifToBmp"
        Me.ToolStripButtonTifToBmp.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ToolStripButtonTifToBmp.Size = New System.Drawing.Size(44, 39)
        Me.ToolStripButtonTifToBmp.Text = "ToolStripButton1"
        Me.ToolStripButtonTifToBmp.ToolTipText = "Convert TIF to BMP"
        '
        'ToolStripButtonDateFilter
        '
        Me.ToolStripButtonDateFilter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDateFilter.Image = CType(resources.GetObject("ToolStripButtonDateFilter.Image"), System.Drawing.Image)
        Me.ToolStripButtonDateFilter.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonDateFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDateFilter.Margin = New System.Windows.Forms.Padding(0, 1, 2, 2)
        Me.ToolStripButtonDateFilter.Name = "ToolStripButtonDateFilter"
        Me.ToolStripButtonDateFilter.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.ToolStripButtonDateFilter.Size = New System.Drawing.Size(40, 39)
        Me.ToolStripButtonDateFilter.Text = "ToolStripButton1"
        Me.ToolStripButtonDateFilter.ToolTipText = "Set File date filters"
        '
        'FileSizeFilter
        '
        Me.FileSizeFilter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FileSizeFilter.Image = CType(resources.GetObject("FileSizeFilter.Image"), System.Drawing.Image)
        Me.FileSizeFilter.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FileSizeFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FileSizeFilter.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.FileSizeFilter.Name = "FileSizeFilter"
        Me.FileSizeFilter.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FileSizeFilter.Size = New System.Drawing.Size(44, 39)
        Me.FileSizeFilter.Text = "ToolStripButton1"
        Me.FileSizeFilter.ToolTipText = "Set file size filter"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 42)
        '
        'MakeWebPage
        '
        Me.MakeWebPage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MakeWebPage.Image = CType(resources.GetObject("MakeWebPage.Image"), System.Drawing.Image)
        Me.MakeWebPage.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MakeWebPage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MakeWebPage.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.MakeWebPage.Name = "MakeWebPage"
        Me.MakeWebPage.Size = New System.Drawing.Size(36, 39)
        Me.MakeWebPage.Text = "WebPictures"
        Me.MakeWebPage.ToolTipText = "Convert and copy files to Jpg for web pages"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButtonHelp
        '
        Me.ToolStripButtonHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonHelp.Image = CType(resources.GetObject("ToolStripButtonHelp.Image"), System.Drawing.Image)
        Me.ToolStripButtonHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHelp.Name = "ToolStripButtonHelp"
        Me.ToolStripButtonHelp.Size = New System.Drawing.Size(36, 39)
        Me.ToolStripButtonHelp.Text = "ToolStripButton1"
        Me.ToolStripButtonHelp.ToolTipText = "Help"
        '
        'ToolStripButtonShowErrors
        '
        Me.ToolStripButtonShowErrors.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonShowErrors.Image = CType(resources.GetObject("ToolStripButtonShowErrors.Image"), System.Drawing.Image)
        Me.ToolStripButtonShowErrors.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonShowErrors.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonShowErrors.Name = "ToolStripButtonShowErrors"
        Me.ToolStripButtonShowErrors.Size = New System.Drawing.Size(36, 39)
        Me.ToolStripButtonShowErrors.Text = "ToolStripButton1"
        Me.ToolStripButtonShowErrors.ToolTipText = "Errors in Find Files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click to view or hide"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 42)
        '
        'ToolStripButtonExit
        '
        Me.ToolStripButtonExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonExit.Image = CType(resources.GetObject("ToolStripButtonExit.Image"), System.Drawing.Image)
        Me.ToolStripButtonExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonExit.Margin = New System.Windows.Forms.Padding(6, 1, 6, 2)
        Me.ToolStripButtonExit.Name = "ToolStripButtonExit"
        Me.ToolStripButtonExit.Size = New System.Drawing.Size(36, 39)
        Me.ToolStripButtonExit.Text = "ToolStripButton1"
        Me.ToolStripButtonExit.ToolTipText = "Exit/Save Program"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 42)
        '
        'TextBoxFolderFilter
        '
        Me.TextBoxFolderFilter.Location = New System.Drawing.Point(218, 73)
        Me.TextBoxFolderFilter.Name = "TextBoxFolderFilter"
        Me.TextBoxFolderFilter.Size = New System.Drawing.Size(249, 23)
        Me.TextBoxFolderFilter.TabIndex = 3
        '
        'CheckBoxDoSubfolders
        '
        Me.CheckBoxDoSubfolders.AutoSize = True
        Me.CheckBoxDoSubfolders.Location = New System.Drawing.Point(682, 70)
        Me.CheckBoxDoSubfolders.Name = "CheckBoxDoSubfolders"
        Me.CheckBoxDoSubfolders.Size = New System.Drawing.Size(162, 20)
        Me.CheckBoxDoSubfolders.TabIndex = 141
        Me.CheckBoxDoSubfolders.Text = "Include Subfolders"
        Me.CheckBoxDoSubfolders.UseVisualStyleBackColor = True
        '
        'CheckBoxSizeFilter
        '
        Me.CheckBoxSizeFilter.AutoSize = True
        Me.CheckBoxSizeFilter.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSizeFilter.Location = New System.Drawing.Point(682, 125)
        Me.CheckBoxSizeFilter.Name = "CheckBoxSizeFilter"
        Me.CheckBoxSizeFilter.Size = New System.Drawing.Size(130, 20)
        Me.CheckBoxSizeFilter.TabIndex = 143
        Me.CheckBoxSizeFilter.Text = "Use Size Filter"
        Me.CheckBoxSizeFilter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxSizeFilter.UseVisualStyleBackColor = True
        '
        'LabelDateBeg
        '
        Me.LabelDateBeg.AutoSize = True
        Me.LabelDateBeg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateBeg.Location = New System.Drawing.Point(817, 90)
        Me.LabelDateBeg.Name = "LabelDateBeg"
        Me.LabelDateBeg.Size = New System.Drawing.Size(33, 13)
        Me.LabelDateBeg.TabIndex = 144
        Me.LabelDateBeg.Text = "Beg."
        Me.LabelDateBeg.Visible = False
        '
        'LabelDateEnd
        '
        Me.LabelDateEnd.AutoSize = True
        Me.LabelDateEnd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateEnd.Location = New System.Drawing.Point(817, 106)
        Me.LabelDateEnd.Name = "LabelDateEnd"
        Me.LabelDateEnd.Size = New System.Drawing.Size(28, 13)
        Me.LabelDateEnd.TabIndex = 145
        Me.LabelDateEnd.Text = "End"
        Me.LabelDateEnd.Visible = False
        '
        'LabelSizeMin
        '
        Me.LabelSizeMin.AutoSize = True
        Me.LabelSizeMin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSizeMin.Location = New System.Drawing.Point(817, 123)
        Me.LabelSizeMin.Name = "LabelSizeMin"
        Me.LabelSizeMin.Size = New System.Drawing.Size(30, 13)
        Me.LabelSizeMin.TabIndex = 146
        Me.LabelSizeMin.Text = "Min."
        Me.LabelSizeMin.Visible = False
        '
        'LabelSizeMax
        '
        Me.LabelSizeMax.AutoSize = True
        Me.LabelSizeMax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSizeMax.Location = New System.Drawing.Point(817, 138)
        Me.LabelSizeMax.Name = "LabelSizeMax"
        Me.LabelSizeMax.Size = New System.Drawing.Size(34, 13)
        Me.LabelSizeMax.TabIndex = 147
        Me.LabelSizeMax.Text = "Max."
        Me.LabelSizeMax.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'TextBoxNotesFilter
        '
        Me.TextBoxNotesFilter.Location = New System.Drawing.Point(217, 131)
        Me.TextBoxNotesFilter.Name = "TextBoxNotesFilter"
        Me.TextBoxNotesFilter.Size = New System.Drawing.Size(250, 23)
        Me.TextBoxNotesFilter.TabIndex = 156
        '
        'CheckBoxNotesMatch
        '
        Me.CheckBoxNotesMatch.AutoSize = True
        Me.CheckBoxNotesMatch.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxNotesMatch.Location = New System.Drawing.Point(814, 155)
        Me.CheckBoxNotesMatch.Name = "CheckBoxNotesMatch"
        Me.CheckBoxNotesMatch.Size = New System.Drawing.Size(87, 20)
        Me.CheckBoxNotesMatch.TabIndex = 160
        Me.CheckBoxNotesMatch.Text = "Matching"
        Me.CheckBoxNotesMatch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxNotesMatch.UseVisualStyleBackColor = True
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1021, 537)
        Me.Controls.Add(Me.CheckBoxAddDateEnd)
        Me.Controls.Add(Me.TextBoxWebJpg)
        Me.Controls.Add(Me.ButtonTime)
        Me.Controls.Add(Me.WebJpgMaxHeight)
        Me.Controls.Add(Me.CheckBoxAddDate)
        Me.Controls.Add(Me.CheckBoxNotesMatch)
        Me.Controls.Add(Me.ButtonExifNotesBuild)
        Me.Controls.Add(Me.ButtonExifImgXNotesClean)
        Me.Controls.Add(Me.CheckBoxNoteFilter)
        Me.Controls.Add(Me.TextBoxNotesFilter)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonCountChecked)
        Me.Controls.Add(Me.LabelFilesSize)
        Me.Controls.Add(Me.CheckBoxImageScroll)
        Me.Controls.Add(Me.ButtonStop)
        Me.Controls.Add(Me.ComboBoxFilter)
        Me.Controls.Add(Me.LabelExpTime)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelSizeMax)
        Me.Controls.Add(Me.LabelSizeMin)
        Me.Controls.Add(Me.LabelDateEnd)
        Me.Controls.Add(Me.LabelDateBeg)
        Me.Controls.Add(Me.CheckBoxSizeFilter)
        Me.Controls.Add(Me.ListBoxErrors)
        Me.Controls.Add(Me.CheckBoxDoSubfolders)
        Me.Controls.Add(Me.CheckBoxFileFilter)
        Me.Controls.Add(Me.CheckBoxFolderFilter)
        Me.Controls.Add(Me.CheckBoxDateFilter)
        Me.Controls.Add(Me.TextBoxFolderFilter)
        Me.Controls.Add(Me.LabelFiles)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.LabelProgP)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TextBoxFileFilter)
        Me.Controls.Add(Me.ButtonInFwd)
        Me.Controls.Add(Me.ButtonInBack)
        Me.Controls.Add(Me.ButtonInUp)
        Me.Controls.Add(Me.LabelVer)
        Me.Controls.Add(Me.LabelStatus)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TextBoxFiles)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "MainPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.MainPos
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormMain"
        Me.Text = "Find Files in All sub folders"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.WebJpgMaxHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
