' Builds the menu under AAAA show with four entries, each marked IsLeaf and ExecuteOnDBLClick.
' Only the AcctServer and AuthServer entries get a parameter list, a name entry plus help, from
' their RemoteAccess_AAAA_Show_* modules. AccoProvider and AuthProvider carry none.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AAAA_Show

    Public Function InitializeNetshRemoteAccessAAAAShowData() As Form1.MyListviewItemsStruct

        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ItemsSetup.Count = 4 'the number of items to be added
        ' Count = 4 yields items 0 to 3, and each entry's Index repeats its position.
        ReDim ItemsSetup.Item(ItemsSetup.Count - 1)

        ItemsSetup.ExtractDataOfSelectedItemOnly = True

        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess AAAA Show"

		with itemssetup.item(0)
    	.NameText = "AccoProvider"
    	.Switch = "acco"
		.SyntaxID = 5
    	.Index = 0
   	    .ExecuteOnDBLClick = True

    	.IsLeaf = True
		end with

		with itemssetup.item(1)
	    .NameText = "AcctServer"
	    .Switch = "acctserv"
		.SyntaxID = 5
	    .Index = 1
		.ExecuteOnDBLClick = True
	    .IsLeaf = True


	    ' This entry is a leaf and also carries a parameter list, built here eagerly along with
	    ' the rest of the tree.
	    .SubListviewItems = RemoteAccess_AAAA_Show_AcctServer.InitializeNetshRemoteAccessAAAAShowAcctServerData()
		end with


		with itemssetup.item(2)
	    .NameText = "AuthProvider"
	    .Switch = "authe"
		.SyntaxID = 5
	    .Index = 2
   	    .ExecuteOnDBLClick = True

	    .IsLeaf = True
		end with

		with itemssetup.item(3)
	    .NameText = "AuthServer"
	    .Switch = "authserv"
		.SyntaxID = 5
	    .Index = 3
   	    .ExecuteOnDBLClick = True

	    .IsLeaf = True

    	.SubListviewItems = RemoteAccess_AAAA_Show_AuthServer.InitializeNetshRemoteAccessAAAAShowAuthServerData()
		end with
		
        Return ItemsSetup

    End Function

End Module
