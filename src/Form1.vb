' Declares the state and the WithEvents control references of a Windows Forms window, along with
' its constructor and its disposal. Option Compare Text makes =, <>, Like and other string
' comparisons in this file case-insensitive, using text sort rules instead of binary order. Field
' initializers run after the base Form constructor and before the body of New, so every default
' below is already set when InitializeComponent runs. Dispose releases the components container
' and then hands off to the base Form.
Option Compare Text

Imports Microsoft.VisualBasic
Imports system.diagnostics
Imports System.String
Imports system.text
Imports system.io
Imports system.Net.Sockets
Imports system.math
Imports System.Threading
Imports Microsoft.Win32
Imports System.Security
Imports system.drawing
Imports System.Windows.Forms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Both SecureString password holders are created with the form, so characters can be appended
    ''' without a Nothing check. The user-name Strings beside them start as Nothing.
    ''' </summary>
    Public globalPromptWindowPassword_ As New Security.SecureString
    Public globalPromptWindowUser_ As String
    Public globalPromptWindowPrevPassword_ As New Security.SecureString
    Public globalPromptWindowPrevUser_ As String
    ''' <summary>
    ''' These flags are Public so code outside this class can set them, and both start False.
    ''' </summary>
    Public globalCallFromLoginForm_ As Boolean = False
    Public globalLoginFormEnterKeyDown_ As Boolean = False

    ''' <summary>
    ''' Private flag that starts False, so it is off until some code sets it.
    ''' </summary>
    Private globalEnableExecutionTracing_ As Boolean = False
    Private globalListviewArray_ As MyListviewStructs
    ''' <summary>
    ''' Starts at -1, which is outside any zero-based index range, so it can be told apart from a
    ''' real position until one is assigned.
    ''' </summary>
    Private globalCurrentListview_ As Integer = -1
    ''' <summary>
    ''' The text is kept in a field, not a Const, so code can replace it at run time. Its wording is
    ''' user-facing.
    ''' </summary>
    Private findCommandErrorMessage_ As String = "Search has reached the end of the supported command list. For the list of supported commands, please refer to the CommandXpress helpfile."
    ''' <summary>
    ''' Unlike most of the flags here, these two start True, so any check that tests them sees them
    ''' as set before any code has run.
    ''' </summary>
    Private globalDataGridComboBox_1_ChangeD_ As Boolean = True
    Private globalMultiInputTextModified_ As Boolean = True
    Private globalMultiInputTextProcessed_ As Boolean = False
    Private globalMultiInputTextPreviousValue_ As String
    Private globalMultiInputTextPreviousValueSnapped_ As Boolean = False
    ''' <summary>
    ''' These Booleans have no initializer, so they start at the Visual Basic default of False.
    ''' </summary>
    Private globalCallFromLastListview_ As Boolean
    Private globalCallFromResetListView_ As Boolean
    Private globalCallFromClearSelected_ As Boolean
    Private globalCallFromMultiInputTextChanged_ As Boolean
    ''' <summary>
    ''' Without an initializer this starts at 0, which is itself a valid zero-based index, unlike
    ''' the -1 used above.
    ''' </summary>
    Private globalLastListviewModifiedItemIndex_ As Integer
    Private LastCommandsListViewItemCustomData_ As ListviewItemSupplementaryDataStructArray
    ''' <summary>
    ''' In Visual Basic the bound (7) is the upper index, not the length, so this array and the one
    ''' declared further down each hold eight slots, 0 through 7, all starting at 0.
    ''' </summary>
    Private globalCommandsListviewPreviouslySelected_(7) As Integer
    Private globalNoExecute_ As Boolean
    ''' <summary>
    ''' A mutable field, not a constant, so the starting height of 209 can be overwritten at run
    ''' time.
    ''' </summary>
    Private globalLastCommandsListviewDefaultHeight_ As Integer = 209
    Private globalCommandsListviewCurrentlySelected_(7) As Integer
    Private globalMultiInputTextKeyDown_ As Boolean = False
    Private globalInitialInputTextBoxWidth_ As Integer
    ''' <summary>
    ''' Declared without bounds, so it is Nothing until it is assigned or resized with ReDim, and
    ''' reading an element before then throws.
    ''' </summary>
    Private currentMyListviewItemTree_() As MyListviewItemsStruct
    Private globalCurrentMyListviewItemsBranch_ As MyListviewItemsStruct
    Private globalCurrentMyListviewTreeIndex_ As Integer
    Private globalCallFromClearAndHideInputControls_ As Boolean
    Private globalCallFromLastCommandsListViewItemChecked_ As Boolean
    Private globalMultiinputTextNoProcessing_ As Boolean
    Private globalCallFromExposeAndPopulateNextListview_ As Boolean
    Private globalCallFromExecuteHelp_ As Boolean
    ''' <summary>
    ''' Public and starts True, the opposite default to the neighbouring flags.
    ''' </summary>
    Public globalFalseReturnPress_ As Boolean = True
    ''' <summary>
    ''' A Process object exists as soon as the form is built, so the field is never Nothing at
    ''' first. Creating it does not start any process.
    ''' </summary>
    Private process_ As Process = New Process
    ''' <summary>
    ''' The 100 is only a starting value, and it can be changed like any other field.
    ''' </summary>
    Private globalHistoryLevels_ As Integer = 100
    Private globalHistoryTree_ As MyCommandHistoryTreeStruct = New MyCommandHistoryTreeStruct
    ''' <summary>
    ''' Created with the form and Public, so other code can add entries to this collection at any
    ''' time.
    ''' </summary>
    Public globalAutocompleteStore_ As New AutoCompleteStringCollection
    ''' <summary>
    ''' Starts True, so the capture it controls is on from the beginning.
    ''' </summary>
    Private globalCaptureHistory_ As Boolean = True

    ''' <summary>
    ''' Declaring the field WithEvents means any Handles clause that names it follows whichever
    ''' MenuItem is assigned here, even if the assignment is replaced later.
    ''' </summary>
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' At class level, Dim gives the field Private access. It starts at 8 and is not a constant.
    ''' </summary>
    Dim globalControlsRightmargin_ As Integer = 8

    ''' <summary>
    ''' The designer-style container that Dispose releases. It stays Nothing if nothing assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent is the only call here, so the controls exist only after it returns, and
    ''' any code added to New that touches them has to come after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose (disposing True), not during
        ' finalization, and only when it was actually created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form is disposed last, even when disposing is False, so its own cleanup always
        ' runs.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Because every control field is WithEvents, assigning a new instance to one detaches the
    ''' Handles-bound event handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents FileMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents CutMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents CopyMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents PasteMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents AppendPipeMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents DSMenu As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents HelpSubMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CurrentUserStatusBox As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents UserLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ExecutionsLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripPanel1 As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents FindCommandButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CommandSearchTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ExecuteCommandButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteCommandButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ResetAllButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StopExecutionButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ClearOutputScreenButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TotalExecutionsStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CapslockStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NumlockToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CopySelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents HistoryContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ClearHistoryWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoryListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MultiInputTextContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandCategoryLabel As System.Windows.Forms.Label
    Friend WithEvents BG As System.Windows.Forms.PictureBox
    Friend WithEvents LastCommandsListView As System.Windows.Forms.ListView
    Friend WithEvents ExecutionTracingTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LastListviewContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ClearSelected As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearAllCheckboxesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CommandBoxContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CommandBoxCopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutomaticQuoteMarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutocompleteListBox As System.Windows.Forms.ListBox
    Friend WithEvents NavigationForwardButton As System.Windows.Forms.Button
    Friend WithEvents NavigationBackButton As System.Windows.Forms.Button
    Friend WithEvents ListviewPanel As System.Windows.Forms.Panel
    Friend WithEvents CommandBox As System.Windows.Forms.RichTextBox
    Friend WithEvents MultiInputText As System.Windows.Forms.TextBox
    Friend WithEvents InputCheckGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents InputCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CommandsListView1GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CommandsListView1 As System.Windows.Forms.ListView
    Friend WithEvents CommandsListView3GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CommandsListView3 As System.Windows.Forms.ListView
    Friend WithEvents CommandsListView2GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CommandsListView2 As System.Windows.Forms.ListView
    Friend WithEvents LastCommandsListViewGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This field's type comes from the Microsoft.CLRAdmin namespace rather than
    ''' System.Windows.Forms, so that assembly has to be referenced for the class to compile.
    ''' </summary>
    Friend WithEvents DataGridComboBox1 As Microsoft.CLRAdmin.DataGridComboBox
    Friend WithEvents DataGridComboBox1GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents MultiInputTextGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents CommandsListView4GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CommandsListView4 As System.Windows.Forms.ListView
    Friend WithEvents CommandsListView5GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CommandsListView5 As System.Windows.Forms.ListView
    Friend WithEvents CommandsListView6GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CommandsListView6 As System.Windows.Forms.ListView
    ''' <summary>
    ''' The last field declared here is a TextBox, and like the other controls it is Nothing until
    ''' it is assigned.
    ''' </summary>
    Friend WithEvents BufferTextBox1 As System.Windows.Forms.TextBox
End Class
