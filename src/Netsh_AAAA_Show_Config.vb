' Returns a fresh two-row list, output file then help, which the AAAA Show menu stores as the
' Config entry's SubListviewItems. Count 2 and ReDim .Item(1) together size it to slots 0 and 1,
' and each row's Index matches its slot.
Option Compare Text
Option Strict On
Option Explicit On
Module Netsh_AAAA_Show_Config

    Public Function InitializeNetshAAAAShowConfigData() As Form1.MyListviewItemsStruct

        Dim AAAAShowConfig As New Form1.MyListviewItemsStruct

        With AAAAShowConfig
            .Count = 2
            ReDim .Item(1)
            ' This False, paired with IsEndOfBranch True, is the reverse of the menu level's
            ' settings and marks this list as the end of its branch.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh AAAA Show Config"
        End With

        Dim NtAAAAShowConfigItem0Out As New Form1.MyListviewItemStruct

        With NtAAAAShowConfigItem0Out
            .Index = 0
            .NameText = "OutputToFile"
            .Switch = "> "
            .InputControlType = InputControlTypeEnum.TextBox
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        AAAAShowConfig.Item(0) = NtAAAAShowConfigItem0Out

        Dim NtAAAAShowConfigItem1Help As New Form1.MyListviewItemStruct

        With NtAAAAShowConfigItem1Help
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            ' The help row takes no input; ExecuteOnDBLClick and IsHelpItem are what distinguish
            ' it from the output row.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

        AAAAShowConfig.Item(1) = NtAAAAShowConfigItem1Help

        Return AAAAShowConfig
    End Function
End Module
