' Fills the four-entry parameter list under the delete branch's v6tov4 node, the path ending
' Item(1).Item(2), with ListenPort, ListenAddress, Protocol and a Help entry. The list is sized
' and flagged first and then filled slot by slot. PortProxy_Delete sets up the parent node and
' calls this function right after it.
Option Compare Text

#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer Off

#End Region

Module PortProxy_Delete_v6tov4

    Friend Function InitializeNetshInterfacePortProxyDeletev6tov4Data() As Form1.MyListviewItemsStruct

#Region " Netsh Interface PortProxy Delete v6tov4 Declaration "

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems
            .Count = 4
            ReDim .Item(3)
            .ExtractDataOfSelectedItemOnly = False
            ' The level above sets ExtractDataOfSelectedItemOnly True, but this list sets it False
            ' and marks itself as a branch end.
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface PortProxy Delete v6tov4"
        End With

#End Region

#Region " Netsh Interface PortProxy Delete v6tov4 Items "

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems
            With .Item(0)
                .Index = 0
                .NameText = "ListenPort"
                .Switch = "listenport="
                .InputControlType = 1
                .QuoteIfSpace = True
                ' ListenPort is the only entry flagged IsRequired; ListenAddress and Protocol are
                ' not.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            With .Item(1)
                .Index = 1
                .NameText = "ListenAddress"
                .Switch = "listenaddress="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            With .Item(2)
                .Index = 2
                .NameText = "Protocol"
                .Switch = "protocol="
                ' Protocol is pre-filled with tcp; the other entries get no TextValue here.
                .TextValue = "tcp"
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With
            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                ' Help carries the /? switch, sets no InputControlType, and is the only entry set
                ' to run on double-click.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 10
            End With
        End With

#End Region

    End Function

End Module
