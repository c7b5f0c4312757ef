' Builds the net computer option table once and returns the cached copy on each later call, using
' the same Static flag and cache as the other cached Net_* builders. It holds three entries: a
' required ComputerName TextBox, an Add/Delete ComboBox whose choices carry the /add and /del
' switches, and a Help entry.
Option Compare Text
Option Strict On
Option Explicit On

Module Net_Computer
    Public Function InitializeNetComputerData() As Form1.MyListviewItemsStruct

        Static IsAlreadyInitialized As Boolean = False
        Static CachedNetComputerData As Form1.MyListviewItemsStruct

        If Not IsAlreadyInitialized Then

            InitializeNetComputerData = Nothing
            InitializeNetComputerData.Count = 3
            ReDim InitializeNetComputerData.Item(InitializeNetComputerData.Count - 1)
            InitializeNetComputerData.ExtractDataOfSelectedItemOnly = False
            InitializeNetComputerData.IsEndOfBranch = True
            InitializeNetComputerData.CurrentlySelectedItem = -1
            InitializeNetComputerData.ParentName = "Net Computer"


            Dim TempListviewItem As Form1.MyListviewItemStruct = Nothing

            TempListviewItem.Index = 0
            TempListviewItem.NameText = "ComputerName"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
            TempListviewItem.QuoteIfSpace = True
            ' ComputerName is the only entry here with IsRequired set, and it sets no Switch.
            TempListviewItem.IsRequired = True
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempListviewItem.SyntaxID = 3
            InitializeNetComputerData.Item(0) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 1
            TempListviewItem.NameText = "Add/Delete"
            ' The switch strings for this entry sit on its two ComboBoxItems, not on the entry
            ' itself.
            TempListviewItem.Switch = ""
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.ComboBox
            ' ComboBoxItems.Count must be set before the ReDim, since the upper bound is Count -
            ' 1: Count 2 gives slots 0 and 1, one for Add and one for Delete.
            TempListviewItem.ComboBoxItems.Count = 2
            ReDim TempListviewItem.ComboBoxItems.Item(TempListviewItem.ComboBoxItems.Count - 1)
            TempListviewItem.ComboBoxItems.Item(0).NameText = "Add"
            TempListviewItem.ComboBoxItems.Item(0).Switch = "/add"
            TempListviewItem.ComboBoxItems.Item(1).NameText = "Delete"
            TempListviewItem.ComboBoxItems.Item(1).Switch = "/del"
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempListviewItem.SyntaxID = 4
            InitializeNetComputerData.Item(1) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 2
            TempListviewItem.NameText = "Help"
            TempListviewItem.Switch = "help Computer"
            TempListviewItem.ExecuteOnDBLClick = True
            TempListviewItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            TempListviewItem.IsHelpItem = True
            TempListviewItem.SyntaxID = 2
            InitializeNetComputerData.Item(2) = TempListviewItem

            IsAlreadyInitialized = True
            ' The cache shares the Item array, and through it this nested ComboBoxItems array,
            ' with every returned copy.
            CachedNetComputerData = InitializeNetComputerData

        End If

        InitializeNetComputerData = CachedNetComputerData

    End Function
End Module
