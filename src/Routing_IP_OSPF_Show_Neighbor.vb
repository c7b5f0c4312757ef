' Builds the option list for the OSPF "show neighbor" command: two optional text fields, index and
' rr, then help. Its entries match those of the area-statistics and LSDB lists field for field,
' and only the ParentName differs.
Option Compare Text
Friend Module Routing_IP_OSPF_Show_Neighbor


#Region "Netsh NETSH ROUTING IP OSPF Show Neighbor"

    Public Function InitializeNetshRoutingIPOSPFShowNeighborData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        With MyListviewItems
            .Count = 3
            ' Three slots, 0 to 2, as Count states.
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP OSPF Show Neighbor"
        End With


        ' Index is the first entry, and its Index value 0 matches its slot.
        Dim IndexItem As New Form1.MyListviewItemStruct
        With IndexItem
            .Index = 0
            .NameText = "Index"
            .Switch = "index="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        MyListviewItems.Item(0) = IndexItem

        Dim refreshRateItem As New Form1.MyListviewItemStruct
        With refreshRateItem
            .Index = 1
            .NameText = "RefreshRate"
            ' ConcatenateTextValueToPrevText is set on both text fields, and each of their
            ' switches ends in "=".
            .Switch = "rr="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        MyListviewItems.Item(1) = refreshRateItem

        Dim helpItem As New Form1.MyListviewItemStruct
        With helpItem
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            ' The help entry sets neither ConcatenateTextValueToPrevText nor QuoteIfSpace, only
            ' the double-click and help flags.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With
        MyListviewItems.Item(2) = helpItem

        Return MyListviewItems
    End Function

#End Region

End Module
