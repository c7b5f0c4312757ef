' Describes the fields for connecting a device to a network resource. They are a device name, a
' share path or HTTP server given positionally, a password and a user name. Credential and smart
' card flags follow, then the delete and persistent options, and finally help. Share path and HTTP
' server exclude each other by item name, while Delete and Persistent exclude each other by
' switch.
Option Compare Text
Module Net_Use_Connect

    Public Function InitializeNetUseConnectData() As Form1.MyListviewItemsStruct

        With InitializeNetUseConnectData
            .Count = 10
            ' Count 10 sizes the array to indices 0 to 9. In every item here the Index field
            ' equals the item's array position.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net use"

            With .Item(0)
                .NameText = "DeviceName"                'Connect 0
                .Index = 0
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            With .Item(1)                                   'Connect 1
                .NameText = "ComputerName\Share\Volume"
                .Index = 1
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' This item refers to HTTPServer by NameText because that item has no Switch.
                ' HTTPServer names this item back the same way, so each excludes the other. These
                ' two entries start with "-" as well as end with it.
                .ExclusiveList = "-HTTPServer-"
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            With .Item(2)                       'Connect 2
                .NameText = "HTTPServer"
                .Index = 2
                .ExclusiveList = "-ComputerName\Share\Volume-"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            With .Item(3)                       'Connect 3
                .NameText = "Password"
                .Index = 3
                ' The password has no Switch, like the device name and path, so only its text box
                ' value is recorded. It is marked QuoteIfSpace.
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            With .Item(4)                       'Connect 4
                .NameText = "UserName"
                ' The switch ends in a colon and ConcatenateTextValueToPrevText is set, the same
                ' setting used for "/persistent:" below.
                .Switch = "/user:"
                .Index = 4
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .SyntaxID = 7
            End With
            With .Item(5)                       'Connect 6
                .NameText = "SaveCredentials"
                .Switch = "/savecred"
                .Index = 5
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                ' SyntaxID does not follow array order here: SaveCredentials at index 5 has 9,
                ' while SmartCard at index 6 has 8.
                .SyntaxID = 9
            End With
            With .Item(6)                       'Connect 7
                .NameText = "SmartCard"
                .Switch = "/smartcard"
                .Index = 6
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            With .Item(7)                       'Delete 1
                .NameText = "Delete"
                .Switch = "/delete"
                .Index = 7
                ' Delete and Persistent refer to each other by switch text, "/persistent:-" and
                ' "/delete-", so this exclusion works both ways.
                .ExclusiveList = "/persistent:-"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With
            With .Item(8)                       'Persistent 1
                .NameText = "Persistent"
                .Switch = "/persistent:"
                .Index = 8
                .ExclusiveList = "/delete-"
                .InputControlType = InputControlTypeEnum.ComboBox
                ' The choices come from the shared structures.yesNoCombo_ list; net use takes
                ' /persistent:yes or /persistent:no.
                .ComboBoxItems = structures.yesNoCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With
            With .Item(9)                       'Help
                .NameText = "Help"
                .Switch = "help use"
                .Index = 9
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .SyntaxID = 2
            End With
        End With
    End Function
End Module
