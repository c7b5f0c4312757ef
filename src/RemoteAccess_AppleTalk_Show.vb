' Builds the one-entry menu under AppleTalk show, whose config entry is a leaf that runs on
' double-click and has no parameter list attached.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AppleTalk_Show

    Public Function InitializeNetshRemoteAccessAppleTalkShowData() As Form1.MyListviewItemsStruct

        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ' The bound 0 matches Count = 1 set just below.
        ReDim ItemsSetup.Item(0)
        ItemsSetup.Count = 1
        ItemsSetup.ExtractDataOfSelectedItemOnly = True


        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess AppleTalk Show"

		with itemssetup.item(0)
    	.NameText = "Config"
    	.Switch = "config"
		.SyntaxID = 6
    	.Index = 0
        .ExecuteOnDBLClick = True
 
    	.IsLeaf = True
		end with


        Return ItemsSetup

    End Function

End Module
