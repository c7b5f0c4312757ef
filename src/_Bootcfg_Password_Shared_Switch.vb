' Fills shared item slot 12 with a Password row for switch /P on the first call and returns that
' slot on every call.
Option Compare Text

Module _Bootcfg_Password_Shared_Switch
    Public Function InitializeBootcfgPasswordSharedSwitchData() As Form1.MyListviewItemStruct
        ' Static keeps the flag between calls, so later calls skip the With block and return slot
        ' 12 as it then stands.
        Static InitiateOnce As Boolean = True

        If InitiateOnce Then
            With Form1.MyListviewItemStruct.SharedItems.Item(12)
                ' Index is 2, while SharedItemIndex records the shared slot 12.
                .Index = 2
                .NameText = "Password"
                .Switch = "/P"
                .SharedItemIndex = 12
                .InputControlType = 1
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 7
            End With

            InitiateOnce = False
        End If

        Return Form1.MyListviewItemStruct.SharedItems.Item(12)

    End Function

End Module
