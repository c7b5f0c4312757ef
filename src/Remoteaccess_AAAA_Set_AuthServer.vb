' Builds the seven-entry parameter list for AAAA set authserv, which RemoteAccess_AAAA_Set
' attaches to its AuthServer entry. Its layout matches the acctserv list entry for entry, except
' that index 5 is a signature combo rather than messages. The name entry is the only one marked
' required, and SyntaxID climbs from 6 to 12.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AAAA_Set_AuthServer

    Public Function InitializeNetshRemoteAccessAAAASetAuthServerData() As Form1.MyListviewItemsStruct

        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ItemsSetup.Count = 7 'the number of items to be added
        ' Count = 7 gives items 0 to 6. Every With block below must address an index inside that
        ' range, or the assignment fails at run time.
        ReDim ItemsSetup.Item(ItemsSetup.Count - 1)

        ItemsSetup.ExtractDataOfSelectedItemOnly = False
        ItemsSetup.IsEndOfBranch = True

        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess AAAA Set AuthServer"


    with itemssetup.item(0)
        .NameText = "Name"
        .Switch = "name="
        .Index = 0
        .InputControlType = 1
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

		.quoteifspace = True
		        ' IsRequired is set on the name entry alone.
		        .IsRequired = True

        .ConcatenateTextValueToPrevText = True
		.syntaxid = 6
    	end with

        with itemssetup.item(1)
        .NameText = "SharedSecret"
        .Switch = "secret="
        .Index = 1
        .InputControlType = 1
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

        .ConcatenateTextValueToPrevText = True
		.quoteifspace = True
		.syntaxid = 7
    	end with

        with itemssetup.item(2)
        .NameText = "InitialScore"
        .Switch = "init-score="
        .Index = 2
        .InputControlType = 1
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

        .ConcatenateTextValueToPrevText = True
		.quoteifspace = True
		.syntaxid = 8
    	end with

        with itemssetup.item(3)
        .NameText = "Port"
        .Switch = "port="
        .Index = 3
        .InputControlType =
	1
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

        .ConcatenateTextValueToPrevText = True
		.quoteifspace = True
		.syntaxid = 9
    	end with

        with itemssetup.item(4)
        .NameText = "Timeout"
        .Switch = "timeout="
        .Index = 4
        .InputControlType =
	1
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

        .ConcatenateTextValueToPrevText = True
		.quoteifspace = True
		.syntaxid = 10
    	end with

        with itemssetup.item(5)
        .Index = 5
        .NameText = "Signature"
        .Switch = "signature="


        .InputControlType = 4
		.quoteifspace = True

        ' The signature choices come from structures.enabledDisabledCombo_, not a local list, so
        ' edits to that shared list reach this entry and the acctserv messages entry together.
        .ComboBoxItems = structures.enabledDisabledCombo_


        .ConcatenateTextValueToPrevText = True
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
		.syntaxid = 11
		end with
		
		 ' Help is at index 6, last in the list, with the highest SyntaxID.
		 with itemssetup.item(6)
        .Index = 6
        .NameText = "Help"
        .Switch = "/?"

        .ExecuteOnDBLClick = True

        .PermanentBgColor = structures.globalHelpItemBackgroundColor_

        .IsHelpItem = True
		.syntaxid = 12
		end with

        Return ItemsSetup


    End Function

End Module
