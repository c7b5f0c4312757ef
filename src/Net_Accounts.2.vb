' Builds the option list for the "Net accounts" command: text boxes for force period, maximum and
' minimum password age, minimum password length and unique passwords, then a help entry. Each
' entry is set up in its own local and then stored in the slot named by its kNetAccountsData_
' constant. Those constants, not the order of the code, fix where each entry sits in the list.
' Every entry shares the SWITCHHELP_ syntax ID, and none has a nested list.
Option Compare Text



Module Net_Accounts

    ''' <summary>
    ''' Fills its own return variable through the With block and hands it back when the block ends.
    ''' A fresh list is built on every call and nothing is cached.
    ''' </summary>
    Public Function InitializeNetAccountsData() As Form1.MyListviewItemsStruct

        With InitializeNetAccountsData
            ' Sizing with COUNT_ - 1 gives COUNT_ slots numbered from zero; if COUNT_ were 6, the
            ' slots would be 0 to 5. Every index constant stored below must be less than COUNT_,
            ' or the store throws IndexOutOfRangeException.
            ReDim .Item(kNetAccountsData_.COUNT_ - 1)

            ' Count comes from the same constant as the array bound, so the two stay equal as long
            ' as both keep using COUNT_.
            .Count = kNetAccountsData_.COUNT_

            'Added this due to virtuallistview mode
            .ExtractDataOfSelectedItemOnly = False
            ' IsEndOfBranch is True, and no entry here sets SubListviewItems, so nothing nests
            ' below this list.
            .IsEndOfBranch = True
            ' -1 is outside the slot range 0 to COUNT_ - 1, so it cannot be taken for a real
            ' entry.
            .CurrentlySelectedItem = -1

            .ParentName = "Net accounts"

            ' The locals are declared with New and then each one is given a fresh instance again
            ' before it is filled.
            Dim lForcePeriod, lMaxPwAge, lMinPwAge, lMinPwlen, lUniquePw As New _
              Form1.MyListviewItemStruct

            ' Caps each text box but MaxPwAge at five characters. The "none" keyword (4 characters) and a
            ' length of 127 (3 digits) both fit.
            Const INPUTLENGTH_ = 5

            lForcePeriod = New Form1.MyListviewItemStruct
            lForcePeriod.Index = kNetAccountsData_.FORCEPERIOD
            lForcePeriod.NameText = kNetAccountsData_.TEXT_FORCEPERIOD
            lForcePeriod.Switch = kNetAccountsData_.SWItCH_FORCEPERIOD
            lForcePeriod.BrowseDialogType = Form1.BrowseDialogtype_.File_
            lForcePeriod.InputControlType = Form1.InputControlType_.TextBox_
            lForcePeriod.TextBoxInputValueMaxLength = INPUTLENGTH_
            ' InputValueRequired is set on force period and on both password ages; minimum length
            ' and unique passwords leave it unset.
            lForcePeriod.InputValueRequired = True
            lForcePeriod.QuoteIfSpace = True
            lForcePeriod.DefaultText = "10"
            lForcePeriod.ToolTipText = "Specify a period in days or the word 'none'."
            ' Force period is the only entry here in item group 2's color; the other four options
            ' use group 3.
            lForcePeriod.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            lForcePeriod.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            lMaxPwAge = New Form1.MyListviewItemStruct
            lMaxPwAge = New Form1.MyListviewItemStruct
            lMaxPwAge.Index = kNetAccountsData_.MAXPWAGE
            lMaxPwAge.NameText = kNetAccountsData_.TEXT_MAXPWAGE
            lMaxPwAge.Switch = kNetAccountsData_.SWItCH_MAXPWAGE
            lMaxPwAge.InputControlType = Form1.InputControlType_.TextBox_
            ' Len("unlimited") is 9, so this box takes nine characters, which is enough for the
            ' keyword named in its tool tip.
            lMaxPwAge.TextBoxInputValueMaxLength = Len("unlimited")
            lMaxPwAge.InputValueRequired = True
            lMaxPwAge.QuoteIfSpace = True
            lMaxPwAge.DefaultText = "10"
            lMaxPwAge.ToolTipText = "Specify a period in days or the word 'unlimited'."
            lMaxPwAge.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            lMaxPwAge.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            lMinPwAge = New Form1.MyListviewItemStruct
            lMinPwAge.Index = kNetAccountsData_.MINPWAGE
            lMinPwAge.NameText = kNetAccountsData_.TEXT_MINPWAGE
            lMinPwAge.Switch = kNetAccountsData_.SWItCH_MINPWAGE
            lMinPwAge.InputControlType = Form1.InputControlType_.TextBox_
            lMinPwAge.TextBoxInputValueMaxLength = INPUTLENGTH_
            lMinPwAge.InputValueRequired = True
            lMinPwAge.QuoteIfSpace = True
            lMinPwAge.DefaultText = "10"
            lMinPwAge.ToolTipText = "Specify a period in days or the word 'unlimited'."
            lMinPwAge.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            lMinPwAge.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            ' The 0 to 127 range appears only in the tool tip; this entry still starts at "10" but
            ' is not marked required.
            lMinPwlen = New Form1.MyListviewItemStruct
            lMinPwlen.Index = kNetAccountsData_.MINPWLEN
            lMinPwlen.NameText = kNetAccountsData_.TEXT_MINPWLEN
            lMinPwlen.Switch = kNetAccountsData_.SWItCH_MINPWLEN
            lMinPwlen.InputControlType = Form1.InputControlType_.TextBox_
            lMinPwlen.TextBoxInputValueMaxLength = INPUTLENGTH_
            lMinPwlen.QuoteIfSpace = True
            lMinPwlen.DefaultText = "10"
            lMinPwlen.ToolTipText = "(0 .. 127)."
            lMinPwlen.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            lMinPwlen.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            ' Unique passwords has neither DefaultText nor InputValueRequired, so it starts empty,
            ' and its 0 to 24 range lives only in the tool tip.
            lUniquePw = New Form1.MyListviewItemStruct
            lUniquePw.Index = kNetAccountsData_.UNIQUEPW
            lUniquePw.NameText = kNetAccountsData_.SWItCH_UNIQUEPW
            lUniquePw.Switch = kNetAccountsData_.SWItCH_UNIQUEPW
            lUniquePw.InputControlType = Form1.InputControlType_.TextBox_
            lUniquePw.QuoteIfSpace = True
            lUniquePw.TextBoxInputValueMaxLength = INPUTLENGTH_
            lUniquePw.ToolTipText = "Specify a number between 0 and 24."
            lUniquePw.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            lUniquePw.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_

            ' Slots are addressed by constant, so reordering these five stores changes nothing;
            ' only changing a constant moves an entry.
            .Item(kNetAccountsData_.FORCEPERIOD) = lForcePeriod
            .Item(kNetAccountsData_.MAXPWAGE) = lMaxPwAge
            .Item(kNetAccountsData_.MINPWAGE) = lMinPwAge
            .Item(kNetAccountsData_.MINPWLEN) = lMinPwlen
            .Item(kNetAccountsData_.UNIQUEPW) = lUniquePw

            ' The help entry runs on double-click, is flagged IsHelpItem and uses the help
            ' background color. The other Net builders here set up their help entry the same way.
            Dim lHelp As Form1.MyListviewItemStruct

            lHelp = New Form1.MyListviewItemStruct
            lHelp.Index = kNetAccountsData_.HELP
            lHelp.NameText = kNetAccountsData_.TEXT_HELP
            lHelp.Switch = kNetAccountsData_.SWItCH_HELP
            lHelp.ExecuteOnDBLClick = True
            lHelp.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            lHelp.IsHelpItem = True
            lHelp.SyntaxID = kNetCommandListView_Shell_Help_.SWITCHHELP_
            .Item(kNetAccountsData_.HELP) = lHelp
        End With
    End Function
End Module
