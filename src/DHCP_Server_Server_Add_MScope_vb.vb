' Fills the child list of the MScope entry under the DHCP server add node with four items: a
' required name, an optional comment, an optional time-to-live value and a help item. Like its
' sibling initializers, it writes into the shared tree at a slot that the add-level initializer
' must already have sized. It sets the list's header fields, sizes the item array, then fills the
' items in slot order.
Option Compare Text
Option Explicit On
Option Strict On

Imports CommandXpress.Netcommands_Declaration
Imports System.Drawing.Color
Imports System
Imports CommandXpress.structures
Imports CommandXpress.globalVariables
Imports System.Windows.Forms.ScrollBars
Imports System.Math

Module DHCP_Server_Server_Add_MScope_vb

    Public Function InitializeNetshDHCPServerServerAddMScopeData() As Form1.MyListviewItemsStruct

        'Set the index.
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1) = netsh
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2) = dhcp node
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0) = Server
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1) = Mscope

        'netsh
        '     dhcp
        '             server
        '                     add
        '                     Mscope <MscopeName> <MscopeComment> <TimeToLive>
        '               <Help>

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Count = 4
        ' False, as in the other leaf lists; the add level above sets it True.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Marks the list as a leaf; no item here is given a child list.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh DHCP Server Add MScope"
        ' Bounds of 0 To 3 give the four slots that the Count of 4 above declares.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0 To 3)

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "MscopeName"
            .InputControlType = InputControlTypeEnum.TextBox
            ' Only the name is required; the comment and time-to-live below do not set IsRequired.
            .IsRequired = True
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID equals Index plus 6 here too, running 6 to 9.
            .SyntaxID = 6
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "MscopeComment"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "TimeToLive"
            .InputControlType = InputControlTypeEnum.TextBox
            ' The time-to-live is a plain text box with no numeric check here, quoted if it holds
            ' a space like the other text items.
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(3)
            .Index = 3
            .NameText = "Help"
            ' Help sits in the last slot, uses /? and the shared help colour, and is flagged to
            ' run on double-click.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .SyntaxID = 9
        End With

    End Function

End Module
