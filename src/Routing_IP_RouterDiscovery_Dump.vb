' Builds the parameter list for router discovery dump: an output-file text box and a /? help row.
' The list is marked as the end of its branch.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On


Imports CommandXpress.Form1


Module Routing_IP_RouterDiscovery_Dump

    Public Function InitializeNetshRoutingIPRouterDiscoveryDumpData() As MyListviewItemsStruct

        Dim TmpListviewItems As New MyListviewItemsStruct


        With TmpListviewItems
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            With .Item(0)
                .Index = 0
                .NameText = "OutputToFile"
                ' The switch is the > character, and a save-file browse dialog is attached, so the
                ' row takes a file path. This row is not flagged to concatenate onto the previous
                ' text, unlike the name= rows elsewhere.
                .Switch = ">"
                .InputControlType = InputControlTypeEnum.TextBox
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With

        Return TmpListviewItems

    End Function

End Module
