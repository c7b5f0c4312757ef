' Builds the parameter list for AppleTalk set access: a required mode entry offered as a
' two-choice combo box, and a help entry. Each combo choice pairs display text with the switch
' value sent on. For example, "Server Only" maps to serveronly.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AppleTalk_Set_Access

    Public Function InitializeNetshRemoteAccessAppleTalkSetAccessData() As Form1.MyListviewItemsStruct

        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ItemsSetup.Count = 2 'the number of items to be added
        ReDim ItemsSetup.Item(ItemsSetup.Count - 1)

        ItemsSetup.ExtractDataOfSelectedItemOnly = False
        ItemsSetup.IsEndOfBranch = True

        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh ras AppleTalk Set Access"

		with itemssetup.item(0)
        .Index = 0
        .NameText = "Mode"
		.Switch = "mode="
        .InputControlType = 4

        .QuoteIfSpace = true

        ' The combo list is sized the same way as the outer list. Count is set first, then the
        ' ReDim to Count - 1 creates indices 0 and 1 before they are filled.
        .ComboBoxItems.Count = 2

        ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)

        .ComboBoxItems.Item(0).NameText = "All"
        .ComboBoxItems.Item(0).Switch = "all"
	

        .ComboBoxItems.Item(1).NameText = "Server Only"
        .ComboBoxItems.Item(1).Switch = "serveronly"

        ' Mode is the only entry in this list flagged IsRequired. The help entry keeps the field's
        ' default.
        .IsRequired = True
        .ConcatenateTextValueToPrevText = True
		.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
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
