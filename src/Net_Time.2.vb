' Builds the "Net time" option list: a computer combo box, a domain combo box, a /set check box
' with an exclusive list, and a help entry. Each entry is stored at its kNetTimeData_ slot, and
' every index constant must be below COUNT_.
Option Compare Text



Module Net_Time

    Public Function InitializeNetTimeData() As Form1.MyListviewItemsStruct

        With InitializeNetTimeData
            ReDim .Item(kNetTimeData_.COUNT_ - 1)

            .Count = kNetTimeData_.COUNT_

            'Added this due to virtuallistview mode
            .ExtractDataOfSelectedItemOnly = True
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "NET time"


            Dim lComputerNat, lDomain_domn, lSet, lHelp As Form1.MyListviewItemStruct

            lComputerNat = New Form1.MyListviewItemStruct
            lComputerNat.Index = kNetTimeData_.COMPUTERNAT
            lComputerNat.NameText = kNetTimeData_.TEXT_COMPUTERNAT
            lComputerNat.Switch = kNetTimeData_.SWItCH_COMPUTERNAT
            ' Both combos here take RequiredComboBoxItems from the same constant as their Switch.
            lComputerNat.InputControlType = Form1.InputControlType_.ComboBox_
            lComputerNat.RequiredComboBoxItems = kNetTimeData_.SWItCH_COMPUTERNAT
            lComputerNat.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            lComputerNat.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            .Item(kNetTimeData_.COMPUTERNAT) = lComputerNat

            lDomain_domn = New Form1.MyListviewItemStruct
            lDomain_domn.Index = kNetTimeData_.DOMAIN_DOMN_
            lDomain_domn.NameText = kNetTimeData_.TEXT_DOMAIN_DOMN_
            lDomain_domn.Switch = kNetTimeData_.SWItCH_DOMAIN_DOMN_
            lDomain_domn.InputControlType = Form1.InputControlType_.ComboBox_
            ' The domain combo uses group 2's color, between the computer combo (1) and the set
            ' check box (3).
            lDomain_domn.RequiredComboBoxItems = kNetTimeData_.SWItCH_DOMAIN_DOMN_
            lDomain_domn.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            lDomain_domn.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            .Item(kNetTimeData_.DOMAIN_DOMN_) = lDomain_domn

            lSet = New Form1.MyListviewItemStruct
            lSet.Index = kNetTimeData_.SET_
            lSet.NameText = kNetTimeData_.TEXT_SET
            lSet.Switch = kNetTimeData_.SWItCH_SET
            ' Set is the only check box in this list and the only entry here with an
            ' ExclusiveList.
            lSet.InputControlType = Form1.InputControlType_.CheckBox_
            lSet.ExclusiveList = "/mycomputer"
            lSet.ToolTipText = "Specify to synchonize local comoutinputr clock"
            lSet.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            lSet.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            .Item(kNetTimeData_.SET_) = lSet

            ' Help comes last, with the usual double-click and IsHelpItem flags.
            lHelp = New Form1.MyListviewItemStruct
            lHelp.Index = kNetTimeData_.HELP
            lHelp.NameText = kNetTimeData_.TEXT_HELP
            lHelp.Switch = kNetTimeData_.SWItCH_HELP
            lHelp.ExecuteOnDBLClick = True
            lHelp.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            lHelp.IsHelpItem = True
            lHelp.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_
            .Item(kNetTimeData_.HELP) = lHelp
        End With
    End Function
End Module
