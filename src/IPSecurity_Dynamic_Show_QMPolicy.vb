Option Compare Text
Option Explicit On
Option Strict On

''' <summary>
''' Builds the option list for the quick-mode policy "show" command: Name, OutputToFile and Help in
''' slots 0 to 2.
''' </summary>
Friend Module IPSecurity_Dynamic_Show_QMPolicy


    ''' <summary>
    '''   Initializes Netsh IPSecurity Dynamic Show QMPolicy item data
    ''' </summary>
    Public Function InitializeNetshIPSecurityDynamicShowQMPolicyData() As Form1.MyListviewItemsStruct

        ' Count = 3 gives ReDim bound 2, and each row's .Index must equal its slot. Adding a row
        ' means raising Count as well.
        Dim IPSecurityDynamicShowQMPolicyData As New Form1.MyListviewItemsStruct

        '----- Initialize the listview item count
        IPSecurityDynamicShowQMPolicyData.Count = 3

        '----- Setup the listview items
        ReDim IPSecurityDynamicShowQMPolicyData.Item(IPSecurityDynamicShowQMPolicyData.Count - 1)

        '----- Initialize all items from 0 to .Count - 1
        IPSecurityDynamicShowQMPolicyData.ExtractDataOfSelectedItemOnly = False

        '----- EndOfBranch
        '      Zero (0) Indicates that the end of branch is reached
        '      One (1) Indicates that there are still more
        '              branches below the current level
        IPSecurityDynamicShowQMPolicyData.IsEndOfBranch = True

        '----- Initialize the currently selected item
        IPSecurityDynamicShowQMPolicyData.CurrentlySelectedItem = -1

        '----- Initialize the parent name
        IPSecurityDynamicShowQMPolicyData.ParentName = "Netsh IPSecurity Dynamic Show QMPolicy"

        '----- Specify item data
        With IPSecurityDynamicShowQMPolicyData
            '----- Name
            .Item(0).Index = 0
            .Item(0).NameText = "Name"
            .Item(0).Switch = "name="
            .Item(0).InputControlType = InputControlTypeEnum.ComboBox
            ' Bound 0 gives the single "All" choice, matching Count = 1 on the next line.
            ReDim .Item(0).ComboBoxItems.Item(0)
            .Item(0).ComboBoxItems.Count = 1
            .Item(0).ComboBoxItems.Item(0).NameText = "All"
            .Item(0).ComboBoxItems.Item(0).Switch = "all"
            .Item(0).QuoteIfSpace = True
            .Item(0).IsRequired = True
            .Item(0).ConcatenateTextValueToPrevText = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 7

            '----- OutputToFile
            .Item(1).Index = 1
            .Item(1).NameText = "OutputToFile"
            ' Redirection switch with a trailing space, for example "> policy.txt". In this list
            ' the output row stays in colour group 1.
            .Item(1).Switch = "> "
            .Item(1).InputControlType = InputControlTypeEnum.TextBox
            .Item(1).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .Item(1).QuoteIfSpace = True
            .Item(1).ConcatenateTextValueToPrevText = True
            .Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 8

            '----- Help
            .Item(2).Index = 2
            .Item(2).NameText = "Help"
            .Item(2).Switch = "/?"
            ' Help takes no value. It runs on double-click and uses the help colour instead of a
            ' group colour.
            .Item(2).ExecuteOnDBLClick = True
            .Item(2).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(2).IsHelpItem = True
            .Item(2).SyntaxID = 9
        End With

        '----- Return the result of this function
        InitializeNetshIPSecurityDynamicShowQMPolicyData = IPSecurityDynamicShowQMPolicyData

    End Function


End Module
