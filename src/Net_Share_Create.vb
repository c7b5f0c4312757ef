' Builds the seven-entry field list for creating a share with Net Share. It holds a
' share-name-and-path text field with a folder browser, switch-with-value entries for grant, user
' limit, remark and caching, an UnlimitedUsers check box and a help entry. Every entry except the
' help entry uses colour group 1. The user limit and unlimited options name each other as
' exclusive, and the caching choices form a nested combo box list.
Option Compare Text
Option Explicit On
Option Strict On

Module Net_Share_Create
    Public Function InitializeNetShareCreateData() As Form1.MyListviewItemsStruct
        With InitializeNetShareCreateData
            .Count = 7
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            ' ParentName here is "Net Share", with no mention of Create.
            .ParentName = "Net Share"
            With .Item(0)
                .Index = 0
                .NameText = "ShareName=Drive:Path"
                .InputControlType = InputControlTypeEnum.TextBox
                ' BrowseDialogType attaches a folder browser to this text field; it is the only
                ' entry in these lists that sets one.
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetShare_6_SWITCH_TextBox
            End With
            With .Item(1)
                .Index = 1
                .NameText = "Grant"
                .Switch = "/grant:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetShare_23_SWITCH_TextBox
            End With
            With .Item(2)
                .Index = 2
                .NameText = "UserLimit"
                .Switch = "/users:"
                ' UserLimit's ExclusiveList holds /unlimited, and UnlimitedUsers' list holds
                ' /users: with its colon; each matches the other entry's Switch exactly.
                .ExclusiveList = "/unlimited-"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetShare_26_SWITCH_TextBox
            End With
            With .Item(3)
                .Index = 3
                .NameText = "UnlimitedUsers"
                .Switch = "/unlimited"
                .ExclusiveList = "/users:-"
                .InputControlType = InputControlTypeEnum.CheckBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetShare_27_SWITCH_Checkbox
            End With
            With .Item(4)
                .Index = 4
                .NameText = "Remark"
                .Switch = "/remark:"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetShare_28_SWITCH_TextBox
            End With
            With .Item(5)
                .Index = 5
                .NameText = "Caching"
                .Switch = "/cache:"
                .InputControlType = InputControlTypeEnum.ComboBox
                .ComboBoxItems.Count = 4
                ' Count must be set before the ReDim below, which sizes the choices from it: Count
                ' 4 gives slots 0 to 3. Setting the concatenate flag between them does not change
                ' the size.
                .ConcatenateTextValueToPrevText = True
                ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                ' Each choice pairs a shown name with the value text for the /cache: switch, for
                ' example Manual with manual.
                .ComboBoxItems.Item(0).NameText = "Manual"
                .ComboBoxItems.Item(0).Switch = "manual"
                .ComboBoxItems.Item(1).NameText = "Documents"
                .ComboBoxItems.Item(1).Switch = "documents"
                .ComboBoxItems.Item(2).NameText = "Programs"
                .ComboBoxItems.Item(2).Switch = "Programs"
                .ComboBoxItems.Item(3).NameText = "None"
                .ComboBoxItems.Item(3).Switch = "none"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetShare_29_SWITCH_Combobox
            End With
            With .Item(6)
                .Index = 6
                .NameText = "Help"
                .Switch = "help Share"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = enumSyntaxTypeID.StandardHelpSwitch_1
            End With
        End With
    End Function
End Module
