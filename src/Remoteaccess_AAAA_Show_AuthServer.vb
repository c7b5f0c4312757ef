' Builds the two-entry parameter list for AAAA show authserv: an InputControlType 1 name entry,
' then the help entry. RemoteAccess_AAAA_Show attaches the result to its AuthServer entry, and it
' matches the acctserv show list field for field except for ParentName.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AAAA_Show_AuthServer

    Public Function InitializeNetshRemoteAccessAAAAShowAuthServerData() As Form1.MyListviewItemsStruct


        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ItemsSetup.Count = 2 'the number of items to be added
        ' ReDim to Count - 1 gives exactly two items; Count and the array length must agree for
        ' any code that loops up to Count.
        ReDim ItemsSetup.Item(ItemsSetup.Count - 1)

        ItemsSetup.ExtractDataOfSelectedItemOnly = False
        ItemsSetup.IsEndOfBranch = True

        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess AAAA Show AuthServer"

		with itemssetup.item(0)
        .NameText = "Name"
        .Switch = "name="
        .Index = 0
        .InputControlType = 1
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
		.quoteifspace = true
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
