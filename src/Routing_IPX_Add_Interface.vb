' Builds the two-item parameter list for "Netsh routing ipx Add interface": a required
' InterfaceName text box that is quoted when it contains spaces, and a Help item with Switch "/?"
' that executes on double click. Like the filter list, this level sets IsEndOfBranch and leaves
' ExtractDataOfSelectedItemOnly False.
Option Compare Text
Imports CommandXpress.Form1

Module Routing_IPX_Add_Interface

    Public Function InitializeNetshRoutingIPXAddInterfaceData() As MyListviewItemsStruct
        InitializeNetshRoutingIPXAddInterfaceData.Count = 2
        ' The bound 1 gives the two slots that Count = 2 declares.
        InitializeNetshRoutingIPXAddInterfaceData.Item = New MyListviewItemStruct(1) {}
        InitializeNetshRoutingIPXAddInterfaceData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPXAddInterfaceData.IsEndOfBranch = True
        InitializeNetshRoutingIPXAddInterfaceData.CurrentlySelectedItem = -1  'Reset
        InitializeNetshRoutingIPXAddInterfaceData.ParentName = "Netsh routing ipx Add interface"
        Dim UnSpecifiedGroupItem0, HelpItem As New MyListviewItemStruct

        With UnSpecifiedGroupItem0
            .Index = 0
            .NameText = "InterfaceName"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        InitializeNetshRoutingIPXAddInterfaceData.Item(0) = UnSpecifiedGroupItem0

        With HelpItem
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' Help takes SyntaxID 8 here, straight after InterfaceName's 7, whereas both filter
            ' lists put Help at 18.
            .SyntaxID = 8
        End With
        InitializeNetshRoutingIPXAddInterfaceData.Item(1) = HelpItem
    End Function

End Module
