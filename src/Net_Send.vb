' Builds the Net Send field list: four ways to pick recipients, a required message and a help
' entry. The four recipient entries are a name, *, /domain and /users. Each of them lists the
' other three in ExclusiveList, which sets them up as one group of exclusive choices.
Option Compare Text
Option Explicit On
Option Strict On

Module Net_Send
    Public Function InitializeNetSendData() As Form1.MyListviewItemsStruct
        With InitializeNetSendData
            .Count = 6
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net Send"
            With .Item(0)
                .Index = 0
                .NameText = "Name"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' The Name entry has no Switch, so the other recipient entries refer to it by its
                ' NameText, "Name", while it refers to them by their switches. Entries in each
                ' list are separated by '-'.
                .ExclusiveList = "*" & "-" & "/domain" & "-" & "/users" & "-"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetSend_1_SWITCH_TextBox
            End With
            With .Item(1)
                .Index = 1
                .NameText = "AllNamesInGroup"
                .Switch = "*"
                .InputControlType = InputControlTypeEnum.CheckBox
                .QuoteIfSpace = True
                .ExclusiveList = "-" & "Name" & "-" & "/domain" & "-" & "/users" & "-"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetSend_2_SWITCH_Checkbox
            End With
            With .Item(2)
                .Index = 2
                .NameText = "AllNamesInDomain"
                .Switch = "/domain"
                .InputControlType = InputControlTypeEnum.CheckBoxWithTextBox
                ' AllNamesInDomain is a check box with a text box. TextboxOnlySwitch holds a
                ' colon, and the text is flagged to join the previous text, the same pattern as
                ' the Comment entry of Net LocalGroup.
                .TextboxOnlySwitch = ":"
                .QuoteIfSpace = True
                .ExclusiveList = "-" & "Name" & "-" & "*" & "-" & "/users" & "-"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetSend_3_SWITCH_CheckboxWithTextbox_Concatenate
            End With
            With .Item(3)
                .Index = 3
                .NameText = "AllUsersConnectedToServer"
                .Switch = "/users"
                .InputControlType = InputControlTypeEnum.CheckBox
                .ExclusiveList = "-" & "Name" & "-" & "*" & "-" & "/domain" & "-"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetSend_4_SWITCH_Checkbox
            End With
            With .Item(4)
                .Index = 4
                .NameText = "Message"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Message is the only required entry in this list, and quoting is requested when
                ' it contains a space.
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetSend_5_SWITCH_TextBox
            End With
            With .Item(5)
                .Index = 5
                .NameText = "Help"
                .Switch = "help Send"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' As in Net Name, the help entry has its own syntax ID instead of
                ' StandardHelpSwitch_1.
                .SyntaxID = enumSyntaxTypeID.NetSend_6_SWITCH_Help
            End With
        End With
    End Function
End Module
