' Builds the "Net helpmessage" option list, with two filled slots: one required text box for an
' error number and a help entry, each placed by its kNetHelpMessageData_ constant.
Option Compare Text



Module Net_HelpMessage

    Public Function InitializeNetHelpMessageData() As Form1.MyListviewItemsStruct

        With InitializeNetHelpMessageData
            ReDim .Item(kNetHelpMessageData_.COUNT_ - 1)

            .Count = kNetHelpMessageData_.COUNT_
            .ExtractDataOfSelectedItemOnly = True 'IF THIS IS FALSE AND THE SENDTO RADIO IS CLICKED, THE RESULT IS NO CHECKED RADIO
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Net helpmessage"

            Dim lErrorNumber, lHelp As Form1.MyListviewItemStruct

            lErrorNumber = New Form1.MyListviewItemStruct
            lErrorNumber.Index = kNetHelpMessageData_.ERRORNUMBER
            lErrorNumber.NameText = kNetHelpMessageData_.TEXT_ERRORNUMBER
            lErrorNumber.Switch = kNetHelpMessageData_.SWItCH_ERRORNUMBER
            lErrorNumber.InputControlType = Form1.InputControlType_.TextBox_
            ' The error number is required but has no DefaultText or TextBoxInputValueMaxLength,
            ' so the box starts empty and its length is not capped here.
            lErrorNumber.InputValueRequired = True
            lErrorNumber.QuoteIfSpace = True
            lErrorNumber.ToolTipText = "Specifies the NET HELPMSG error number"
            lErrorNumber.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            lErrorNumber.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            .Item(kNetHelpMessageData_.ERRORNUMBER) = lErrorNumber

            ' Help is built after the error-number entry is stored. It reuses the same flags and
            ' background color as every other help entry in these builders.
            lHelp = New Form1.MyListviewItemStruct
            lHelp.Index = kNetHelpMessageData_.HELP
            lHelp.NameText = kNetHelpMessageData_.TEXT_HELP
            lHelp.Switch = kNetHelpMessageData_.SWItCH_HELP
            lHelp.ExecuteOnDBLClick = True
            lHelp.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            lHelp.IsHelpItem = True
            lHelp.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_
            .Item(kNetHelpMessageData_.HELP) = lHelp
        End With
    End Function
End Module
