' Builds the "Net config" option list: a server combo box, a workstation combo box and a help
' entry, each stored at its kNetConfigData_ slot. Each index constant must be below COUNT_, which
' sizes the array and sets Count.
Option Compare Text



Module Net_Config

    Public Function InitializeNetConfigData() As Form1.MyListviewItemsStruct

        With InitializeNetConfigData
            ReDim .Item(kNetConfigData_.COUNT_ - 1)

            .Count = kNetConfigData_.COUNT_

            'Added this due to virtuallistview mode
            .ExtractDataOfSelectedItemOnly = True
            ' ExtractDataOfSelectedItemOnly is True here, where the accounts list sets it False;
            ' IsEndOfBranch marks a list with no nested lists below it.
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Net config "


            Dim lServer, lWorkstation, lHelp As Form1.MyListviewItemStruct

            lServer = New Form1.MyListviewItemStruct
            lServer.Index = kNetConfigData_.SERVER
            lServer.NameText = kNetConfigData_.TEXT_SERVER
            lServer.Switch = kNetConfigData_.SWItCH_SERVER
            lServer.InputControlType = Form1.InputControlType_.ComboBox_
            ' RequiredComboBoxItems takes the same constant as the entry's Switch; the workstation
            ' combo does the same with its own constant.
            lServer.RequiredComboBoxItems = kNetConfigData_.SWItCH_SERVER
            lServer.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            lServer.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            lWorkstation = New Form1.MyListviewItemStruct

            lWorkstation.Index = kNetConfigData_.WORKSTATION
            lWorkstation.NameText = kNetConfigData_.TEXT_WORKSTATION
            lWorkstation.Switch = kNetConfigData_.SWItCH_WORKSTATION
            lWorkstation.InputControlType = Form1.InputControlType_.ComboBox_
            lWorkstation.RequiredComboBoxItems = kNetConfigData_.SWItCH_WORKSTATION
            ' The two combos get different group colors (1 and 2), so they can be told apart in
            ' the list.
            lWorkstation.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            lWorkstation.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_


            ' The two option entries are stored before help is built; since each has its own slot,
            ' the order of the stores does not matter.
            .Item(kNetConfigData_.SERVER) = lServer
            .Item(kNetConfigData_.WORKSTATION) = lWorkstation

            lHelp = New Form1.MyListviewItemStruct

            lHelp.Index = kNetConfigData_.HELP
            lHelp.NameText = kNetConfigData_.TEXT_HELP
            lHelp.Switch = kNetConfigData_.SWItCH_HELP
            lHelp.ExecuteOnDBLClick = True
            lHelp.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            lHelp.IsHelpItem = True
            lHelp.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_
            .Item(kNetConfigData_.HELP) = lHelp
        End With
    End Function
End Module
