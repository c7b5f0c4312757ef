' Builds the four-entry field list for Net Name: a name text field, Add and Delete check boxes and
' a help entry. A new structure is built on every call.
Option Compare Text
Option Explicit On
Option Strict On

Module Net_Name
    Public Function InitializeNetNameData() As Form1.MyListviewItemsStruct
        With InitializeNetNameData
            .Count = 4
            ' Count 4 sizes the array to slots 0 to 3.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net Name"
            With .Item(0)
                .Index = 0
                .NameText = "Name"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetName_1_SWITCH_TextBox
            End With
            With .Item(1)
                .Index = 1
                .NameText = "Add"
                .Switch = "/add"
                ' Add and Delete each name the other's switch in ExclusiveList, ending with the
                ' '-' separator, and both share colour group 2.
                .ExclusiveList = "/delete-"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetName_2_SWITCH_Checkbox
            End With
            With .Item(2)
                .Index = 2
                .NameText = "Delete"
                .Switch = "/delete"
                .ExclusiveList = "/add-"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetName_3_SWITCH_Checkbox
            End With
            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "help Name"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' This help entry has its own syntax ID, NetName_4_SWITCH_Help, where most other
                ' command lists here use StandardHelpSwitch_1.
                .SyntaxID = enumSyntaxTypeID.NetName_4_SWITCH_Help
            End With
        End With
    End Function
End Module
