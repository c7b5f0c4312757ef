' Builds the command menu under the AppleTalk context with three entries: dump, set and show. It
' fills each entry's SubListviewItems by calling the matching RemoteAccess_AppleTalk_*
' initializer, so one call builds the whole AppleTalk subtree. Only the dump entry is marked as a
' leaf that runs on double-click.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AppleTalk


    Public Function InitializeNetshRemoteAccessAppleTalkData() As Form1.MyListviewItemsStruct

        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ' The bound 2 is written by hand before Count = 3, so it must stay at Count - 1 when an
        ' entry is added or removed.
        ReDim ItemsSetup.Item(2)
        ItemsSetup.Count = 3
        ItemsSetup.ExtractDataOfSelectedItemOnly = True


        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess"

		with itemssetup.item(0)
    	.NameText = "Dump"
    	.Switch = "dump"
		.SyntaxID = 4
		.index=0
		.ExecuteOnDBLClick = True
 
    	.IsLeaf = True
		.SubListviewItems = RemoteAccess_AppleTalk_Dump.InitializeNetshRemoteAccessAppleTalkDumpData()
		end with
		
		with itemssetup.item(1)
		.NameText = "Set"
		.Switch = "set"
		.SyntaxID = 4
		.index=1
		.SubListviewItems = RemoteAccess_AppleTalk_Set.InitializeNetshRemoteAccessAppleTalkSetData()
		end with
		
		
		with itemssetup.item(2)
    	.NameText = "Show"
    	.Switch = "show"
		.SyntaxID = 4
    	.Index = 2
		.SubListviewItems = RemoteAccess_AppleTalk_Show.InitializeNetshRemoteAccessAppleTalkShowData()
        end with

        Return ItemsSetup

    End Function

End Module
