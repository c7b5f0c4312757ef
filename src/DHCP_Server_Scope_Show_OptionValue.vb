Option Compare Text

Module DHCP_Server_Scope_Show_OptionValue


    ''' <summary>
    ''' Fills the Show OptionValue submenu at path 7/1/2/7/5/4. Count = 3 must match the later ReDim
    ''' upper bound of 2.
    ''' </summary>
    Function InitializeNetshDHCPServerScopeShowOptionValueData() As Form1.MyListviewItemsStruct


        '--------------- [ Netsh DHCP Server Scope Show OptionValue ] SUBMENU --------------
        'We're currently at this Level. Initialize the submenu of this dropdown item
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Count = 3
        'whether to extract the whole branch or just the selected item
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        'determine if this dropdown submenu is the end of the branch
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = True
        'Init the selected item so that we can backtrack later
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1 'not yet selected in the App
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh DHCP Server Scope Show OptionValue"

        'Redim the array
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems.Item(2)

        ' The ReDim just above touches only the Item array, not Count or the flags. That is why it
        ' can follow them here, but it must still come before this block writes .Item(0) to
        ' .Item(2).
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).SubListviewItems


            ' A new struct clears this slot, so it comes before the field assignments.
            .Item(0) = New Form1.MyListviewItemStruct
            .Item(0).Index = 0
            .Item(0).NameText = "UserName"
            ' The switch carries its own '=', and the typed user name is joined onto the previous
            ' text instead of standing as a separate item.
            .Item(0).Switch = "user="
            .Item(0).InputControlType = InputControlTypeEnum.TextBox
            .Item(0).ConcatenateTextValueToPrevText = True          'for commands bec we are about to put the InputCtrl textbox value into the prev item textbox
            .Item(0).QuoteIfSpace = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 9


            .Item(1) = New Form1.MyListviewItemStruct
            .Item(1).Index = 1
            .Item(1).NameText = "VendorName"
            .Item(1).Switch = "vendor="
            .Item(1).InputControlType = InputControlTypeEnum.TextBox
            .Item(1).QuoteIfSpace = True
            ' VendorName uses the group 2 colour while UserName uses group 1.
            .Item(1).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .Item(1).ConcatenateTextValueToPrevText = True          'for commands bec we are about to put the InputCtrl textbox value into the prev item textbox
            .Item(1).SyntaxID = 10


            .Item(2) = New Form1.MyListviewItemStruct
            .Item(2).Index = 2
            .Item(2).NameText = "Help"                      'command
            .Item(2).Switch = "/?"                          'switch of /? only
            .Item(2).ExecuteOnDBLClick = True               'when the user double clicks on this item=> run this item immediately
            .Item(2).IsHelpItem = True
            .Item(2).PermanentBgColor = globalHelpItemBackgroundColor_
            ' SyntaxIDs run 9, 10, 11 in item order, and Help stays last.
            .Item(2).SyntaxID = 11

        End With
    End Function


End Module
