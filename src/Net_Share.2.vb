' Builds the "Net share" option list: a share-name combo box, a comment text box concatenated to
' the text before it, a cache combo box and a help entry. Entries are placed by kNetShareData_
' constants. Like the group list, it leaves IsEndOfBranch unset.
Option Compare Text



Module Net_Share

    Public Function InitializeNetShareData() As Form1.MyListviewItemsStruct

        With InitializeNetShareData
            ReDim .Item(kNetShareData_.COUNT_ - 1)

            .Count = kNetShareData_.COUNT_

            'Added this due to virtuallistview mode
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            .ParentName = "NET share"


            Dim lSharename, lComment, lCacheNo_Cache_No_, lHelp As Form1.MyListviewItemStruct

            lSharename = New Form1.MyListviewItemStruct
            lSharename.Index = kNetShareData_.SHARENAME
            lSharename.NameText = kNetShareData_.TEXT_SHARENAME
            lSharename.Switch = kNetShareData_.SWItCH_SHARENAME
            lSharename.InputControlType = Form1.InputControlType_.ComboBox_
            ' The share-name combo draws RequiredComboBoxItems from the same constant as its
            ' Switch, as the cache combo below does.
            lSharename.RequiredComboBoxItems = kNetShareData_.SWItCH_SHARENAME
            lSharename.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            lSharename.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            .Item(kNetShareData_.SHARENAME) = lSharename

            lComment = New Form1.MyListviewItemStruct
            lComment.Index = kNetShareData_.COMMENT
            lComment.NameText = kNetShareData_.TEXT_COMMENT
            lComment.Switch = kNetShareData_.SWItCH_COMMENT
            lComment.InputControlType = Form1.InputControlType_.TextBox_
            lComment.QuoteIfSpace = True
            ' The comment entry is the only one in these builders with LeaveLeadingSpace set; it
            ' also sets QuoteIfSpace.
            lComment.LeaveLeadingSpace = True
            lComment.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            lComment.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            ' Setting this after SyntaxID is fine as long as it comes before the store into .Item
            ' on the next line.
            lComment.ConcatenateTextValueToPrevText = True

            .Item(kNetShareData_.COMMENT) = lComment


            lCacheNo_Cache_No_ = New Form1.MyListviewItemStruct
            lCacheNo_Cache_No_.Index = kNetShareData_.CACHENO_CACHE_NO_
            lCacheNo_Cache_No_.NameText = kNetShareData_.TEXT_CACHENO_CACHE_NO_
            lCacheNo_Cache_No_.Switch = kNetShareData_.SWItCH_CACHENO_CACHE_NO_
            lCacheNo_Cache_No_.InputControlType = Form1.InputControlType_.ComboBox_
            ' Cache uses group 3's color, after sharename (1) and comment (2), so the three
            ' options read as separate groups.
            lCacheNo_Cache_No_.RequiredComboBoxItems = kNetShareData_.SWItCH_CACHENO_CACHE_NO_
            lCacheNo_Cache_No_.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            lCacheNo_Cache_No_.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            .Item(kNetShareData_.CACHENO_CACHE_NO_) = lCacheNo_Cache_No_

            lHelp = New Form1.MyListviewItemStruct
            lHelp.Index = kNetShareData_.HELP
            lHelp.NameText = kNetShareData_.TEXT_HELP
            lHelp.Switch = kNetShareData_.SWItCH_HELP
            lHelp.ExecuteOnDBLClick = True
            lHelp.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            lHelp.IsHelpItem = True
            lHelp.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_
            .Item(kNetShareData_.HELP) = lHelp
        End With
    End Function
End Module
