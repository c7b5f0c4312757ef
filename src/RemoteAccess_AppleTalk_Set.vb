' Builds the two-entry menu under AppleTalk set, access and negotiation, and fills each one at
' once with the parameter list from its own module. ExtractDataOfSelectedItemOnly is True here, as
' on the other menu-level lists, while the parameter lists beneath set it False.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AppleTalk_Set

    Public Function InitializeNetshRemoteAccessAppleTalkSetData() As Form1.MyListviewItemsStruct

        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ' The bound 1 must equal Count - 1, where Count is set just below.
        ReDim ItemsSetup.Item(1)

        ItemsSetup.Count = 2
        ItemsSetup.ExtractDataOfSelectedItemOnly = True
        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess AppleTalk Set"

		with itemssetup.item(0)
	    .NameText = "Access"
    	.Switch = "access"
		.SyntaxID = 6
	    .Index = 0
	    .SubListviewItems = RemoteAccess_AppleTalk_Set_Access.InitializeNetshRemoteAccessAppleTalkSetAccessData()
		end with
		
		with itemssetup.item(1)
        .NameText = "Negotiation"
        .Switch = "negotiation"
		.SyntaxID = 6
        .Index = 1

		.SubListviewItems =
	RemoteAccess_AppleTalk_Set_Negotiation.InitializeNetshRemoteAccessAppleTalkSetNegotiationData()
		end with
        Return ItemsSetup

    End Function

End Module
