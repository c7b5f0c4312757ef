' Returns a new two-row list, output file then help, for the remote-access-policies entry of the
' AAAA Show menu, and the menu code assigns it to that entry's SubListviewItems. Its layout
' repeats the other Show lists exactly, so a change to one kind of row would have to be repeated
' in each file.
Option Compare Text
Option Strict On
Option Explicit On
Module Netsh_AAAA_Show_RemAccPolicies

    Public Function InitializeNetshAAAAShowRemAccPoliciesData() As Form1.MyListviewItemsStruct

        Dim AAAAShowRemAccPolicies As New Form1.MyListviewItemsStruct

        With AAAAShowRemAccPolicies
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            ' The ParentName keeps the Switch spelling remote_access_policies rather than the
            ' RemAccPolicies label shown in the menu.
            .ParentName = "Netsh AAAA Show remote_access_policies"
        End With

        Dim NtAAAAShowRemAccPoliciesItem0Out As New Form1.MyListviewItemStruct

        With NtAAAAShowRemAccPoliciesItem0Out
            .Index = 0
            .NameText = "OutputToFile"
            ' QuoteIfSpace applies to the path typed in or chosen through the save dialog.
            .Switch = "> "
            .InputControlType = InputControlTypeEnum.TextBox
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        AAAAShowRemAccPolicies.Item(0) = NtAAAAShowRemAccPoliciesItem0Out

        Dim NtAAAAShowRemAccPoliciesItem1Help As New Form1.MyListviewItemStruct

        With NtAAAAShowRemAccPoliciesItem1Help
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

        AAAAShowRemAccPolicies.Item(1) = NtAAAAShowRemAccPoliciesItem1Help

        Return AAAAShowRemAccPolicies
    End Function
End Module
