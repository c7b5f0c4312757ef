' Builds the parameter list for AAAA set acco. It holds a required provider entry chosen from a
' three-item combo box (windows, radius, custom), followed by the help entry.
' RemoteAccess_AAAA_Set attaches the result to its AccoProvider entry.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AAAA_Set_AccoProvider

    Public Function InitializeNetshRemoteAccessAAAASetAccoProviderData() As Form1.MyListviewItemsStruct

        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ItemsSetup.Count = 2 'the number of items to be added
        ReDim ItemsSetup.Item(ItemsSetup.Count - 1)

        ItemsSetup.ExtractDataOfSelectedItemOnly = False
        ItemsSetup.IsEndOfBranch = True

        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess AAAA Set AccoProvider"


        with itemssetup.item(0)        
		.Index = 0
        .NameText = "Provider"
		.Switch = "provider="
        .InputControlType = 4

        .QuoteIfSpace = true
		.IsRequired = True
		
        ' ComboBoxItems.Count = 3 gives items 0 to 2 after the ReDim. A new provider choice needs
        ' both a higher count and a newly filled index.
        .ComboBoxItems.Count = 3
        
        ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)

        .ComboBoxItems.Item(0).NameText = "Windows"
        .ComboBoxItems.Item(0).Switch = "windows"

        .ComboBoxItems.Item(1).NameText = "Radius"
        .ComboBoxItems.Item(1).Switch = "radius"
	
        .ComboBoxItems.Item(2).NameText = "Custom"
        .ComboBoxItems.Item(2).Switch = "custom"


        .ConcatenateTextValueToPrevText = True
		.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
		
	    ' SyntaxID is set last here, after the combo setup; assignment order inside the With block
	    ' has no effect on the result.
	    .syntaxid = 7
	    end with
        

	with itemssetup.item(1)
        .Index = 1
        .NameText = "Help"
        .Switch = "/?"
        .ExecuteOnDBLClick = True


        .PermanentBgColor = structures.globalHelpItemBackgroundColor_

        .IsHelpItem = True
		.syntaxid = 8
		end with

        Return ItemsSetup

    End Function

End Module
