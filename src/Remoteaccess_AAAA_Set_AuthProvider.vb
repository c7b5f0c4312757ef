' Builds the parameter list for AAAA set authe. It holds a required provider entry with two combo
' choices (windows or radius), followed by the help entry. RemoteAccess_AAAA_Set attaches the
' result to its AuthProvider entry.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AAAA_Set_AuthProvider

    Public Function InitializeNetshRemoteAccessAAAASetAuthProviderData() As Form1.MyListviewItemsStruct

        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ItemsSetup.Count = 2 'the number of items to be added
        ReDim ItemsSetup.Item(ItemsSetup.Count - 1)

        ItemsSetup.ExtractDataOfSelectedItemOnly = False
        ItemsSetup.IsEndOfBranch = True

        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess AAAA Set Authe"

		with itemssetup.item(0)
        .Index = 0
        .NameText = "Provider"
		.Switch = "provider="
        .InputControlType = 4

        .QuoteIfSpace = true
		.IsRequired = True
		
        ' The combo list has two choices, against three in the AccoProvider list, which also
        ' offers custom. Count = 2 makes the ReDim create indices 0 and 1.
        .ComboBoxItems.Count = 2
        ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)

        .ComboBoxItems.Item(0).NameText = "Windows"
        .ComboBoxItems.Item(0).Switch = "windows"

        .ComboBoxItems.Item(1).NameText = "Radius"
        .ComboBoxItems.Item(1).Switch = "radius"

        .ConcatenateTextValueToPrevText = True
		.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
		' SyntaxID runs 6 then 7 here, one below the 7 and 8 used in
		' RemoteAccess_AAAA_Set_AccoProvider.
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
