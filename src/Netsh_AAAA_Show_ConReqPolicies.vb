' Returns the parameter list used by the connection-request-policies entry of the AAAA Show menu.
' It has the same shape as the other Show lists: Count 2 over a two-slot array, an output-file row
' at index 0 and a help row at index 1. It builds a new list on each call and leaves the shared
' tree to the caller.
Option Compare Text
Option Strict On
Option Explicit On
Module Netsh_AAAA_Show_ConReqPolicies

    Public Function InitializeNetshAAAAShowConReqPoliciesData() As Form1.MyListviewItemsStruct

        Dim AAAAShowConReqPolicies As New Form1.MyListviewItemsStruct

        With AAAAShowConReqPolicies
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            ' ParentName uses the Switch spelling connection_request_policies, not the shortened
            ' ConReqPolicies label given to the menu entry.
            .ParentName = "Netsh AAAA Show connection_request_policies"
        End With

        Dim NtAAAAShowConReqPoliciesItem0Out As New Form1.MyListviewItemStruct

        With NtAAAAShowConReqPoliciesItem0Out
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

        AAAAShowConReqPolicies.Item(0) = NtAAAAShowConReqPoliciesItem0Out

        Dim NtAAAAShowConReqPoliciesItem1Help As New Form1.MyListviewItemStruct

        With NtAAAAShowConReqPoliciesItem1Help
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' Help rows in these Show lists use SyntaxID 8, one above the output row's 7.
            .SyntaxID = 8
        End With

        AAAAShowConReqPolicies.Item(1) = NtAAAAShowConReqPoliciesItem1Help

        Return AAAAShowConReqPolicies
    End Function
End Module
