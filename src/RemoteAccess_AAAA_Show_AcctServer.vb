' Builds the two-entry parameter list for the AAAA show acctserv command: an InputControlType 1
' name entry, then a help entry. Each call returns a new structure, and RemoteAccess_AAAA_Show
' attaches it as the SubListviewItems of its AcctServer entry.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AAAA_Show_AcctServer

    Public Function InitializeNetshRemoteAccessAAAAShowAcctServerData() As Form1.MyListviewItemsStruct


        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ItemsSetup.Count = 2 'the number of items to be added
        ' Sizing the array from Count keeps the two in step: Count = 2 gives indices 0 and 1. Each
        ' entry's Index repeats its array position.
        ReDim ItemsSetup.Item(ItemsSetup.Count - 1)

        ItemsSetup.ExtractDataOfSelectedItemOnly = False
        ItemsSetup.IsEndOfBranch = True

        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess AAAA Show AcctServer"

		with itemssetup.item(0)
        .NameText = "Name"
        .Switch = "name="
        .Index = 0
        .InputControlType = 1
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
		.quoteifspace = True
        .ConcatenateTextValueToPrevText = True
		.syntaxid = 6
    	end with
    
    	with itemssetup.item(1)
        .Index = 1
        .NameText = "Help"
        .Switch = "/?"

        .ExecuteOnDBLClick = True

        .PermanentBgColor = structures.globalHelpItemBackgroundColor_

        .IsHelpItem = True
		.syntaxid = 7
		end with
        Return ItemsSetup


    End Function

End Module
