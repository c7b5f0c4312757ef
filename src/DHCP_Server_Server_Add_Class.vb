' Fills the child list of the Class entry under the DHCP server add node with the six items the
' class subcommand takes. These are three required text values, a combo box choosing user or
' vendor class, a check box for binary data, and a help item. It writes into the shared tree at a
' slot that the add-level initializer sized, so that initializer's ReDim must run first. The
' header fields are set, then the item array is sized, then each item is filled in slot order.
Option Compare Text
Option Explicit On
Option Strict On

Module DHCP_Server_Server_Add_Class

    Public Function InitializeNetshDHCPServerServerAddClassData() As Form1.MyListviewItemsStruct


        'Set the index.
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1) = netsh
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2) = dhcp node
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0) = Server
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0) = Class

        'netsh
        '     dhcp
        '             server
        '                     add
        '                             class <ClassName> <ClassComment> <Data> IsVendor=<0orIsBinary> B
        '               <Help>

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Count = 6
        ' False here, unlike the add level above this list, which sets the flag True.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Marks this list as a leaf; none of its items is given a child list here.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh DHCP Server Add Class"
        ' Count was set to 6 above to match these bounds of 0 To 5, so keep both in step when
        ' adding an item.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0 To 5)

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "ClassName"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            ' Required, and quoted when the value contains a space, as are the next two text
            ' items.
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID equals Index plus 6, running 6 to 11 across the six items, one past the 5
            ' given to this entry at the add level.
            .SyntaxID = 6
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "ClassComment"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Data"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(3)
            .Index = 3
            .NameText = "ClassType"
            ' The combo entries carry the switch values 0 for user class and 1 for vendor class,
            ' beside this item's own IsVendor switch; this item is not marked required.
            .Switch = "IsVendor"
            .InputControlType = InputControlTypeEnum.ComboBox
            ' Count 2 matches the 0 To 1 bounds of the combo list.
            ReDim .ComboBoxItems.Item(0 To 1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "User Class"
            .ComboBoxItems.Item(0).Switch = "0"
            .ComboBoxItems.Item(1).NameText = "Vendor Class"
            .ComboBoxItems.Item(1).Switch = "1"
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(4)
            .Index = 4
            .NameText = "BinaryDataFormat"
            ' A check box whose switch text holds both words, IsBinary and B, in one string; it is
            ' not marked required.
            .Switch = "IsBinary B"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(5)
            .Index = 5
            .NameText = "Help"
            ' Help uses the /? switch, is flagged to run on double-click and takes the shared help
            ' colour instead of the group colour, as the help item in each leaf list does.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .SyntaxID = 11
        End With

    End Function


End Module
