' Builds the two-item parameter list for "Netsh routing ipx Delete interface", with the same
' layout as the add-interface list. It holds a required InterfaceName text box that is quoted when
' it contains spaces, and a Help item with Switch "/?". The level sets IsEndOfBranch and leaves
' ExtractDataOfSelectedItemOnly False.
Option Compare Text
Imports CommandXpress.Form1

Module Routing_IPX_Delete_Interface

    Public Function InitializeNetshRoutingIPXDeleteInterfaceData() As MyListviewItemsStruct
        InitializeNetshRoutingIPXDeleteInterfaceData.Count = 2
        ' The bound 1 gives two slots, which matches Count = 2. The Index values 0 and 1 below
        ' must stay equal to these slots.
        InitializeNetshRoutingIPXDeleteInterfaceData.Item = New MyListviewItemStruct(1) {}
        InitializeNetshRoutingIPXDeleteInterfaceData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPXDeleteInterfaceData.IsEndOfBranch = True
        InitializeNetshRoutingIPXDeleteInterfaceData.CurrentlySelectedItem = -1  'Reset
        InitializeNetshRoutingIPXDeleteInterfaceData.ParentName = "Netsh routing ipx Delete interface"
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
        InitializeNetshRoutingIPXDeleteInterfaceData.Item(0) = UnSpecifiedGroupItem0

        With HelpItem
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' Help takes SyntaxID 8 here, straight after InterfaceName's 7, which matches the
            ' add-interface list rather than the 18 used in the filter lists.
            .SyntaxID = 8
        End With
        InitializeNetshRoutingIPXDeleteInterfaceData.Item(1) = HelpItem
    End Function
End Module
