Option Compare Text
Friend Module Routing_IP_OSPF_Set_ProtoFilter

#Region "Netsh ROUTING IP OSPF Set ProtoFilter"

    ''' <summary>
    ''' Builds the list for the protocol filter: one required action plus help. Count 2 matches
    ''' ReDim .Item(1).
    ''' </summary>
    Public Function InitializeNetshRoutingIPOSPFSetProtoFilterData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        With MyListviewItems
            ' Count is set by hand and is not read from the array, so it must stay equal to the
            ' ReDim bound plus one: 1 + 1 = 2.
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' With only slots 0 and 1, the value -1 selects neither entry at first.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP OSPF Set ProtoFilter"
        End With


        Dim actionItem As New Form1.MyListviewItemStruct
        With actionItem
            .Index = 0
            .NameText = "Action"
            .Switch = "action="
            ' Action is the only parameter and the only required entry. Its choices are built
            ' locally and not taken from a shared list.
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .IsRequired = True
            ' Two choices need upper bound 1. "Drop" gives action=drop and "Accept" gives
            ' action=accept.
            .ComboBoxItems.Count = 2
            ' ReDim discards any earlier array in ComboBoxItems.Item, so Drop and Accept are
            ' written after it.
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Item(0).NameText = "Drop"
            .ComboBoxItems.Item(0).Switch = "drop"
            .ComboBoxItems.Item(1).NameText = "Accept"
            .ComboBoxItems.Item(1).Switch = "accept"

            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' Numbering here starts at 8, not 7 as in the interface list, and Help follows with 9.
            .SyntaxID = 8
        End With
        MyListviewItems.Item(0) = actionItem

        Dim helpItem As New Form1.MyListviewItemStruct
        With helpItem
            .Index = 1
            .NameText = "Help"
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
