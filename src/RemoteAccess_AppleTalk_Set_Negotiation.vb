' Builds the parameter list for AppleTalk set negotiation: a required mode entry chosen from a
' two-item combo box (allow or deny), followed by the help entry. RemoteAccess_AppleTalk_Set
' attaches the result to its Negotiation entry.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AppleTalk_Set_Negotiation

    Public Function InitializeNetshRemoteAccessAppleTalkSetNegotiationData() As Form1.MyListviewItemsStruct

        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ItemsSetup.Count = 2 'the number of items to be added
        ReDim ItemsSetup.Item(ItemsSetup.Count - 1)

        ItemsSetup.ExtractDataOfSelectedItemOnly = False
        ItemsSetup.IsEndOfBranch = True

        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess AppleTalk Set Negotiation"

		with itemssetup.item(0)
        .Index = 0
        .NameText = "Mode"
        .Switch = "mode="


        .InputControlType = 4
        .QuoteIfSpace = True

        .ComboBoxItems.Count = 2

        ' Adding a third mode means raising ComboBoxItems.Count to 3. The ReDim then yields
        ' indices 0 to 2, and index 2 must be filled like the two below.
        ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)

        .ComboBoxItems.Item(0).NameText = "Allow"
        .ComboBoxItems.Item(0).Switch = "allow"

        .ComboBoxItems.Item(1).NameText = "Deny"
        .ComboBoxItems.Item(1).Switch = "deny"

        .IsRequired = True
        .ConcatenateTextValueToPrevText = True
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
		.syntaxid = 7
		End with
		
		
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
