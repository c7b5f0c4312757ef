' Builds the parameter list for the AppleTalk dump command, which becomes the SubListviewItems of
' the Dump entry in RemoteAccess_AppleTalk. It holds an output-file entry and the help entry. The
' output-file entry's switch is the text "> " and it opens a save-file browse dialog.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_AppleTalk_Dump

    Public Function InitializeNetshRemoteAccessAppleTalkDumpData() As Form1.MyListviewItemsStruct

        Dim ItemsSetup As Form1.MyListviewItemsStruct

        ItemsSetup.Count = 2 'the number of items to be added
        ' ReDim takes an upper bound, not a length, so Count - 1 is used. With Count = 2 this
        ' yields items 0 and 1.
        ReDim ItemsSetup.Item(ItemsSetup.Count - 1)

        ItemsSetup.ExtractDataOfSelectedItemOnly = False
        ItemsSetup.IsEndOfBranch = True

        ItemsSetup.CurrentlySelectedItem = -1
        ItemsSetup.ParentName = "Netsh RemoteAccess AppleTalk Dump"

		
        with itemssetup.item(0)
        .Index = 0
        .NameText = "OutputToFile"
        .Switch = "> "
        .InputControlType = 1
        ' The browse dialog type is the only field set here that no other entry in these files
        ' uses.
        .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog

        .QuoteIfSpace = True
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
