Option Compare Text
Option Explicit On
Option Strict On

''' <summary>
''' Builds the option list for the statistics "show" command: Type, OutputToFile and Help in slots 0
''' to 2.
''' </summary>
Friend Module IPSecurity_Dynamic_Show_Stats


    ''' <summary>
    '''   Initializes Netsh IPSecurity Dynamic Show Stats item data
    ''' </summary>
    Public Function InitializeNetshIPSecurityDynamicShowStatsData() As Form1.MyListviewItemsStruct

        ' Count = 3 gives ReDim bound 2, and each row's .Index must equal its slot.
        Dim IPSecurityDynamicShowStatsData As New Form1.MyListviewItemsStruct

        '----- Initialize the listview item count
        IPSecurityDynamicShowStatsData.Count = 3

        '----- Setup the listview items
        ReDim IPSecurityDynamicShowStatsData.Item(IPSecurityDynamicShowStatsData.Count - 1)

        '----- Initialize all items from 0 to .Count - 1
        IPSecurityDynamicShowStatsData.ExtractDataOfSelectedItemOnly = False

        '----- EndOfBranch
        '      Zero (0) Indicates that the end of branch is reached
        '      One (1) Indicates that there are still more
        '              branches below the current level
        IPSecurityDynamicShowStatsData.IsEndOfBranch = True

        '----- Initialize the currently selected item
        IPSecurityDynamicShowStatsData.CurrentlySelectedItem = -1

        '----- Initialize the parent name
        IPSecurityDynamicShowStatsData.ParentName = "Netsh IPSecurity Dynamic Show Stats"

        '----- Specify item data
        With IPSecurityDynamicShowStatsData
            '----- Type
            .Item(0).Index = 0
            .Item(0).NameText = "Type"
            ' The value joins the switch as one token, for example type=ike.
            .Item(0).Switch = "type="
            .Item(0).InputControlType = InputControlTypeEnum.EditableComboBox
            .Item(0).QuoteIfSpace = True
            ' Bound 2 gives the three choices all, ike and ipsec, matching Count = 3.
            ReDim .Item(0).ComboBoxItems.Item(2)
            .Item(0).ComboBoxItems.Count = 3
            .Item(0).ComboBoxItems.Item(0).NameText = "All"
            .Item(0).ComboBoxItems.Item(0).Switch = "all"
            .Item(0).ComboBoxItems.Item(1).NameText = "IKE"
            .Item(0).ComboBoxItems.Item(1).Switch = "ike"
            .Item(0).ComboBoxItems.Item(2).NameText = "IPSec"
            .Item(0).ComboBoxItems.Item(2).Switch = "ipsec"
            .Item(0).ConcatenateTextValueToPrevText = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 7

            '----- OutputToFile
            .Item(1).Index = 1
            .Item(1).NameText = "OutputToFile"
            .Item(1).Switch = "> "
            .Item(1).InputControlType = InputControlTypeEnum.TextBox
            .Item(1).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .Item(1).QuoteIfSpace = True
            .Item(1).ConcatenateTextValueToPrevText = True
            ' Colour group 2 separates the output row from the Type row in group 1.
            .Item(1).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .Item(1).SyntaxID = 8

            '----- Help
            .Item(2).Index = 2
            .Item(2).NameText = "Help"
            .Item(2).Switch = "/?"
            ' Help takes no value. It runs on double-click and uses the help colour.
            .Item(2).ExecuteOnDBLClick = True
            .Item(2).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(2).IsHelpItem = True
            .Item(2).SyntaxID = 9
        End With

        '----- Return the result of this function
        InitializeNetshIPSecurityDynamicShowStatsData = IPSecurityDynamicShowStatsData

    End Function


End Module
