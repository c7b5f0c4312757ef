' Fills the shared "Server" text-box switch (/s) in slot 1 of
' Form1.MyListviewItemStruct.SharedItems on the first call only, and returns that slot on every
' call.
Option Compare Text
Option Strict Off
Option Explicit On
Module _DHCP_Server_shared_switch

    Private Enum SharedItemIndexes
        shared_switch_server = 1
    End Enum

#Region "Shared switches"

    Public Function InitializeDHCPServerSharedSwitchData() As Form1.MyListviewItemStruct
        ' Static keeps its value across calls, so the fields below are written once; later calls
        ' just return slot 1.
        Static bSharedItemsAreInitialized As Boolean
        '*********************Shared Switch*****************************************

        If bSharedItemsAreInitialized = False Then
            With Form1.MyListviewItemStruct.SharedItems.Item(1)

                .Index = 0

                .NameText = "Server"
                .Switch = "/s"


                ' The enum value 1 is the same number as the SharedItems slot written here.
                .SharedItemIndex = SharedItemIndexes.shared_switch_server

                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_

                .SyntaxID = 2
            End With    '.SharedItems

            bSharedItemsAreInitialized = True
        End If
        InitializeDHCPServerSharedSwitchData = Form1.MyListviewItemStruct.SharedItems.Item(1)
    End Function

#End Region
End Module
