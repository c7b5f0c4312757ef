' Builds the leaf item list for the OSPF dump command: an output file field and a help entry. The
' file field is a text box with a save-file browse dialog, and its switch is the > character
' instead of a name= form.
Option Compare Text
Option Explicit On


Module Routing_IP_OSPF_Dump


    Public Function InitializeNetshRoutingIPOSPFDumpData() _
    As MyListviewItemsStruct

        InitializeNetshRoutingIPOSPFDumpData = Nothing


        With InitializeNetshRoutingIPOSPFDumpData

            .Count = 2

            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True

            ' No ParentName is set in this list, so it keeps its default.
            .CurrentlySelectedItem = -1

            With .Item(0)

                .Index = 0

                .NameText = "OutputToFile"

                .Switch = ">"

                .InputControlType = InputControlTypeEnum.TextBox

                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog

                ' The file field sets no IsRequired or ConcatenateTextValueToPrevText, so both
                ' flags keep their defaults.
                .QuoteIfSpace = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = SECOND_PARAMETER_SYNTAX_ID


            End With


            With .Item(1)

                .Index = 1

                .NameText = "Help"

                .Switch = "/?"

                .ExecuteOnDBLClick = True

                .PermanentBgColor = _
                globalHelpItemBackgroundColor_

                .IsHelpItem = True

                .SyntaxID = THIRD_PARAMETER_SYNTAX_ID

            End With

        End With


    End Function

End Module
