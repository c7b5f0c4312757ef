' Builds the option lists for eight diagnostics "show" entries by writing straight into the shared
' NetCommandsVirtualListviewTree_. The list reached by following items 7, 2 and 4 from the root
' gets its slots 4 through 11 filled, one slot per module. Every function keeps the same order:
' set the list's Count, allocate its item array to match, set the list-level flags and ParentName,
' then fill each entry through a With block. Lists take one of two shapes: a Display combo plus
' Help, or an Adapter text box, the Display combo and Help. Each function writes only its own
' slot, so the functions can run in any order among themselves, but the path down to list 4 and
' its slots must already exist.
Option Compare Text
Option Strict Off
Option Explicit On 
''' <summary>
''' Fills the "Show News" list at slot 11 under tree node 7, then 2, then 4, writing into
''' NetCommandsVirtualListviewTree_ in place. The parent list at that path must already be allocated
''' with at least 12 slots, since index 11 is used here.
''' </summary>
Module Diagnostics_Show_News
    ''' <summary>
    ''' All of its work lands in the shared tree. Calling it again rebuilds slot 11 from scratch,
    ''' because the new item array replaces whatever entries were there before.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsShowNewsData() As Form1.MyListviewItemsStruct
        ' Count must agree with the array allocated on the next line. New ...(1) gives upper bound
        ' 1, so indexes 0 and 1 make two elements, matching Count = 2.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).SubListviewItems.Count = 2
        ' Allocation has to come before the With blocks below, since they index Item(0) and
        ' Item(1) of this array. Any entries previously stored at this slot are dropped here.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside 0 to Count-1, so no entry of this list starts out as the selected one.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).SubListviewItems.ParentName = "Netsh Diagnostics Show News"

        ' The first entry is the Display choice, offered as a combo box. Its Index equals its
        ' array position, and that match must be kept if entries are ever reordered.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Display"
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' The combo's own array is sized to two elements (upper bound 1) and its Count is set
            ' to match. Each of the two entries pairs a caption with one switch, /v or /p.
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            ' SyntaxID values climb by one per entry in list order, so here they are 5 for Display
            ' and 6 for Help. Lists that start with an Adapter field shift Display to 6 and Help
            ' to 7.
            .SyntaxID = 5
        End With

        ' Help is the last entry in every list built here. Unlike Display, it sets no
        ' InputControlType. Instead it carries its /? switch directly on the item and uses the
        ' help colour rather than the group colour.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(11).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            ' In this file only Help entries set ExecuteOnDBLClick and IsHelpItem; other entries
            ' leave both unset.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 6
        End With

    End Function
End Module

Module Diagnostics_Show_Modem
    ''' <summary>
    ''' Fills slot 10 of the list under items 7, 2 and 4 with three entries: an Adapter text box,
    ''' the Display combo and Help. The parent list needs at least 11 slots for index 10 to exist.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsShowModemData() As Form1.MyListviewItemsStruct
        ' There are three entries, so Count 3 matches New ...(2), whose upper bound 2 gives
        ' indexes 0 to 2.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).SubListviewItems.Count = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).SubListviewItems.ParentName = "Netsh Diagnostics Show Modem"

        ' Adapter is a text box with no switch and no combo entries set here. QuoteIfSpace is on
        ' for both input entries but is not set on Help.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Adapter"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With

        ' Display moves to index 1 because Adapter takes index 0, and for the same reason its
        ' SyntaxID is 6 instead of 5.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Display"
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            .SyntaxID = 6
        End With

        ' Help stays last, at index 2 with SyntaxID 7, so the Index value, the array position and
        ' the SyntaxID order all agree.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(10).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
        End With

    End Function
End Module

Module Diagnostics_Show_Mail
    ''' <summary>
    ''' Fills slot 9 with the two-entry layout, the Display combo followed by Help. The parent list
    ''' needs at least 10 slots.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsShowMailData() As Form1.MyListviewItemsStruct
        ' Count 2 pairs with New ...(1), giving two elements at indexes 0 and 1.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Count = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.ParentName = "Netsh Diagnostics Show Mail"

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Display"
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' The combo array is created before its entries are assigned, since Item(0) and
            ' Item(1) of the fresh array are written next.
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            .SyntaxID = 5
        End With

        ' Help sits at index 1 with SyntaxID 6, one past Display, as in the other two-entry lists.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 6
        End With

    End Function
End Module

Module Diagnostics_Show_IEProxy
    ''' <summary>
    ''' Fills slot 7 with the two-entry layout. Slot 8 is filled by the IP module further down, so
    ''' the order of modules in this file does not follow slot order.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsShowIEProxyData() As Form1.MyListviewItemsStruct
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Count = 2
        ' Two elements, matching Count 2. The With blocks below must not reach past Item(1).
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.ParentName = "Netsh Diagnostics Show IEProxy"

        ' The Display combo is set up exactly as in slots 9 and 11, with the same two captions,
        ' switches and SyntaxID 5.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Display"
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            .SyntaxID = 5
        End With

        ' Help keeps the item-level /? switch and the help colour, like every other Help entry in
        ' this file.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(7).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 6
        End With

    End Function
End Module

Module Diagnostics_Show_Gateway
    ''' <summary>
    ''' Fills slot 6 with the three-entry layout: Adapter, Display, then Help. The parent list needs
    ''' at least 7 slots.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsShowGatewayData() As Form1.MyListviewItemsStruct
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.Count = 3
        ' Count 3 matches New ...(2), which allocates indexes 0, 1 and 2.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.ParentName = "Netsh Diagnostics Show Gateway"

        ' The Adapter text box comes first and uses the group colour, the same as Display.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Adapter"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Display"
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            .SyntaxID = 6
        End With

        ' Help is at index 2 with SyntaxID 7, two past the Adapter entry's 5.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
        End With

    End Function
End Module

Module Diagnostics_Show_DNS
    ''' <summary>
    ''' Fills slot 5 with the three-entry layout. Only this slot is touched, so the other modules'
    ''' lists are left as they are.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsShowDNSData() As Form1.MyListviewItemsStruct
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Count = 3
        ' The new array of three replaces any entries already at slot 5, so Count and array length
        ' stay equal at 3.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.ParentName = "Netsh Diagnostics Show DNS"

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Adapter"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With

        ' Display at index 1 offers the same two combo choices as every other list in this file,
        ' each with its own switch.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Display"
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            .SyntaxID = 6
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
        End With

    End Function
End Module

Module Diagnostics_Show_DHCP
    ''' <summary>
    ''' Fills slot 4, the lowest slot written in this file, with the three-entry layout. Index 4
    ''' alone needs 5 slots, but the whole file needs 12 because slot 11 is also written.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsShowDHCPData() As Form1.MyListviewItemsStruct
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Count = 3
        ' Count 3 matches New ...(2). If one count changes without the other, Count no longer
        ' matches the array length.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh Diagnostics Show DHCP"

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Adapter"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With

        ' The Display combo gets SyntaxID 6 because the Adapter entry before it took 5.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Display"
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            .SyntaxID = 6
        End With

        ' The Help entry is set the same way as in the other three-entry lists, at index 2 with
        ' SyntaxID 7.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
        End With

    End Function
End Module

Module Diagnostics_Show_IP
    ''' <summary>
    ''' Fills slot 8 with the three-entry layout: Adapter, Display, then Help.
    ''' </summary>
    Public Function InitializeNetshDiagnosticsShowIPData() As Form1.MyListviewItemsStruct
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Count = 3
        ' Three elements are allocated, at indexes 0 to 2, matching Count 3.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.ParentName = "Netsh Diagnostics Show IP"

        ' Adapter takes index 0 and SyntaxID 5, the same as in slots 4, 5, 6 and 10.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Adapter"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Display"
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            .SyntaxID = 6
        End With

        ' Help closes the list at index 2, giving SyntaxIDs 5, 6 and 7 in list order.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
        End With

    End Function
End Module
