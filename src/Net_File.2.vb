' Builds the "Net file" option list: an ID combo box that runs on double-click, a label whose
' switch is the word "and" joined to the text before it, and a help entry. Entries go into the
' slots named by kNetFileData_ constants, which must be below COUNT_.
Option Compare Text

Imports System.IO


Module Net_File

    Public Function InitializeNetFileData() As Form1.MyListviewItemsStruct

        With InitializeNetFileData
            ReDim .Item(kNetFileData_.COUNT_ - 1)

            .Count = kNetFileData_.COUNT_

            'Added this due to virtuallistview mode
            .ExtractDataOfSelectedItemOnly = True
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Net file"


            Dim lID, lClose, lHelp As Form1.MyListviewItemStruct

            lID = New Form1.MyListviewItemStruct
            lID.Index = kNetFileData_.ID
            lID.NameText = kNetFileData_.TEXT_ID
            lID.Switch = kNetFileData_.SWItCH_ID
            ' This ID combo has no RequiredComboBoxItems, unlike the combos in the config, group,
            ' share and time lists. It is also the only non-help entry here flagged
            ' ExecuteOnDBLClick.
            lID.InputControlType = Form1.InputControlType_.ComboBox_
            lID.ExecuteOnDBLClick = True
            lID.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            lID.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_


            .Item(kNetFileData_.ID) = lID

            lClose = New Form1.MyListviewItemStruct
            lClose.Index = kNetFileData_.Close
            lClose.NameText = kNetFileData_.TEXT_Close
            ' Close takes no input: it is a label whose switch is the literal "and", and it is
            ' flagged to concatenate to the previous text.
            lClose.Switch = "and"
            lClose.InputControlType = Form1.InputControlType_.Label_
            lClose.ConcatenateTextValueToPrevText = True
            lClose.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            lClose.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            .Item(kNetFileData_.Close) = lClose

            lHelp = New Form1.MyListviewItemStruct
            lHelp.Index = kNetFileData_.HELP
            lHelp.NameText = kNetFileData_.TEXT_HELP
            lHelp.Switch = kNetFileData_.SWItCH_HELP
            lHelp.ExecuteOnDBLClick = True
            lHelp.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            lHelp.IsHelpItem = True
            lHelp.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_
            .Item(kNetFileData_.HELP) = lHelp
        End With
    End Function
End Module
