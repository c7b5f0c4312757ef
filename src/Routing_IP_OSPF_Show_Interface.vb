' Builds the two-entry option list for the OSPF "show interface" command: a required name text
' field and a help entry. Unlike the other show lists here, it has no index or refresh-rate field.
Option Compare Text
Friend Module Routing_IP_OSPF_Show_Interface


#Region "Netsh NETSH ROUTING IP OSPF Show Interface"

    Public Function InitializeNetshRoutingIPOSPFShowInterfaceData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        With MyListviewItems
            .Count = 2
            ' Bound 1 gives slots 0 and 1 for Count = 2.
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP OSPF Show Interface"
        End With


        Dim InterfaceNameItem As New Form1.MyListviewItemStruct
        With InterfaceNameItem
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' IsRequired is set only on this entry, not on the help entry.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        MyListviewItems.Item(0) = InterfaceNameItem

        Dim helpItem As New Form1.MyListviewItemStruct
        With helpItem
            .Index = 1
            .NameText = "Help"
            ' "/?" is the help switch, and it is triggered by double-click rather than through an
            ' input control.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With
        MyListviewItems.Item(1) = helpItem

        Return MyListviewItems
    End Function

#End Region

End Module
