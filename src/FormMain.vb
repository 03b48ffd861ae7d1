' Declares part of the application's main Windows Forms window: its menu items, a check box, the
' form-wide state, the constructor and disposal. The fields keep folder paths, window sizes,
' counters, date and size filter bounds and fixed-size file-name buffers, so the form's other
' members share data through them instead of passing arguments. The constructor builds the
' designer controls first, and disposal releases the designer's component container before the
' base form cleans up.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Binary

Imports ImageMagick

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CopySelectedFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteSelectedFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PasteSelectedFileToCopyFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBoxAddDateEnd As System.Windows.Forms.CheckBox
    Friend WithEvents ViewImageUsingExifImgXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Dim Ver As String = "v2.12"
    Dim Vdate As String = "13-Mar-2023"

    ''' <summary>
    ''' Declared WithEvents so that handlers with a Handles clause for it attach automatically; a
    ''' BackgroundWorker runs its work off the UI thread.
    ''' </summary>
    Private WithEvents FileWorker As System.ComponentModel.BackgroundWorker

    Public HistWidth As Integer
    Public HistHeight As Integer
    Public ImageWidth As Integer
    Public ImageHeight As Integer
    Public NotesWidth As Integer
    Public NotesHeight As Integer
    Public FormatWidth As Integer
    Public FormatHeight As Integer
    Public NotesName As String
    Public Notes() As String
    Public NoteString As String = ""
    Public NotesFolder As String
    Public InputFolder As String
    Public OutputFolder As String
    Private ImageName As String          ' This is the user selected file to display
    Private TotalSize As Single
    Private Rows As Integer = 0
    Private RowCur As Integer
    Private FileOp As Integer = 0
    Private Sel As Boolean = True
    Private SelMarked As Boolean = True
    Private ExitButtonPressed As Boolean = False
    Private StopFileOp As Boolean = False
    Private TifBmpCount As Integer = 0
    Private JpgWebCount As Integer = 0
    Private ClickFindMsg As String = "Click on the 'Magnify Glass' tool to apply Input Filter"
    Private AutoFindChecked As String = "Auto Find Files option is ON" & vbCrLf & "Click to toggle"
    Private AutoFindUnchecked As String = "Auto Find Files option is OFF" & vbCrLf & "Click to toggle"
    Private ImageTopChecked As String = "Image window always on top YES" & vbCrLf & "Click to toggle"
    Private ImageTopUnchecked As String = "Image window always on top NO" & vbCrLf & "Click to toggle"
    Private NotesChecked As String = "Exif_ImgX Notes displayed for images YES" & vbCrLf & "Click to toggle"
    Private NotesUnchecked As String = "Exif_ImgX Notes displayed for images NO" & vbCrLf & "Click to toggle"
    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds 1001 paths, 0 to 1000; FolderInPos and
    ''' FolderInMaxI start at -1, one below the first valid index.
    ''' </summary>
    Private FolderInHist(1000) As String
    Public FolderInPos As Integer = -1
    Public FolderInMaxI As Integer = -1
    Public BegDate As Date
    Public EndDate As Date
    Public SizeMin As Long
    Public SizeMax As Long
    Private Selected As Integer = 0
    Private FileMax As Integer = 0
    Private OpTypeCur As String = ""
    Private FileBefore As String = ""
    Private FileBeforeOnly As String = ""
    Private FileAfter As String = ""
    Private FileDate As String = ""
    Private LastExtProgram As String = ""
    Private RowColorIndex As Integer = 0
    ''' <summary>
    ''' Three slots, indexes 0 to 2, while MaxRowColors starts at 1.
    ''' </summary>
    Private RowColor(2) As Color
    Private MaxRowColors As Integer = 1
    ''' <summary>
    ''' Seven slots, indexes 0 to 6.
    ''' </summary>
    Private rowdata(6) As String
    Private CellEnter As Boolean = False
    ''' <summary>
    ''' Fixed at 50001 slots, 0 to 50000; the array is not grown here, so the last usable index is
    ''' 50000.
    ''' </summary>
    Private NoteImageFiles(50000) As String
    Private NoteImageFileLast As Integer
    Private NotFound As Boolean = True
    Private NoteF As String
    Private NoteFound As Boolean
    Private NotesNewCount As Integer
    Public PicStyle As Integer                          ' Large, Small, Small with AddNewNotes
    Public NotesFrm As Boolean
    'Copy and Move functionality
    Private CopyFiles(50000) As String
    Private PasteFiles(50000) As String
    Private CutFiles As Boolean = False
    Private NumCutFiles As Integer
    Private CutPasteInput As String

    ''' <summary>
    ''' InitializeComponent creates and wires the controls, so any code that touches a control field
    ''' must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the component container
        ' throws.
        Try
            ' disposing is False on the finalizer path, where managed objects must not be touched;
            ' components stays Nothing when the designer added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
