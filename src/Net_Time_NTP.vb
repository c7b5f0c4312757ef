' Describes the NTP fields of the time command: an optional computer name, then two mutually
' exclusive items that are both flagged IsRequired. One queries SNTP and the other sets it
' together with a text value. A help item comes last.
Option Compare Text
Module Net_Time_NTP

    Public Function InitializeNetTimeNTPData() As Form1.MyListviewItemsStruct

        With InitializeNetTimeNTPData
            .Count = 4                  'add 1 for the Help menu item
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net Time"

            With .Item(0)
                .NameText = "ComputerName"
                .SyntaxID = 3
                .Index = 0
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
            End With
            With .Item(1)
                .NameText = "QuerySNTP"
                .SyntaxID = 4
                .Index = 1
                .Switch = "/querysntp"
                ' The exclusion is symmetric: this item lists "/setsntp-" and SetSNTP lists
                ' "/querysntp-", with each entry ending in "-".
                .ExclusiveList = "/setsntp-"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .IsRequired = True
            End With
            With .Item(2)
                .NameText = "SetSNTP"
                .SyntaxID = 5
                .Index = 2
                .Switch = "/setsntp"
                ' This item pairs a check box for "/setsntp" with a text box. TextboxOnlySwitch
                ' keeps the ":" separate from Switch, so the check-box switch and the text part
                ' are stored apart.
                .TextboxOnlySwitch = ":"
                .ExclusiveList = "/querysntp-"
                .InputControlType = InputControlTypeEnum.CheckBoxWithTextBox
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            End With
            With .Item(3)
                .NameText = "Help"
                .SyntaxID = 2
                .Index = 3
                .Switch = "help Time"
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            End With

        End With

    End Function
End Module
