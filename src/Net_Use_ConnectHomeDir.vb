' Describes the fields for connecting a device to the home directory: a device name marked
' IsRequired, a "/home" check box, an optional positional password and help.
Option Compare Text
Module Net_Use_ConnectHomeDir

    Public Function InitializeNetUseConnectHomeDirData() As Form1.MyListviewItemsStruct

        With InitializeNetUseConnectHomeDirData
            .Count = 4
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net use"
            With .Item(0)                       '0=DeviceName
                .NameText = "DeviceName"
                .Index = 0
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True                              'Device Name is required
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            With .Item(1)
                .NameText = "HomeDirectory"
                .Switch = "/home"
                .Index = 1
                ' "/home" is a plain check box with no ExclusiveList, and no other item here names
                ' it, so it has no exclusions in this list.
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            With .Item(2)
                .NameText = "Password"
                .Index = 2
                ' No Switch is set, so only the text box value is recorded, marked QuoteIfSpace
                ' like the device name.
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            With .Item(3)
                .NameText = "Help"
                ' Help runs the same "help use" command as the connect list's help item, triggered
                ' by double-click.
                .Switch = "help use"
                .Index = 3
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .SyntaxID = 6
            End With
        End With
    End Function
End Module
