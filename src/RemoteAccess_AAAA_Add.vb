Option Compare Text
Module RemoteAccess_AAAA_Add
    ''' <summary>
    ''' Returns the "Netsh RemoteAccess AAAA Add" level, a two-way choice between "acctserv" and
    ''' "authserv", each nesting the seven-entry set from its own module.
    ''' ExtractDataOfSelectedItemOnly is True here, as on the other choice levels, while the
    ''' end-of-branch sets set it False.
    ''' </summary>
    Public Function InitializeNetshRemoteAccessAAAAAddData() As Form1.MyListviewItemsStruct
        'Initialize main listview
        With InitializeNetshRemoteAccessAAAAAddData
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess AAAA Add"

            With .Item(0)
                .NameText = "AcctServer"
                .Switch = "acctserv"
                .SyntaxID = 5
                .Index = 0

                .SubListviewItems = RemoteAccess_AAAA_Add_AcctServer.InitializeNetshRemoteAccessAAAAAddAcctServerData
            End With

            With .Item(1)
                .NameText = "AuthServer"
                .Switch = "authserv"
                .SyntaxID = 5
                .Index = 1

                .SubListviewItems = RemoteAccess_AAAA_Add_AuthServer.InitializeNetshRemoteAccessAAAAAddAuthServerData
            End With
        End With
    End Function
End Module
