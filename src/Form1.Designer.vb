Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.CommandBox = New System.Windows.Forms.RichTextBox
        Me.CommandBoxContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CommandBoxCopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DataGridComboBox1 = New Microsoft.CLRAdmin.DataGridComboBox
        Me.ListviewPanel = New System.Windows.Forms.Panel
        Me.ToolStripPanel1 = New System.Windows.Forms.ToolStripPanel
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.FindCommandButton = New System.Windows.Forms.ToolStripButton
        Me.CommandSearchTextBox = New System.Windows.Forms.ToolStripTextBox
        Me.ExecuteCommandButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.PasteCommandButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ResetAllButton = New System.Windows.Forms.ToolStripButton
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.StopExecutionButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ClearOutputScreenButton = New System.Windows.Forms.ToolStripButton
        Me.AutocompleteListBox = New System.Windows.Forms.ListBox
        Me.HistoryListView = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.HistoryContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopySelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearHistoryWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CommandsListView6GroupBox = New System.Windows.Forms.GroupBox
        Me.CommandsListView6 = New System.Windows.Forms.ListView
        Me.CommandsListView4GroupBox = New System.Windows.Forms.GroupBox
        Me.CommandsListView4 = New System.Windows.Forms.ListView
        Me.CommandsListView5GroupBox = New System.Windows.Forms.GroupBox
        Me.CommandsListView5 = New System.Windows.Forms.ListView
        Me.LastCommandsListViewGroupBox = New System.Windows.Forms.GroupBox
        Me.LastCommandsListView = New System.Windows.Forms.ListView
        Me.LastListviewContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClearSelected = New System.Windows.Forms.ToolStripMenuItem
        Me.AutomaticQuoteMarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearAllCheckboxesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MultiInputTextGroupBox = New System.Windows.Forms.GroupBox
        Me.MultiInputText = New System.Windows.Forms.TextBox
        Me.MultiInputTextContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.DataGridComboBox1GroupBox = New System.Windows.Forms.GroupBox
        Me.InputCheckGroupBox = New System.Windows.Forms.GroupBox
        Me.InputCheckBox = New System.Windows.Forms.CheckBox
        Me.CommandsListView3GroupBox = New System.Windows.Forms.GroupBox
        Me.CommandsListView3 = New System.Windows.Forms.ListView
        Me.CommandsListView2GroupBox = New System.Windows.Forms.GroupBox
        Me.CommandsListView2 = New System.Windows.Forms.ListView
        Me.CommandsListView1GroupBox = New System.Windows.Forms.GroupBox
        Me.CommandsListView1 = New System.Windows.Forms.ListView
        Me.CommandCategoryLabel = New System.Windows.Forms.Label
        Me.NavigationForwardButton = New System.Windows.Forms.Button
        Me.NavigationBackButton = New System.Windows.Forms.Button
        Me.ExecutionTracingTextBox = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.BG = New System.Windows.Forms.PictureBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.BufferTextBox1 = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.UserLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.CurrentUserStatusBox = New System.Windows.Forms.ToolStripStatusLabel
        Me.ExecutionsLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.TotalExecutionsStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.CapslockStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.NumlockToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.FileMenuItem = New System.Windows.Forms.MenuItem
        Me.CutMenuItem = New System.Windows.Forms.MenuItem
        Me.CopyMenuItem = New System.Windows.Forms.MenuItem
        Me.PasteMenuItem = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.AppendPipeMenuItem = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.DSMenu = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.HelpSubMenuItem = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.CommandBoxContextMenu.SuspendLayout()
        Me.ListviewPanel.SuspendLayout()
        Me.ToolStripPanel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.HistoryContextMenuStrip.SuspendLayout()
        Me.CommandsListView6GroupBox.SuspendLayout()
        Me.CommandsListView4GroupBox.SuspendLayout()
        Me.CommandsListView5GroupBox.SuspendLayout()
        Me.LastCommandsListViewGroupBox.SuspendLayout()
        Me.LastListviewContextMenuStrip.SuspendLayout()
        Me.MultiInputTextGroupBox.SuspendLayout()
        Me.MultiInputTextContextMenuStrip.SuspendLayout()
        Me.DataGridComboBox1GroupBox.SuspendLayout()
        Me.InputCheckGroupBox.SuspendLayout()
        Me.CommandsListView3GroupBox.SuspendLayout()
        Me.CommandsListView2GroupBox.SuspendLayout()
        Me.CommandsListView1GroupBox.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CommandBox
        '
        Me.CommandBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.CommandBox.ContextMenuStrip = Me.CommandBoxContextMenu
        Me.CommandBox.DetectUrls = False
        Me.CommandBox.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBox.Location = New System.Drawing.Point(1, 274)
        Me.CommandBox.Name = "CommandBox"
        Me.CommandBox.ReadOnly = True
        Me.CommandBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.CommandBox.Size = New System.Drawing.Size(778, 66)
        Me.CommandBox.TabIndex = 17
        Me.CommandBox.Text = ""
        '
        'CommandBoxContextMenu
        '
        Me.CommandBoxContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommandBoxCopyToolStripMenuItem})
        Me.CommandBoxContextMenu.Name = "CommandBoxContextMenu"
        Me.CommandBoxContextMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CommandBoxContextMenu.ShowImageMargin = False
        Me.CommandBoxContextMenu.Size = New System.Drawing.Size(86, 26)
        '
        'CommandBoxCopyToolStripMenuItem
        '
        Me.CommandBoxCopyToolStripMenuItem.Enabled = False
        Me.CommandBoxCopyToolStripMenuItem.Name = "CommandBoxCopyToolStripMenuItem"
        Me.CommandBoxCopyToolStripMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.CommandBoxCopyToolStripMenuItem.Text = "Copy"
        '
        'DataGridComboBox1
        '
        Me.DataGridComboBox1.DropDownHeight = 206
        Me.DataGridComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DataGridComboBox1.IntegralHeight = False
        Me.DataGridComboBox1.Location = New System.Drawing.Point(4, 9)
        Me.DataGridComboBox1.Name = "DataGridComboBox1"
        Me.DataGridComboBox1.Size = New System.Drawing.Size(213, 21)
        Me.DataGridComboBox1.TabIndex = 15
        '
        'ListviewPanel
        '
        Me.ListviewPanel.BackColor = System.Drawing.SystemColors.Control
        Me.ListviewPanel.Controls.Add(Me.ToolStripPanel1)
        Me.ListviewPanel.Controls.Add(Me.AutocompleteListBox)
        Me.ListviewPanel.Controls.Add(Me.HistoryListView)
        Me.ListviewPanel.Controls.Add(Me.CommandBox)
        Me.ListviewPanel.Controls.Add(Me.CommandsListView6GroupBox)
        Me.ListviewPanel.Controls.Add(Me.CommandsListView4GroupBox)
        Me.ListviewPanel.Controls.Add(Me.CommandsListView5GroupBox)
        Me.ListviewPanel.Controls.Add(Me.LastCommandsListViewGroupBox)
        Me.ListviewPanel.Controls.Add(Me.CommandsListView3GroupBox)
        Me.ListviewPanel.Controls.Add(Me.CommandsListView2GroupBox)
        Me.ListviewPanel.Controls.Add(Me.CommandsListView1GroupBox)
        Me.ListviewPanel.Controls.Add(Me.NavigationForwardButton)
        Me.ListviewPanel.Controls.Add(Me.NavigationBackButton)
        Me.ListviewPanel.Controls.Add(Me.ExecutionTracingTextBox)
        Me.ListviewPanel.Controls.Add(Me.PictureBox1)
        Me.ListviewPanel.Controls.Add(Me.BG)
        Me.ListviewPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListviewPanel.Location = New System.Drawing.Point(0, 0)
        Me.ListviewPanel.Name = "ListviewPanel"
        Me.ListviewPanel.Size = New System.Drawing.Size(782, 411)
        Me.ListviewPanel.TabIndex = 0
        '
        'ToolStripPanel1
        '
        Me.ToolStripPanel1.Controls.Add(Me.ToolStrip2)
        Me.ToolStripPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStripPanel1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripPanel1.MaximumSize = New System.Drawing.Size(782, 25)
        Me.ToolStripPanel1.MinimumSize = New System.Drawing.Size(782, 25)
        Me.ToolStripPanel1.Name = "ToolStripPanel1"
        Me.ToolStripPanel1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.ToolStripPanel1.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolStripPanel1.Size = New System.Drawing.Size(782, 25)
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindCommandButton, Me.CommandSearchTextBox, Me.ExecuteCommandButton, Me.ToolStripSeparator2, Me.PasteCommandButton, Me.ToolStripSeparator3, Me.ResetAllButton, Me.CutToolStripButton, Me.CopyToolStripButton, Me.PasteToolStripButton, Me.StopExecutionButton, Me.ToolStripSeparator5, Me.ClearOutputScreenButton})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(782, 25)
        Me.ToolStrip2.Stretch = True
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'FindCommandButton
        '
        Me.FindCommandButton.Enabled = False
        Me.FindCommandButton.Image = My.Resources.Resources.findbuttonicon
        Me.FindCommandButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FindCommandButton.Name = "FindCommandButton"
        Me.FindCommandButton.Size = New System.Drawing.Size(58, 22)
        Me.FindCommandButton.Text = "Find >"
        Me.FindCommandButton.ToolTipText = "Find a command"
        '
        'CommandSearchTextBox
        '
        Me.CommandSearchTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CommandSearchTextBox.Margin = New System.Windows.Forms.Padding(1, 0, 20, 0)
        Me.CommandSearchTextBox.Name = "CommandSearchTextBox"
        Me.CommandSearchTextBox.Size = New System.Drawing.Size(125, 25)
        'Mono lays a ToolStripTextBox out at its TextBox's preferred width, which it gives as 0
        Me.CommandSearchTextBox.TextBox.MinimumSize = New System.Drawing.Size(125, 0)
        Me.CommandSearchTextBox.ToolTipText = "Provide root of command to find"
        '
        'ExecuteCommandButton
        '
        Me.ExecuteCommandButton.Enabled = False
        Me.ExecuteCommandButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExecuteCommandButton.ForeColor = System.Drawing.Color.Red
        Me.ExecuteCommandButton.Image = My.Resources.Resources.enterbuttonicon
        Me.ExecuteCommandButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExecuteCommandButton.Name = "ExecuteCommandButton"
        Me.ExecuteCommandButton.Size = New System.Drawing.Size(74, 22)
        Me.ExecuteCommandButton.Text = "EXECUTE"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'PasteCommandButton
        '
        Me.PasteCommandButton.Enabled = False
        Me.PasteCommandButton.Image = My.Resources.Resources.paste2
        Me.PasteCommandButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteCommandButton.Name = "PasteCommandButton"
        Me.PasteCommandButton.Size = New System.Drawing.Size(54, 22)
        Me.PasteCommandButton.Text = "Paste"
        Me.PasteCommandButton.ToolTipText = "Paste in command window without executing"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ResetAllButton
        '
        Me.ResetAllButton.Enabled = False
        Me.ResetAllButton.Image = My.Resources.Resources.reset
        Me.ResetAllButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResetAllButton.Margin = New System.Windows.Forms.Padding(0, 1, 30, 2)
        Me.ResetAllButton.Name = "ResetAllButton"
        Me.ResetAllButton.Size = New System.Drawing.Size(55, 22)
        Me.ResetAllButton.Text = "Reset"
        Me.ResetAllButton.ToolTipText = "Clear and uncheck all switches"
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutToolStripButton.Image = CType(resources.GetObject("CutToolStripButton.Image"), System.Drawing.Image)
        Me.CutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripButton.Name = "CutToolStripButton"
        Me.CutToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CutToolStripButton.Text = "C&ut"
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStripButton.Image = CType(resources.GetObject("CopyToolStripButton.Image"), System.Drawing.Image)
        Me.CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CopyToolStripButton.Text = "&Copy"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStripButton.Image = CType(resources.GetObject("PasteToolStripButton.Image"), System.Drawing.Image)
        Me.PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PasteToolStripButton.Text = "&Paste"
        '
        'StopExecutionButton
        '
        Me.StopExecutionButton.Image = My.Resources.Resources._stop
        Me.StopExecutionButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StopExecutionButton.Margin = New System.Windows.Forms.Padding(30, 1, 0, 2)
        Me.StopExecutionButton.Name = "StopExecutionButton"
        Me.StopExecutionButton.Size = New System.Drawing.Size(49, 22)
        Me.StopExecutionButton.Text = "Stop"
        Me.StopExecutionButton.ToolTipText = "Execute control-c"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ClearOutputScreenButton
        '
        Me.ClearOutputScreenButton.Image = My.Resources.Resources.Monitor
        Me.ClearOutputScreenButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ClearOutputScreenButton.Margin = New System.Windows.Forms.Padding(0, 1, 20, 2)
        Me.ClearOutputScreenButton.Name = "ClearOutputScreenButton"
        Me.ClearOutputScreenButton.Size = New System.Drawing.Size(45, 22)
        Me.ClearOutputScreenButton.Text = "CLS"
        Me.ClearOutputScreenButton.ToolTipText = "Clear Command prompt window"
        '
        'AutocompleteListBox
        '
        Me.AutocompleteListBox.BackColor = System.Drawing.SystemColors.Window
        Me.AutocompleteListBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AutocompleteListBox.CausesValidation = False
        Me.AutocompleteListBox.Items.AddRange(New Object() {"one", "two ", "three", "four", "five", "six", "seven", "eight", "nine ", "ten", "eleven", "twelve", "thirteen", "fourteen", "fifteen"})
        Me.AutocompleteListBox.Location = New System.Drawing.Point(557, 262)
        Me.AutocompleteListBox.Name = "AutocompleteListBox"
        Me.AutocompleteListBox.Size = New System.Drawing.Size(218, 15)
        Me.AutocompleteListBox.TabIndex = 1069
        Me.AutocompleteListBox.TabStop = False
        Me.AutocompleteListBox.Visible = False
        '
        'HistoryListView
        '
        Me.HistoryListView.AutoArrange = False
        Me.HistoryListView.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HistoryListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.HistoryListView.ContextMenuStrip = Me.HistoryContextMenuStrip
        Me.HistoryListView.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HistoryListView.ForeColor = System.Drawing.Color.White
        Me.HistoryListView.FullRowSelect = True
        Me.HistoryListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.HistoryListView.HideSelection = False
        Me.HistoryListView.Location = New System.Drawing.Point(0, 341)
        Me.HistoryListView.Name = "HistoryListView"
        Me.HistoryListView.ShowGroups = False
        Me.HistoryListView.Size = New System.Drawing.Size(778, 18)
        Me.HistoryListView.TabIndex = 1071
        Me.HistoryListView.UseCompatibleStateImageBehavior = False
        Me.HistoryListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 750
        '
        'HistoryContextMenuStrip
        '
        Me.HistoryContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopySelectedToolStripMenuItem, Me.ClearHistoryWindowToolStripMenuItem})
        Me.HistoryContextMenuStrip.Name = "HistoryContextMenuStrip"
        Me.HistoryContextMenuStrip.ShowImageMargin = False
        Me.HistoryContextMenuStrip.Size = New System.Drawing.Size(161, 48)
        '
        'CopySelectedToolStripMenuItem
        '
        Me.CopySelectedToolStripMenuItem.Enabled = False
        Me.CopySelectedToolStripMenuItem.Name = "CopySelectedToolStripMenuItem"
        Me.CopySelectedToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.CopySelectedToolStripMenuItem.Text = "Copy selected"
        '
        'ClearHistoryWindowToolStripMenuItem
        '
        Me.ClearHistoryWindowToolStripMenuItem.Enabled = False
        Me.ClearHistoryWindowToolStripMenuItem.Name = "ClearHistoryWindowToolStripMenuItem"
        Me.ClearHistoryWindowToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ClearHistoryWindowToolStripMenuItem.Text = "Clear history window"
        '
        'CommandsListView6GroupBox
        '
        Me.CommandsListView6GroupBox.Controls.Add(Me.CommandsListView6)
        Me.CommandsListView6GroupBox.Location = New System.Drawing.Point(461, 20)
        Me.CommandsListView6GroupBox.Name = "CommandsListView6GroupBox"
        Me.CommandsListView6GroupBox.Size = New System.Drawing.Size(92, 252)
        Me.CommandsListView6GroupBox.TabIndex = 6
        Me.CommandsListView6GroupBox.TabStop = False
        Me.CommandsListView6GroupBox.Visible = False
        '
        'CommandsListView6
        '
        Me.CommandsListView6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandsListView6.Location = New System.Drawing.Point(4, 10)
        Me.CommandsListView6.MultiSelect = False
        Me.CommandsListView6.Name = "CommandsListView6"
        Me.CommandsListView6.Size = New System.Drawing.Size(84, 238)
        Me.CommandsListView6.TabIndex = 3
        Me.CommandsListView6.UseCompatibleStateImageBehavior = False
        Me.CommandsListView6.View = System.Windows.Forms.View.List
        '
        'CommandsListView4GroupBox
        '
        Me.CommandsListView4GroupBox.Controls.Add(Me.CommandsListView4)
        Me.CommandsListView4GroupBox.Location = New System.Drawing.Point(277, 20)
        Me.CommandsListView4GroupBox.Name = "CommandsListView4GroupBox"
        Me.CommandsListView4GroupBox.Size = New System.Drawing.Size(92, 252)
        Me.CommandsListView4GroupBox.TabIndex = 4
        Me.CommandsListView4GroupBox.TabStop = False
        Me.CommandsListView4GroupBox.Visible = False
        '
        'CommandsListView4
        '
        Me.CommandsListView4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandsListView4.Location = New System.Drawing.Point(4, 10)
        Me.CommandsListView4.MultiSelect = False
        Me.CommandsListView4.Name = "CommandsListView4"
        Me.CommandsListView4.Size = New System.Drawing.Size(84, 238)
        Me.CommandsListView4.TabIndex = 0
        Me.CommandsListView4.UseCompatibleStateImageBehavior = False
        Me.CommandsListView4.View = System.Windows.Forms.View.List
        '
        'CommandsListView5GroupBox
        '
        Me.CommandsListView5GroupBox.Controls.Add(Me.CommandsListView5)
        Me.CommandsListView5GroupBox.Location = New System.Drawing.Point(369, 20)
        Me.CommandsListView5GroupBox.Name = "CommandsListView5GroupBox"
        Me.CommandsListView5GroupBox.Size = New System.Drawing.Size(92, 252)
        Me.CommandsListView5GroupBox.TabIndex = 5
        Me.CommandsListView5GroupBox.TabStop = False
        Me.CommandsListView5GroupBox.Visible = False
        '
        'CommandsListView5
        '
        Me.CommandsListView5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandsListView5.Location = New System.Drawing.Point(4, 10)
        Me.CommandsListView5.MultiSelect = False
        Me.CommandsListView5.Name = "CommandsListView5"
        Me.CommandsListView5.Size = New System.Drawing.Size(84, 238)
        Me.CommandsListView5.TabIndex = 3
        Me.CommandsListView5.UseCompatibleStateImageBehavior = False
        Me.CommandsListView5.View = System.Windows.Forms.View.List
        '
        'LastCommandsListViewGroupBox
        '
        Me.LastCommandsListViewGroupBox.Controls.Add(Me.LastCommandsListView)
        Me.LastCommandsListViewGroupBox.Controls.Add(Me.MultiInputTextGroupBox)
        Me.LastCommandsListViewGroupBox.Controls.Add(Me.DataGridComboBox1GroupBox)
        Me.LastCommandsListViewGroupBox.Controls.Add(Me.InputCheckGroupBox)
        Me.LastCommandsListViewGroupBox.Location = New System.Drawing.Point(553, 20)
        Me.LastCommandsListViewGroupBox.Name = "LastCommandsListViewGroupBox"
        Me.LastCommandsListViewGroupBox.Size = New System.Drawing.Size(228, 252)
        Me.LastCommandsListViewGroupBox.TabIndex = 8
        Me.LastCommandsListViewGroupBox.TabStop = False
        Me.LastCommandsListViewGroupBox.Visible = False
        '
        'LastCommandsListView
        '
        Me.LastCommandsListView.CheckBoxes = True
        Me.LastCommandsListView.ContextMenuStrip = Me.LastListviewContextMenuStrip
        Me.LastCommandsListView.GridLines = True
        Me.LastCommandsListView.Location = New System.Drawing.Point(4, 10)
        Me.LastCommandsListView.MultiSelect = False
        Me.LastCommandsListView.Name = "LastCommandsListView"
        Me.LastCommandsListView.Size = New System.Drawing.Size(221, 209)
        Me.LastCommandsListView.TabIndex = 9
        Me.LastCommandsListView.UseCompatibleStateImageBehavior = False
        Me.LastCommandsListView.View = System.Windows.Forms.View.List
        '
        'LastListviewContextMenuStrip
        '
        Me.LastListviewContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearSelected, Me.AutomaticQuoteMarksToolStripMenuItem, Me.ClearAllCheckboxesToolStripMenuItem})
        Me.LastListviewContextMenuStrip.Name = "LastCommandsListviewContextMenuStrip"
        Me.LastListviewContextMenuStrip.ShowCheckMargin = True
        Me.LastListviewContextMenuStrip.ShowImageMargin = False
        Me.LastListviewContextMenuStrip.Size = New System.Drawing.Size(157, 70)
        '
        'ClearSelected
        '
        Me.ClearSelected.Name = "ClearSelected"
        Me.ClearSelected.Size = New System.Drawing.Size(156, 22)
        Me.ClearSelected.Text = "Reset selected"
        '
        'AutomaticQuoteMarksToolStripMenuItem
        '
        Me.AutomaticQuoteMarksToolStripMenuItem.CheckOnClick = True
        Me.AutomaticQuoteMarksToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AutomaticQuoteMarksToolStripMenuItem.Name = "AutomaticQuoteMarksToolStripMenuItem"
        Me.AutomaticQuoteMarksToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.AutomaticQuoteMarksToolStripMenuItem.Text = "AutoQuote"
        Me.AutomaticQuoteMarksToolStripMenuItem.Visible = False
        '
        'ClearAllCheckboxesToolStripMenuItem
        '
        Me.ClearAllCheckboxesToolStripMenuItem.Name = "ClearAllCheckboxesToolStripMenuItem"
        Me.ClearAllCheckboxesToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ClearAllCheckboxesToolStripMenuItem.Text = "Uncheck all"
        '
        'MultiInputTextGroupBox
        '
        Me.MultiInputTextGroupBox.Controls.Add(Me.MultiInputText)
        Me.MultiInputTextGroupBox.Controls.Add(Me.BrowseButton)
        Me.MultiInputTextGroupBox.Location = New System.Drawing.Point(4, 215)
        Me.MultiInputTextGroupBox.Name = "MultiInputTextGroupBox"
        Me.MultiInputTextGroupBox.Size = New System.Drawing.Size(221, 33)
        Me.MultiInputTextGroupBox.TabIndex = 10
        Me.MultiInputTextGroupBox.TabStop = False
        Me.MultiInputTextGroupBox.Visible = False
        '
        'MultiInputText
        '
        Me.MultiInputText.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.MultiInputText.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.MultiInputText.ContextMenuStrip = Me.MultiInputTextContextMenuStrip
        'Mono's TextBox shows its own menu instead of the ContextMenuStrip while it has a ContextMenu
        Me.MultiInputText.ContextMenu = Nothing
        Me.MultiInputText.Location = New System.Drawing.Point(4, 9)
        Me.MultiInputText.Name = "MultiInputText"
        Me.MultiInputText.Size = New System.Drawing.Size(214, 20)
        Me.MultiInputText.TabIndex = 11
        '
        'MultiInputTextContextMenuStrip
        '
        Me.MultiInputTextContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ClearToolStripMenuItem})
        Me.MultiInputTextContextMenuStrip.Name = "MultiInputTextContextMenuStrip"
        Me.MultiInputTextContextMenuStrip.ShowImageMargin = False
        Me.MultiInputTextContextMenuStrip.Size = New System.Drawing.Size(88, 92)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Enabled = False
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(87, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Enabled = False
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(87, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Enabled = False
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(87, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Enabled = False
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(87, 22)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'BrowseButton
        '
        Me.BrowseButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseButton.Location = New System.Drawing.Point(152, 9)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(66, 20)
        Me.BrowseButton.TabIndex = 12
        Me.BrowseButton.Text = "Browse"
        '
        'DataGridComboBox1GroupBox
        '
        Me.DataGridComboBox1GroupBox.Controls.Add(Me.DataGridComboBox1)
        Me.DataGridComboBox1GroupBox.Location = New System.Drawing.Point(4, 215)
        Me.DataGridComboBox1GroupBox.Name = "DataGridComboBox1GroupBox"
        Me.DataGridComboBox1GroupBox.Size = New System.Drawing.Size(221, 33)
        Me.DataGridComboBox1GroupBox.TabIndex = 14
        Me.DataGridComboBox1GroupBox.TabStop = False
        Me.DataGridComboBox1GroupBox.Visible = False
        '
        'InputCheckGroupBox
        '
        Me.InputCheckGroupBox.Controls.Add(Me.InputCheckBox)
        Me.InputCheckGroupBox.Location = New System.Drawing.Point(4, 215)
        Me.InputCheckGroupBox.Name = "InputCheckGroupBox"
        Me.InputCheckGroupBox.Size = New System.Drawing.Size(84, 33)
        Me.InputCheckGroupBox.TabIndex = 12
        Me.InputCheckGroupBox.TabStop = False
        Me.InputCheckGroupBox.Visible = False
        '
        'InputCheckBox
        '
        Me.InputCheckBox.Location = New System.Drawing.Point(8, 12)
        Me.InputCheckBox.Name = "InputCheckBox"
        Me.InputCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.InputCheckBox.TabIndex = 13
        Me.InputCheckBox.Text = "On/Off"
        '
        'CommandsListView3GroupBox
        '
        Me.CommandsListView3GroupBox.Controls.Add(Me.CommandsListView3)
        Me.CommandsListView3GroupBox.Location = New System.Drawing.Point(185, 20)
        Me.CommandsListView3GroupBox.Name = "CommandsListView3GroupBox"
        Me.CommandsListView3GroupBox.Size = New System.Drawing.Size(92, 252)
        Me.CommandsListView3GroupBox.TabIndex = 3
        Me.CommandsListView3GroupBox.TabStop = False
        Me.CommandsListView3GroupBox.Visible = False
        '
        'CommandsListView3
        '
        Me.CommandsListView3.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.CommandsListView3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandsListView3.GridLines = True
        Me.CommandsListView3.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.CommandsListView3.Location = New System.Drawing.Point(4, 10)
        Me.CommandsListView3.MultiSelect = False
        Me.CommandsListView3.Name = "CommandsListView3"
        Me.CommandsListView3.Size = New System.Drawing.Size(84, 238)
        Me.CommandsListView3.TabIndex = 3
        Me.CommandsListView3.UseCompatibleStateImageBehavior = False
        Me.CommandsListView3.View = System.Windows.Forms.View.List
        '
        'CommandsListView2GroupBox
        '
        Me.CommandsListView2GroupBox.Controls.Add(Me.CommandsListView2)
        Me.CommandsListView2GroupBox.Location = New System.Drawing.Point(93, 20)
        Me.CommandsListView2GroupBox.Name = "CommandsListView2GroupBox"
        Me.CommandsListView2GroupBox.Size = New System.Drawing.Size(92, 252)
        Me.CommandsListView2GroupBox.TabIndex = 2
        Me.CommandsListView2GroupBox.TabStop = False
        Me.CommandsListView2GroupBox.Visible = False
        '
        'CommandsListView2
        '
        Me.CommandsListView2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandsListView2.GridLines = True
        Me.CommandsListView2.Location = New System.Drawing.Point(4, 10)
        Me.CommandsListView2.MultiSelect = False
        Me.CommandsListView2.Name = "CommandsListView2"
        Me.CommandsListView2.ShowItemToolTips = True
        Me.CommandsListView2.Size = New System.Drawing.Size(84, 238)
        Me.CommandsListView2.TabIndex = 2
        Me.CommandsListView2.UseCompatibleStateImageBehavior = False
        Me.CommandsListView2.View = System.Windows.Forms.View.List
        '
        'CommandsListView1GroupBox
        '
        Me.CommandsListView1GroupBox.Controls.Add(Me.CommandsListView1)
        Me.CommandsListView1GroupBox.Controls.Add(Me.CommandCategoryLabel)
        Me.CommandsListView1GroupBox.Location = New System.Drawing.Point(1, 20)
        Me.CommandsListView1GroupBox.Name = "CommandsListView1GroupBox"
        Me.CommandsListView1GroupBox.Size = New System.Drawing.Size(92, 252)
        Me.CommandsListView1GroupBox.TabIndex = 1
        Me.CommandsListView1GroupBox.TabStop = False
        Me.CommandsListView1GroupBox.Visible = False
        '
        'CommandsListView1
        '
        Me.CommandsListView1.BackColor = System.Drawing.Color.White
        Me.CommandsListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandsListView1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CommandsListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.CommandsListView1.Location = New System.Drawing.Point(4, 43)
        Me.CommandsListView1.MultiSelect = False
        Me.CommandsListView1.Name = "CommandsListView1"
        Me.CommandsListView1.ShowGroups = False
        Me.CommandsListView1.Size = New System.Drawing.Size(84, 205)
        Me.CommandsListView1.TabIndex = 1
        Me.CommandsListView1.UseCompatibleStateImageBehavior = False
        Me.CommandsListView1.View = System.Windows.Forms.View.List
        '
        'CommandCategoryLabel
        '
        Me.CommandCategoryLabel.BackColor = System.Drawing.Color.LightYellow
        Me.CommandCategoryLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CommandCategoryLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandCategoryLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandCategoryLabel.Location = New System.Drawing.Point(4, 10)
        Me.CommandCategoryLabel.Name = "CommandCategoryLabel"
        Me.CommandCategoryLabel.Size = New System.Drawing.Size(84, 31)
        Me.CommandCategoryLabel.TabIndex = 0
        Me.CommandCategoryLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NavigationForwardButton
        '
        Me.NavigationForwardButton.Enabled = False
        Me.NavigationForwardButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationForwardButton.ForeColor = System.Drawing.Color.Blue
        Me.NavigationForwardButton.Location = New System.Drawing.Point(847, 465)
        Me.NavigationForwardButton.Name = "NavigationForwardButton"
        Me.NavigationForwardButton.Size = New System.Drawing.Size(44, 22)
        Me.NavigationForwardButton.TabIndex = 1065
        Me.NavigationForwardButton.Text = ">>"
        Me.NavigationForwardButton.UseVisualStyleBackColor = True
        Me.NavigationForwardButton.Visible = False
        '
        'NavigationBackButton
        '
        Me.NavigationBackButton.Enabled = False
        Me.NavigationBackButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationBackButton.ForeColor = System.Drawing.Color.Blue
        Me.NavigationBackButton.Location = New System.Drawing.Point(797, 465)
        Me.NavigationBackButton.Name = "NavigationBackButton"
        Me.NavigationBackButton.Size = New System.Drawing.Size(44, 22)
        Me.NavigationBackButton.TabIndex = 1065
        Me.NavigationBackButton.Text = "<<"
        Me.NavigationBackButton.UseVisualStyleBackColor = True
        Me.NavigationBackButton.Visible = False
        '
        'ExecutionTracingTextBox
        '
        Me.ExecutionTracingTextBox.Location = New System.Drawing.Point(1, 553)
        Me.ExecutionTracingTextBox.Multiline = True
        Me.ExecutionTracingTextBox.Name = "ExecutionTracingTextBox"
        Me.ExecutionTracingTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ExecutionTracingTextBox.Size = New System.Drawing.Size(778, 25)
        Me.ExecutionTracingTextBox.TabIndex = 1066
        Me.ExecutionTracingTextBox.TabStop = False
        Me.ExecutionTracingTextBox.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.cxcom
        Me.PictureBox1.Location = New System.Drawing.Point(579, 254)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(188, 15)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1072
        Me.PictureBox1.TabStop = False
        '
        'BG
        '
        Me.BG.BackgroundImage = My.Resources.Resources.bg
        Me.BG.Location = New System.Drawing.Point(-4, 25)
        Me.BG.Name = "BG"
        Me.BG.Size = New System.Drawing.Size(790, 248)
        Me.BG.TabIndex = 1065
        Me.BG.TabStop = False
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Select a Folder"
        '
        'BufferTextBox1
        '
        Me.BufferTextBox1.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BufferTextBox1.ForeColor = System.Drawing.Color.White
        Me.BufferTextBox1.Location = New System.Drawing.Point(20, 80)
        Me.BufferTextBox1.Multiline = True
        Me.BufferTextBox1.Name = "BufferTextBox1"
        Me.BufferTextBox1.Size = New System.Drawing.Size(732, 160)
        Me.BufferTextBox1.TabIndex = 1
        Me.BufferTextBox1.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AllowMerge = False
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserLabel, Me.CurrentUserStatusBox, Me.ExecutionsLabel, Me.TotalExecutionsStatus, Me.CapslockStatusLabel, Me.NumlockToolStripStatusLabel})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 389)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(782, 22)
        Me.StatusStrip1.TabIndex = 3
        '
        'UserLabel
        '
        Me.UserLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(39, 17)
        Me.UserLabel.Text = "User :"
        '
        'CurrentUserStatusBox
        '
        Me.CurrentUserStatusBox.MergeIndex = 2
        Me.CurrentUserStatusBox.Name = "CurrentUserStatusBox"
        Me.CurrentUserStatusBox.Size = New System.Drawing.Size(111, 17)
        Me.CurrentUserStatusBox.Text = "ToolStripStatusLabel1"
        '
        'ExecutionsLabel
        '
        Me.ExecutionsLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExecutionsLabel.Margin = New System.Windows.Forms.Padding(30, 3, 0, 2)
        Me.ExecutionsLabel.Name = "ExecutionsLabel"
        Me.ExecutionsLabel.Size = New System.Drawing.Size(74, 17)
        Me.ExecutionsLabel.Text = "Executions :"
        '
        'TotalExecutionsStatus
        '
        Me.TotalExecutionsStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TotalExecutionsStatus.Name = "TotalExecutionsStatus"
        Me.TotalExecutionsStatus.Size = New System.Drawing.Size(27, 17)
        Me.TotalExecutionsStatus.Text = "text"
        Me.TotalExecutionsStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CapslockStatusLabel
        '
        Me.CapslockStatusLabel.AutoSize = False
        Me.CapslockStatusLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.CapslockStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.CapslockStatusLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CapslockStatusLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CapslockStatusLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.CapslockStatusLabel.Margin = New System.Windows.Forms.Padding(100, 3, 0, 2)
        Me.CapslockStatusLabel.Name = "CapslockStatusLabel"
        Me.CapslockStatusLabel.Size = New System.Drawing.Size(40, 17)
        Me.CapslockStatusLabel.Text = "CAPS"
        '
        'NumlockToolStripStatusLabel
        '
        Me.NumlockToolStripStatusLabel.AutoSize = False
        Me.NumlockToolStripStatusLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.NumlockToolStripStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.NumlockToolStripStatusLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.NumlockToolStripStatusLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumlockToolStripStatusLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.NumlockToolStripStatusLabel.Margin = New System.Windows.Forms.Padding(20, 3, 0, 2)
        Me.NumlockToolStripStatusLabel.Name = "NumlockToolStripStatusLabel"
        Me.NumlockToolStripStatusLabel.Size = New System.Drawing.Size(40, 17)
        Me.NumlockToolStripStatusLabel.Text = "NUM"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Execute script/batchfile"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 1
        Me.MenuItem10.Text = "Run As..."
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "Exit"
        '
        'FileMenuItem
        '
        Me.FileMenuItem.Index = 0
        Me.FileMenuItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem10, Me.MenuItem6})
        Me.FileMenuItem.Text = "File"
        '
        'CutMenuItem
        '
        Me.CutMenuItem.Enabled = False
        Me.CutMenuItem.Index = 0
        Me.CutMenuItem.Text = "Cut                     Ctrl+X"
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Enabled = False
        Me.CopyMenuItem.Index = 1
        Me.CopyMenuItem.Text = "Copy                  Ctrl+C"
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Enabled = False
        Me.PasteMenuItem.Index = 2
        Me.PasteMenuItem.Text = "Paste                 Ctrl+V"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 3
        Me.MenuItem14.Text = "-"
        '
        'AppendPipeMenuItem
        '
        Me.AppendPipeMenuItem.Index = 4
        Me.AppendPipeMenuItem.Text = "Append Pipe  ( | )"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 5
        Me.MenuItem15.Text = "-"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 6
        Me.MenuItem16.Text = "Preferences"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.CutMenuItem, Me.CopyMenuItem, Me.PasteMenuItem, Me.MenuItem14, Me.AppendPipeMenuItem, Me.MenuItem15, Me.MenuItem16})
        Me.MenuItem5.Text = "Edit"
        '
        'DSMenu
        '
        Me.DSMenu.Index = 0
        Me.DSMenu.Text = "Active Directory"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.Text = "Disk/Data"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 2
        Me.MenuItem12.Text = "Internet"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 3
        Me.MenuItem9.Text = "Network"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 4
        Me.MenuItem18.Text = "Process/Service"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Text = "Security"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 6
        Me.MenuItem11.Text = "System"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.DSMenu, Me.MenuItem7, Me.MenuItem12, Me.MenuItem9, Me.MenuItem18, Me.MenuItem8, Me.MenuItem11})
        Me.MenuItem2.Text = "Commands"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "About"
        '
        'HelpSubMenuItem
        '
        Me.HelpSubMenuItem.Index = 1
        Me.HelpSubMenuItem.Text = "Help"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 2
        Me.MenuItem17.Text = "Check for updates"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 3
        Me.MenuItem13.Text = "Go to www.cmdtool.example"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.HelpSubMenuItem, Me.MenuItem17, Me.MenuItem13, Me.MenuItem19})
        Me.MenuItem4.Text = "Help"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 4
        Me.MenuItem19.Text = "Online support"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileMenuItem, Me.MenuItem5, Me.MenuItem2, Me.MenuItem4})
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(782, 411)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ListviewPanel)
        Me.Controls.Add(Me.BufferTextBox1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(790, 900)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(790, 445)
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "CommandXpress beta"
        Me.CommandBoxContextMenu.ResumeLayout(False)
        Me.ListviewPanel.ResumeLayout(False)
        Me.ListviewPanel.PerformLayout()
        Me.ToolStripPanel1.ResumeLayout(False)
        Me.ToolStripPanel1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.HistoryContextMenuStrip.ResumeLayout(False)
        Me.CommandsListView6GroupBox.ResumeLayout(False)
        Me.CommandsListView4GroupBox.ResumeLayout(False)
        Me.CommandsListView5GroupBox.ResumeLayout(False)
        Me.LastCommandsListViewGroupBox.ResumeLayout(False)
        Me.LastListviewContextMenuStrip.ResumeLayout(False)
        Me.MultiInputTextGroupBox.ResumeLayout(False)
        Me.MultiInputTextGroupBox.PerformLayout()
        Me.MultiInputTextContextMenuStrip.ResumeLayout(False)
        Me.DataGridComboBox1GroupBox.ResumeLayout(False)
        Me.InputCheckGroupBox.ResumeLayout(False)
        Me.CommandsListView3GroupBox.ResumeLayout(False)
        Me.CommandsListView2GroupBox.ResumeLayout(False)
        Me.CommandsListView1GroupBox.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
