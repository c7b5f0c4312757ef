' Builds the "Net session" option list: a computer-name text box, a Delete check box and a help
' entry, each stored at its kNetSessionData_ slot. Neither option sets InputValueRequired, and
' neither has a default.
Option Compare Text



Module Net_Session

    Public Function InitializeNetSessionData() As Form1.MyListviewItemsStruct

        With InitializeNetSessionData
            ReDim .Item(kNetSessionData_.COUNT_ - 1)

            .Count = kNetSessionData_.COUNT_

            'Added this due to virtuallistview mode
            .ExtractDataOfSelectedItemOnly = True 'IF THIS IS FALSE AND THE SENDTO RADIO IS CLICKED, THE RESULT IS NO CHECKED RADIO
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Net session"


            Dim lComputerName, lDelete, lHelp As Form1.MyListviewItemStruct

            lComputerName = New Form1.MyListviewItemStruct
            lComputerName.Index = kNetSessionData_.COMPUTERNAME
            lComputerName.NameText = kNetSessionData_.TEXT_COMPUTERNAME
            lComputerName.Switch = kNetSessionData_.SWItCH_COMPUTERNAME
            lComputerName.InputControlType = Form1.InputControlType_.TextBox_
            ' The tool tip's own example contains a space, and QuoteIfSpace is set so that a name
            ' like that is accepted.
            lComputerName.QuoteIfSpace = True
            lComputerName.ToolTipText = "Specify a remote computer name, e.g. \\IT SUPPORT"
            lComputerName.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            lComputerName.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            .Item(kNetSessionData_.COMPUTERNAME) = lComputerName


            lDelete = New Form1.MyListviewItemStruct
            lDelete.Index = kNetSessionData_.DELETE
            lDelete.NameText = kNetSessionData_.TEXT_DELETE
            lDelete.Switch = kNetSessionData_.SWItCH_DELETE
            ' Delete is the only check box in this list; it carries a switch and a tool tip but no
            ' DefaultText or input length.
            lDelete.InputControlType = Form1.InputControlType_.CheckBox_
            lDelete.ToolTipText = "Specify to terminate a session between this computer and a remote computer"
            lDelete.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            lDelete.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            .Item(kNetSessionData_.DELETE) = lDelete

            ' Help is filled last and stored at kNetSessionData_.HELP; like the other two slots,
            ' its constant must be below COUNT_.
            lHelp = New Form1.MyListviewItemStruct
            lHelp.Index = kNetSessionData_.HELP
            lHelp.NameText = kNetSessionData_.TEXT_HELP
            lHelp.Switch = kNetSessionData_.SWItCH_HELP
            lHelp.ExecuteOnDBLClick = True
            lHelp.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            lHelp.IsHelpItem = True
            lHelp.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_
            .Item(kNetSessionData_.HELP) = lHelp
        End With
    End Function
End Module
