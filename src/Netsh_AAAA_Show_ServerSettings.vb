' Creates the ServerSettings entry's parameter list for the AAAA Show menu and returns it for the
' caller to store, without reading or writing any shared state. Count 2 with ReDim .Item(1) gives
' exactly the two slots filled below, with the output file at 0 and help at 1.
Option Compare Text
Option Strict On
Option Explicit On
Module Netsh_AAAA_Show_ServerSettings

    Public Function InitializeNetshAAAAShowServerSettingsData() As Form1.MyListviewItemsStruct

        Dim AAAAShowServerSettings As New Form1.MyListviewItemsStruct

        With AAAAShowServerSettings
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            ' Here ParentName uses the ServerSettings label, not the server_settings Switch,
            ' unlike the policy lists, which use their Switch spelling.
            .ParentName = "Netsh AAAA Show ServerSettings"
        End With

        Dim NtAAAAShowServerSettingsItem0Out As New Form1.MyListviewItemStruct

        With NtAAAAShowServerSettingsItem0Out
            .Index = 0
            .NameText = "OutputToFile"
            .Switch = "> "
            .InputControlType = InputControlTypeEnum.TextBox
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 7 on the output row and 8 on the help row follow the same pairing as every
            ' other Show list.
            .SyntaxID = 7
        End With

        AAAAShowServerSettings.Item(0) = NtAAAAShowServerSettingsItem0Out

        Dim NtAAAAShowServerSettingsItem1Help As New Form1.MyListviewItemStruct

        With NtAAAAShowServerSettingsItem1Help
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

        AAAAShowServerSettings.Item(1) = NtAAAAShowServerSettingsItem1Help

        Return AAAAShowServerSettings
    End Function
End Module
