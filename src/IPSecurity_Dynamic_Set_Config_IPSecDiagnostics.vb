' Sets up the two children of the IPSecDiagnostics setting in the shared command tree: a Value
' picker offering levels 1 to 7 or Disable, then Help. The Config module first sizes the parent
' list to seven slots and fills this setting's name, switch and index. It then calls this function
' once, as a statement. Its output therefore lives only in the tree, and the returned structure
' plays no part.
Option Compare Text
Option Strict Off
Option Explicit On
Imports CommandXpress.Form1
Module IPSecurity_Dynamic_Set_Config_IPSecDiagnostics
    ''' <summary>
    ''' Rebuilds the IPSecDiagnostics branch in place on NetCommandsVirtualListviewTree_, with a
    ''' required Value combo box and a Help item. The path ends in SubListviewItems.Item(0), which
    ''' must stay the slot Config.vb gives this setting. Config.vb must also create that array
    ''' before calling here.
    ''' </summary>
    Public Function InitializeNetshIPSecurityDynamicSetConfigIPSecDiagnosticsData() As MyListviewItemsStruct
        ' Count and the ReDim below must agree: Count is 2 and the upper bound is 1, giving slots
        ' 0 and 1. ReDim without Preserve drops any earlier children, so a repeat call rebuilds
        ' the branch from scratch rather than appending to it.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Count = 2
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1)

        ' Config sets the parent list to extract only the selected item, but this leaf list sets
        ' False. IsEndOfBranch marks that no level sits below it, and -1 means nothing is selected
        ' yet.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh IPSecurity Dynamic Set Config"


        ' Config ignores the return value, so this local goes back to the caller as declared.
        Dim NetshIPSecurityDynamicSetConfigIPSecDiagnosticsData As MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0)

            .Index = 0
            .NameText = "Value"
            .Switch = "value="
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .IsRequired = True

            ' Upper bound 7 with Count 8 keeps the same one-less rule. Display text and Switch
            ' match for 1 to 7, but Disable carries the Switch 0, so choosing Disable yields the
            ' text 0 rather than the word.
            ReDim .ComboBoxItems.Item(7)
            .ComboBoxItems.Count = 8
            .ComboBoxItems.Item(0).NameText = "1"
            .ComboBoxItems.Item(0).Switch = "1"
            .ComboBoxItems.Item(1).NameText = "2"
            .ComboBoxItems.Item(1).Switch = "2"
            .ComboBoxItems.Item(2).NameText = "3"
            .ComboBoxItems.Item(2).Switch = "3"
            .ComboBoxItems.Item(3).NameText = "4"
            .ComboBoxItems.Item(3).Switch = "4"
            .ComboBoxItems.Item(4).NameText = "5"
            .ComboBoxItems.Item(4).Switch = "5"
            .ComboBoxItems.Item(5).NameText = "6"
            .ComboBoxItems.Item(5).Switch = "6"
            .ComboBoxItems.Item(6).NameText = "7"
            .ComboBoxItems.Item(6).Switch = "7"
            .ComboBoxItems.Item(7).NameText = "Disable"
            .ComboBoxItems.Item(7).Switch = "0"

            .ConcatenateTextValueToPrevText = True

            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8

        End With


        ' The Help entry takes slot 1 with Index 1 and SyntaxID 9; the Value item above uses 8.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1)

            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9

        End With



        Return NetshIPSecurityDynamicSetConfigIPSecDiagnosticsData

    End Function
End Module
