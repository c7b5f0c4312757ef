' Builds the leaf table for FSUtil behavior query. It holds a required combo box whose six entries
' each pair a label with a setting keyword, followed by a help entry. It is the only table shown
' that also records a ParentName.
Option Compare Text

Module FSUtil_Behavior_Query


    Function InitializeFSUtilBehaviorQueryData() As Form1.MyListviewItemsStruct

        With InitializeFSUtilBehaviorQueryData
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "FSUtil Behavior Query"

            With .Item(0)
                .Index = 0
                .NameText = "Option"
                .InputControlType = InputControlTypeEnum.ComboBox
                ' Count 6 matches ReDim upper bound 5, which yields entries 0 to 5, so adding an
                ' option means changing both.
                .ComboBoxItems.Count = 6
                ReDim .ComboBoxItems.Item(5)
                ' Each entry pairs NameText with a Switch keyword; entry 5, for example, pairs
                ' Memory usage with memoryusage.
                .ComboBoxItems.Item(0).NameText = "Disable 8.3 character-length file names."
                .ComboBoxItems.Item(0).Switch = "disable8dot3"
                .ComboBoxItems.Item(1).NameText = "Allow extended character set"
                .ComboBoxItems.Item(1).Switch = "allowextchar"
                .ComboBoxItems.Item(2).NameText = "Disable last access timestamp updates"
                .ComboBoxItems.Item(2).Switch = "disablelastaccess"
                .ComboBoxItems.Item(3).NameText = "Quota notify"
                .ComboBoxItems.Item(3).Switch = "quotanotify"
                .ComboBoxItems.Item(4).NameText = "Master file table zone."
                .ComboBoxItems.Item(4).Switch = "mftzone"
                .ComboBoxItems.Item(5).NameText = "Memory usage"
                .ComboBoxItems.Item(5).Switch = "memoryusage"
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 4
            End With

            ' The help entry sets Switch /? and ExecuteOnDBLClick but no InputControlType. It
            ' takes the help background colour instead of the group colour.
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 5
            End With

        End With

    End Function


End Module
