' Defines the four input fields of Netsh DHCP Server Scope Show ReservedOptionValue, the bottom of
' this branch: a required reserved IP address, optional user and vendor class names, and a help
' switch. Each field is built in a freshly created local value and then assigned to its slot, so
' no setting from one field leaks into the next.
Option Compare Text

Module DHCP_Server_Scope_Show_ReservedOptionValue

    Public Function InitializeNetshDHCPServerScopeShowReservedOptionValueData() As Form1.MyListviewItemsStruct
        Dim MyListviewItemStruct As Form1.MyListviewItemStruct
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(6).SubListviewItems
            ReDim .Item(3)
            .Count = 4
            ' This is set to False, whereas the command levels above set it to True; IsEndOfBranch
            ' marks this list as the bottom of the branch.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh DHCP Server Scope Show ReservedOptionValue"

            MyListviewItemStruct = New Form1.MyListviewItemStruct
            MyListviewItemStruct.Index = 0
            ' The reserved address has no switch, and it is the only field here flagged
            ' IsRequired.
            MyListviewItemStruct.NameText = "ReservedIP"
            MyListviewItemStruct.InputControlType = InputControlTypeEnum.TextBox
            MyListviewItemStruct.IsRequired = True
            MyListviewItemStruct.QuoteIfSpace = True
            MyListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            MyListviewItemStruct.SyntaxID = SyntaxId.parameter
            .Item(0) = MyListviewItemStruct

            MyListviewItemStruct = New Form1.MyListviewItemStruct
            MyListviewItemStruct.Index = 1
            MyListviewItemStruct.NameText = "UserName"
            MyListviewItemStruct.Switch = "user="
            MyListviewItemStruct.InputControlType = InputControlTypeEnum.TextBox
            ' UserName and VendorName both end their switch in "=" and set
            ' ConcatenateTextValueToPrevText, and each uses its own background colour and syntax
            ' group, 1 and 2 respectively.
            MyListviewItemStruct.ConcatenateTextValueToPrevText = True
            MyListviewItemStruct.QuoteIfSpace = True
            MyListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            MyListviewItemStruct.SyntaxID = SyntaxId.Group1Parameter
            .Item(1) = MyListviewItemStruct

            MyListviewItemStruct = New Form1.MyListviewItemStruct
            MyListviewItemStruct.Index = 2
            MyListviewItemStruct.NameText = "VendorName"
            MyListviewItemStruct.Switch = "vendor="
            MyListviewItemStruct.InputControlType = InputControlTypeEnum.TextBox
            MyListviewItemStruct.QuoteIfSpace = True
            MyListviewItemStruct.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            MyListviewItemStruct.ConcatenateTextValueToPrevText = True
            MyListviewItemStruct.SyntaxID = SyntaxId.Group2Parameter
            .Item(2) = MyListviewItemStruct

            MyListviewItemStruct = New Form1.MyListviewItemStruct
            MyListviewItemStruct.Index = 3
            MyListviewItemStruct.NameText = "Help"
            ' The help entry passes /? and runs on double-click.
            MyListviewItemStruct.Switch = "/?"
            MyListviewItemStruct.ExecuteOnDBLClick = True
            MyListviewItemStruct.IsHelpItem = True
            MyListviewItemStruct.PermanentBgColor = globalHelpItemBackgroundColor_
            MyListviewItemStruct.SyntaxID = SyntaxId.SpecialSwitch
            .Item(3) = MyListviewItemStruct
        End With

    End Function


End Module
