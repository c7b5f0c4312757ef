' Builds the "Net group" option list: a group label that runs on double-click, a comment text box
' joined to the text before it, a domain combo box and help. Entries are stored at their
' kNetGroupData_ slots. This builder never sets IsEndOfBranch, while the accounts, config, file,
' helpmessage, session, time, user and view builders set it True.
Option Compare Text



Module Net_Group

    Public Function InitializeNetGroupData() As Form1.MyListviewItemsStruct

        With InitializeNetGroupData
            ReDim .Item(kNetGroupData_.COUNT_ - 1)

            .Count = kNetGroupData_.COUNT_

            'Added this due to virtuallistview mode
            .ExtractDataOfSelectedItemOnly = True
            ' With no IsEndOfBranch assignment, this list keeps whatever default the structure
            ' gives that field.
            .CurrentlySelectedItem = -1

            .ParentName = "Net group"


            Dim lGroup, lComment, lDomain, lHelp As Form1.MyListviewItemStruct

            lGroup = New Form1.MyListviewItemStruct
            lGroup.Index = kNetGroupData_.GROUP
            lGroup.NameText = kNetGroupData_.TEXT_GROUP
            lGroup.Switch = kNetGroupData_.SWItCH_GROUP
            ' The group entry is a label, so it takes no typed value, and it is flagged to run on
            ' double-click.
            lGroup.InputControlType = Form1.InputControlType_.Label_
            lGroup.ExecuteOnDBLClick = True
            lGroup.PermanentBgColor = structures.globalItemGroup_0_BackgroundColoR_
            lGroup.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_


            .Item(kNetGroupData_.GROUP) = lGroup

            lComment = New Form1.MyListviewItemStruct
            lComment.Index = kNetGroupData_.COMMENT
            lComment.NameText = kNetGroupData_.TEXT_COMMENT
            lComment.Switch = kNetGroupData_.SWItCH_COMMENT
            ' TextboxOnlySwitch ":" combined with ConcatenateTextValueToPrevText is the same setup
            ' the user list uses for ProfilePath and the view list uses for Domain.
            lComment.TextboxOnlySwitch = ":"
            lComment.InputControlType = Form1.InputControlType_.TextBox_
            lComment.ConcatenateTextValueToPrevText = True
            lComment.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            lComment.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            .Item(kNetGroupData_.COMMENT) = lComment

            lDomain = New Form1.MyListviewItemStruct
            lDomain.Index = kNetGroupData_.DOMAIN_
            lDomain.NameText = kNetGroupData_.TEXT_DOMAIN
            lDomain.Switch = kNetGroupData_.SWItCH_DOMAIN
            lDomain.InputControlType = Form1.InputControlType_.ComboBox_
            ' The domain combo's RequiredComboBoxItems is the same constant as its Switch, the
            ' pattern used by the config, share and time combos.
            lDomain.RequiredComboBoxItems = kNetGroupData_.SWItCH_DOMAIN
            lDomain.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            lDomain.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            .Item(kNetGroupData_.DOMAIN_) = lDomain

            lHelp = New Form1.MyListviewItemStruct
            lHelp.Index = kNetGroupData_.HELP
            lHelp.NameText = kNetGroupData_.TEXT_HELP
            lHelp.Switch = kNetGroupData_.SWItCH_HELP
            lHelp.ExecuteOnDBLClick = True
            lHelp.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            lHelp.IsHelpItem = True
            lHelp.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_
            .Item(kNetGroupData_.HELP) = lHelp
        End With
    End Function
End Module
