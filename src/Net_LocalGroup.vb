' Describes the inputs of the Net LocalGroup command as seven entries. There are text fields for
' the group and its members, a comment that carries a /comment: switch, paired Add and Delete
' check boxes, a Domain check box and a help entry. Each call builds a new structure from scratch,
' and the Index of each entry matches its array slot.
Option Compare Text
Option Explicit On
Option Strict On

Module Net_LocalGroup
    Public Function InitializeNetLocalGroupData() As Form1.MyListviewItemsStruct
        With InitializeNetLocalGroupData
            .Count = 7
            ' ReDim with Count - 1 gives seven slots, 0 to 6, so every With .Item(n) below stays
            ' in range; adding an entry means raising Count as well.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net LocalGroup"
            With .Item(0)
                .Index = 0
                .NameText = "GroupName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetLocalGro_1_SWITCH_TextBox
            End With
            With .Item(1)
                .Index = 1
                .NameText = "User/GroupName(s)"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetLocalGro_2_SWITCH_TextBox
            End With
            With .Item(2)
                .Index = 2
                .NameText = "Comment"
                .Switch = "/comment:"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Comment has a switch ending in a colon, is flagged to join its text to the
                ' previous text, and asks for quoting when its text contains a space.
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetLocalGro_6_SWITCH_TextBox
            End With
            With .Item(3)
                .Index = 3
                .NameText = "Add"
                .Switch = "/add"
                ' Add and Delete each put the other's switch, followed by a '-' separator, in
                ' ExclusiveList, so the two entries name each other as exclusive.
                .ExclusiveList = "/delete-"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetLocalGro_5_SWITCH_Checkbox
            End With
            With .Item(4)
                .Index = 4
                .NameText = "Delete"
                .Switch = "/delete"
                .ExclusiveList = "/add-"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetLocalGro_7_SWITCH_Checkbox
            End With
            With .Item(5)
                .Index = 5
                .NameText = "Domain"
                .Switch = "/domain"
                .InputControlType = InputControlTypeEnum.CheckBox
                ' Domain uses a third colour group, which sets it apart from the Add/Delete pair
                ' in group 2 and the text fields in group 1.
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetLocalGro_8_SWITCH_Checkbox
            End With
            With .Item(6)
                .Index = 6
                .NameText = "Help"
                .Switch = "help LocalGroup"
                ' The help entry's Switch holds a whole help command rather than a flag, and the
                ' entry is marked to run on double-click.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = enumSyntaxTypeID.StandardHelpSwitch_1
            End With
        End With
    End Function
End Module
