' Describes the Synchronize fields of the time command: a target chosen from a computer name, a
' domain or an RTSDomain, plus a "/set" flag and help. The three target items exclude one another
' through their ExclusiveList entries, so at most one source is meant to be chosen.
Option Compare Text
Module Net_Time_Synchronize

    Public Function InitializeNetTimeSynchronizeData() As Form1.MyListviewItemsStruct

        With InitializeNetTimeSynchronizeData
            .Count = 5                  'add 1 for the Help menu item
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
                ' ComputerName has no Switch, so the other items refer to it by its NameText. Its
                ' own list names the two switches instead: "/domain-/rtsdomain-".
                .ExclusiveList = "/domain-/rtsdomain-"
            End With
            With .Item(1)
                .NameText = "Domain"
                .SyntaxID = 4
                .Index = 1
                .Switch = "/domain"
                .TextboxOnlySwitch = ":"
                ' Each check-box-with-text target lists the other two targets, RTSDomain by switch
                ' and ComputerName by name. The item below mirrors this, which gives a three-way
                ' exclusion.
                .ExclusiveList = "/rtsdomain-ComputerName-"
                .InputControlType = InputControlTypeEnum.CheckBoxWithTextBox
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            End With

            With .Item(2)
                .NameText = "RTSDomain"
                .SyntaxID = 5
                .Index = 2
                .Switch = "/rtsdomain"
                .TextboxOnlySwitch = ":"
                .ExclusiveList = "/domain-ComputerName-"
                .InputControlType = InputControlTypeEnum.CheckBoxWithTextBox
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            End With

            With .Item(3)
                .NameText = "Set"
                .SyntaxID = 6
                .Index = 3
                ' No ExclusiveList in this list mentions "/set", and it has none of its own, so no
                ' item here excludes it.
                .Switch = "/set"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            End With

            With .Item(4)
                .NameText = "Help"
                .SyntaxID = 2
                .Index = 4
                .Switch = "help Time"
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            End With

        End With

    End Function
End Module
