' Builds the menu under AAAA set with four entries, AccoProvider, AcctServer, AuthProvider and
' AuthServer, whose switches are acco, acctserv, authe and authserv. Each entry gets the parameter
' list from its own RemoteAccess_AAAA_Set_* module. Fields are assigned through full
' ItemsSetup.Item(n) paths instead of With blocks, which has the same effect.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AAAA_Set

    Public Function InitializeNetshRemoteAccessAAAASetData() As Form1.MyListviewItemsStruct

        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ' The literal bound 3 comes before Count = 4, so both must change together when entries
        ' are added.
        ReDim ItemsSetup.Item(3)
        ItemsSetup.Count = 4
        ItemsSetup.ExtractDataOfSelectedItemOnly = True


        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess AAAA Set"

        
    	ItemsSetup.Item(0).NameText = "AccoProvider"
    	ItemsSetup.Item(0).Switch = "acco"
		' Every entry here uses SyntaxID 5, the same value the matching entries under AAAA show
		' use.
		ItemsSetup.Item(0).SyntaxID = 5
    	ItemsSetup.Item(0).Index = 0
        ItemsSetup.Item(0).SubListviewItems = RemoteAccess_AAAA_Set_AccoProvider.InitializeNetshRemoteAccessAAAASetAccoProviderData()

		ItemsSetup.Item(1).NameText = "AcctServer"
    	ItemsSetup.Item(1).Switch = "acctserv"
		ItemsSetup.Item(1).SyntaxID = 5
    	ItemsSetup.Item(1).Index = 1
        ItemsSetup.Item(1).SubListviewItems = RemoteAccess_AAAA_Set_AcctServer.InitializeNetshRemoteAccessAAAASetAcctServerData()

		ItemsSetup.Item(2).NameText = "AuthProvider"
    	ItemsSetup.Item(2).Switch = "authe"
		ItemsSetup.Item(2).SyntaxID = 5
    	ItemsSetup.Item(2).Index = 2
        ItemsSetup.Item(2).SubListviewItems = 
	RemoteAccess_AAAA_Set_AuthProvider.InitializeNetshRemoteAccessAAAASetAuthProviderData()
		
		ItemsSetup.Item(3).NameText = "AuthServer"
    	ItemsSetup.Item(3).Switch = "authserv"
		ItemsSetup.Item(3).SyntaxID = 5
    	ItemsSetup.Item(3).Index = 3
        ItemsSetup.Item(3).SubListviewItems = 
	RemoteAccess_AAAA_Set_AuthServer.InitializeNetshRemoteAccessAAAASetAuthServerData()


        Return ItemsSetup

    End Function

End Module
