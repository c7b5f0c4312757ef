Option Compare Text
Friend Module Routing_IP_OSPF_Set_VirtInterface


#Region "Netsh NETSH ROUTING IP OSPF Set VirtInterface"

    ''' <summary>
    ''' Builds the list for virtual interface settings: seven parameters plus help. Count 8 matches
    ''' ReDim .Item(7).
    ''' </summary>
    Public Function InitializeNetshRoutingIPOSPFSetVirtInterfaceData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        With MyListviewItems
            .Count = 8
            ' The upper bound 7 gives slots 0 to 7, which holds the seven parameters at 0 to 6 and
            ' Help at 7.
            ReDim .Item(7)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' The value -1 falls outside slots 0 to 7, so nothing is selected when the list is
            ' returned.
            .CurrentlySelectedItem = -1
            ' ParentName reads "virtif" even though the region and function name say
            ' VirtInterface. The string is used exactly as written here.
            .ParentName = "Netsh routing IP OSPF Set virtif"
        End With


        ' SyntaxID equals Index plus 7 in this list too. For example, TransitAreaID has 0 + 7 = 7
        ' and Password has 6 + 7 = 13.
        Dim transitAreaIDItem As New Form1.MyListviewItemStruct
        With transitAreaIDItem
            .Index = 0
            .NameText = "TransitAreaID"
            ' The switches transareaid= and virtnbrid= appear only in this list. The other five
            ' switches are shared in name with the interface list.
            .Switch = "transareaid="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' Unlike the interface list, every parameter here is required, including the timing
            ' fields and the password.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        MyListviewItems.Item(0) = transitAreaIDItem

        Dim virtualNeighborIDItem As New Form1.MyListviewItemStruct
        With virtualNeighborIDItem
            .Index = 1
            .NameText = "VirtualNeighborID"
            .Switch = "virtnbrid="
            ' Every entry here is a TextBox. Unlike the interface list, this list has no ComboBox
            ' entry.
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        MyListviewItems.Item(1) = virtualNeighborIDItem

        ' The switch keywords transdelay=, retrans=, hello=, dead= and password= also appear in
        ' the interface list. They are set separately in each list, so changing one leaves the
        ' other as it is.
        Dim transitDelayItem As New Form1.MyListviewItemStruct
        ' Matching switches do not mean matching SyntaxIDs. TransitDelay is 9 here but 14 in the
        ' interface list, so SyntaxID cannot be used to pair entries across the two lists.
        With transitDelayItem
            .Index = 2
            .NameText = "TransitDelay"
            .Switch = "transdelay="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With
        MyListviewItems.Item(2) = transitDelayItem

        Dim retransmitIntervalItem As New Form1.MyListviewItemStruct
        With retransmitIntervalItem
            .Index = 3
            .NameText = "RetransInterval"
            .Switch = "retrans="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With
        MyListviewItems.Item(3) = retransmitIntervalItem

        ' The hello and dead intervals sit at consecutive slots 4 and 5 with SyntaxIDs 11 and 12.
        ' Each is its own required TextBox with no check linking the two values.
        Dim helloIntervalItem As New Form1.MyListviewItemStruct
        With helloIntervalItem
            .Index = 4
            .NameText = "HelloInterval"
            .Switch = "hello="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 11
        End With
        MyListviewItems.Item(4) = helloIntervalItem

        Dim deadIntervalItem As New Form1.MyListviewItemStruct
        With deadIntervalItem
            .Index = 5
            .NameText = "DeadInterval"
            .Switch = "dead="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 12
        End With
        MyListviewItems.Item(5) = deadIntervalItem

        Dim passwordItem As New Form1.MyListviewItemStruct
        With passwordItem
            .Index = 6
            .NameText = "Password"
            .Switch = "password="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            ' With QuoteIfSpace set, a password that contains a space is quoted, so it stays a
            ' single argument.
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 13
        End With
        MyListviewItems.Item(6) = passwordItem

        ' Help takes the last slot. Its SyntaxID of 14 follows the seven parameters numbered 7 to
        ' 13.
        Dim helpItem As New Form1.MyListviewItemStruct
        ' Help is the only entry in this list that does not set IsRequired. It also uses the help
        ' background color instead of the group color shared by the seven parameters.
        With helpItem
            .Index = 7
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 14
        End With
        MyListviewItems.Item(7) = helpItem

        ' The caller gets Count 8 with all eight slots filled, the parameters first and Help last.
        Return MyListviewItems
    End Function

#End Region

End Module
