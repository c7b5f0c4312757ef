Option Compare Text
Module RemoteAccess_AAAA_Delete
    ''' <summary>
    ''' Returns the "Netsh RemoteAccess AAAA Delete" level, offering "acctserv" and "authserv" like
    ''' the add level but nesting the delete sets, each of which asks only for a required server
    ''' name. One call builds this level and both child sets.
    ''' </summary>
    Public Function InitializeNetshRemoteAccessAAAADeleteData() As Form1.MyListviewItemsStruct
        'Initialize main listview
        With InitializeNetshRemoteAccessAAAADeleteData
            ' Two slots from ReDim match Count = 2.
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess AAAA Delete"

            With .Item(0)
                .NameText = "AcctServer"
                .Switch = "acctserv"
                .SyntaxID = 5
                .Index = 0

                .SubListviewItems = RemoteAccess_AAAA_Delete_AcctServer.InitializeNetshRemoteAccessAAAADeleteAcctServerData
            End With

            With .Item(1)
                .NameText = "AuthServer"
                .Switch = "authserv"
                .SyntaxID = 5
                .Index = 1

                .SubListviewItems = RemoteAccess_AAAA_Delete_AuthServer.InitializeNetshRemoteAccessAAAADeleteAuthServerData
            End With
        End With
    End Function
End Module
