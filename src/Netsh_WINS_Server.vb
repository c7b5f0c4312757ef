' Builds field lists for two WINS server commands, Dump and Add Filter, each as a
' Form1.MyListviewItemsStruct marked as the end of a branch. Each list ends with a Help entry
' using the "/?" switch; the other fields are text boxes whose values are tied to their switch
' text.
Option Compare Text
Option Strict Off

Module WINS_Dump

    ''' <summary>
    ''' Returns the Dump field list: an output-file text box using the "&gt; " switch and a
    ''' save-file browse dialog, then Help.
    ''' </summary>
    Function InitializeNetshWINSDumpData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            .Count = 2
            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Dump"

            .Item(0).Index = 0
            .Item(0).NameText = "OutputToFile"
            .Item(0).Switch = "> "
            .Item(0).InputControlType = InputControlTypeEnum.TextBox
            .Item(0).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .Item(0).QuoteIfSpace = True
            .Item(0).ConcatenateTextValueToPrevText = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' Both entries here use SyntaxID 6; the rising numbering of the routing lists is not
            ' followed in this list.
            .Item(0).SyntaxID = 6

            .Item(1).Index = 1
            .Item(1).NameText = "Help"
            .Item(1).Switch = "/?"
            .Item(1).ExecuteOnDBLClick = True

            .Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True

            .Item(1).SyntaxID = 6
        End With

        InitializeNetshWINSDumpData = udtNewData
    End Function

End Module

Module WINS_Server_Add_Filter

    ''' <summary>
    ''' Returns three entries: a required ID, a required description and Help, with Count 3 and
    ''' upper bound 2.
    ''' </summary>
    Function InitializeNetshWINSServerAddFilterData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            .Count = 3
            ReDim .Item(2)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Add Filter"

            .Item(0).Index = 0
            .Item(0).NameText = "ID"
            .Item(0).Switch = "id="
            .Item(0).InputControlType = InputControlTypeEnum.TextBox
            .Item(0).QuoteIfSpace = True
            .Item(0).IsRequired = True
            .Item(0).ConcatenateTextValueToPrevText = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 6

            .Item(1).Index = 1
            .Item(1).NameText = "Description"
            ' Both fields are required and tied to their switch text, "id=" for the first and
            ' "desc=" here.
            .Item(1).Switch = "desc="
            .Item(1).QuoteIfSpace = True
            .Item(1).IsRequired = True
            .Item(1).InputControlType = InputControlTypeEnum.TextBox
            .Item(1).ConcatenateTextValueToPrevText = True
            .Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 7

            .Item(2).Index = 2
            .Item(2).NameText = "Help"
            .Item(2).Switch = "/?"
            .Item(2).ExecuteOnDBLClick = True

            .Item(2).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(2).IsHelpItem = True

            .Item(2).SyntaxID = 7
        End With

        InitializeNetshWINSServerAddFilterData = udtNewData
    End Function

End Module
