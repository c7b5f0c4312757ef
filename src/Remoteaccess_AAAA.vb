' Builds the AAAA command menu of five entries: add, delete, dump, set and show. It attaches to
' each the list returned by that entry's module initializer. Each child initializer calls its own
' children in turn, so this one function builds the whole AAAA tree in memory. Only dump is marked
' as a leaf that runs on double-click.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AAAA

    Public Function InitializeNetshRemoteAccessAAAAData() As Form1.MyListviewItemsStruct

        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ItemsSetup.Count = 5 'the number of items to be added
        ' Count = 5 yields items 0 through 4, and each entry's Index repeats its array position.
        ReDim ItemsSetup.Item(ItemsSetup.Count - 1)

        ItemsSetup.ExtractDataOfSelectedItemOnly = True

        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess AAAA"


	    with itemssetup.item(0)
	    .NameText = "Add"
	    .Switch = "add"
		.SyntaxID = 4
	    .Index = 0
        .SubListviewItems = RemoteAccess_AAAA_Add.InitializeNetshRemoteAccessAAAAAddData()
	    end with

		with itemssetup.item(1)
		.NameText = "Delete"
	    .Switch = "delete"
		.SyntaxID = 4
    	.Index = 1
        .SubListviewItems = RemoteAccess_AAAA_Delete.InitializeNetshRemoteAccessAAAADeleteData()
		end with
		
		with itemssetup.item(2)
    	.NameText = "Dump"
    	.Switch = "dump"
		.SyntaxID = 4
    	.Index = 2
		.ExecuteOnDBLClick = True
    	' Dump is a leaf but still gets a parameter list; the other four entries carry only
    	' SubListviewItems.
    	.IsLeaf = True
    	.SubListviewItems = RemoteAccess_AAAA_Dump.InitializeNetshRemoteAccessAAAADumpData()
		end with

		with itemssetup.item(3)
    	.NameText = "Set"
    	.Switch = "set"
		.SyntaxID = 4
    	.Index = 3
    	.SubListviewItems = RemoteAccess_AAAA_Set.InitializeNetshRemoteAccessAAAASetData()
		end with
		
		with itemssetup.item(4)
    	.NameText = "Show"
    	.Switch = "show"
		.SyntaxID = 4
    	.Index = 4
    	.SubListviewItems = RemoteAccess_AAAA_Show.InitializeNetshRemoteAccessAAAAShowData()
    	end with

        Return ItemsSetup

    End Function

End Module
