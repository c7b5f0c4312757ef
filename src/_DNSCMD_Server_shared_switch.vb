''' <summary>
''' Supplies the server-name entry shared by several command lists, kept in slot 4 of SharedItems
''' and returned to each caller.
''' </summary>
Module _DNSCMD_Server_shared_switch
    Function InitializeDNSCMDServerSharedSwitchData() As Form1.MyListviewItemStruct
        ' The Static flag keeps its value across calls, so the fields of SharedItems(4) are set
        ' only on the first call. Later calls just return the stored entry.
        Static IsUninitialized As Boolean = True

        If IsUninitialized Then
            With Form1.MyListviewItemStruct.SharedItems.Item(4)
                .Index = 0
                .NameText = "ServerName"
                ' SharedItemIndex records 4, the same slot this entry is written to and read from.
                .SharedItemIndex = 4
                .InputControlType = 1
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 2
                .ExemptFromExclusiveToAll = True
            End With

            IsUninitialized = False
        End If

        InitializeDNSCMDServerSharedSwitchData = Form1.MyListviewItemStruct.SharedItems.Item(4)
    End Function
End Module
