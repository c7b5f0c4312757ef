' Builds the net config option table afresh on each call, without the Static cache that some Net_*
' builders use. It has a Service ComboBox offering server and workstation, a Configuration(S)
' TextBox with no switch, and a Help entry.
Option Compare Text
Option Strict On
Option Explicit On

Module Net_Config
    Public Function InitializeNetConfigData() As Form1.MyListviewItemsStruct

        ' Resets the structure result to defaults; because nothing is cached, each call gets its
        ' own new Item array.
        InitializeNetConfigData = Nothing
        InitializeNetConfigData.Count = 3
        ReDim InitializeNetConfigData.Item(InitializeNetConfigData.Count - 1)
        InitializeNetConfigData.ExtractDataOfSelectedItemOnly = False
        InitializeNetConfigData.IsEndOfBranch = True
        InitializeNetConfigData.CurrentlySelectedItem = -1
        InitializeNetConfigData.ParentName = "Net Config"

        Dim TempListviewItem As Form1.MyListviewItemStruct = Nothing
        TempListviewItem.Index = 0
        TempListviewItem.NameText = "Service"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.ComboBox
        TempListviewItem.ComboBoxItems.Count = 2
        ' Bound Count - 1 = 1 gives the two slots filled next. The switch strings here are bare
        ' words without a slash.
        ReDim TempListviewItem.ComboBoxItems.Item(TempListviewItem.ComboBoxItems.Count - 1)
        TempListviewItem.ComboBoxItems.Item(0).NameText = "Server"
        TempListviewItem.ComboBoxItems.Item(0).Switch = "server"
        TempListviewItem.ComboBoxItems.Item(1).NameText = "Workstation"
        TempListviewItem.ComboBoxItems.Item(1).Switch = "workstation"
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 3
        InitializeNetConfigData.Item(0) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 1
        ' No Switch and no QuoteIfSpace are set, so both stay at their defaults from the reset.
        TempListviewItem.NameText = "Configuration(S)"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 4
        InitializeNetConfigData.Item(1) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 2
        TempListviewItem.NameText = "Help"
        TempListviewItem.Switch = "help Config"
        TempListviewItem.ExecuteOnDBLClick = True
        TempListviewItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        TempListviewItem.IsHelpItem = True
        TempListviewItem.SyntaxID = 2
        InitializeNetConfigData.Item(2) = TempListviewItem

    End Function
End Module
