' Describes the input fields for the Modify branch of Net Share: a positional share name, a user
' limit and its mutually exclusive unlimited flag, a remark, a caching combo box and a help item.
' The function fills its own implicit return variable through With and has no Return statement, so
' VB returns that variable. Nothing is Static, so each call builds a fresh list.
Option Compare Text
Module Net_Share_Modify

    Public Function InitializeNetShareModifyData() As Form1.MyListviewItemsStruct

        With InitializeNetShareModifyData
            .Count = 6
            ' Count is set first so the array bound follows it: Count 6 gives ReDim .Item(5),
            ' which is indices 0 to 5. Adding a field means raising Count and adding a matching
            ' With block.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net Share"

            'NetShareName
            With .Item(0)
                .Index = 0
                .NameText = "ShareName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With

            'user_limit
            With .Item(1)
                .Index = 1
                .NameText = "UserLimit"
                .Switch = "/users:"
                ' ExclusiveList names the other item's switch followed by "-". UnlimitedUsers
                ' lists "/users:-" back, so the two items exclude each other in both directions.
                .ExclusiveList = "/unlimited-"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            'user_limit_unlimited
            With .Item(2)
                .Index = 2
                .NameText = "UnlimitedUsers"
                .Switch = "/unlimited"
                .ExclusiveList = "/users:-"
                .InputControlType = InputControlTypeEnum.CheckBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            'remark
            With .Item(3)
                .Index = 3
                .NameText = "Remark"
                .Switch = "/remark:"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            'caching=programs | documents | none (mutual exclusive)
            With .Item(4)
                .Index = 4
                .NameText = "Caching"
                .Switch = "/cache:"
                .InputControlType = InputControlTypeEnum.ComboBox

                ' Each combo entry pairs a display NameText with the Switch text that goes after
                ' "/cache:". Count 4 sizes the ReDim below to indices 0 to 3.
                .ComboBoxItems.Count = 4
                .ConcatenateTextValueToPrevText = True
                ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                .ComboBoxItems.Item(0).NameText = "Manual"
                .ComboBoxItems.Item(0).Switch = "manual"
                .ComboBoxItems.Item(1).NameText = "Documents"
                .ComboBoxItems.Item(1).Switch = "documents"
                .ComboBoxItems.Item(2).NameText = "Programs"
                .ComboBoxItems.Item(2).Switch = "Programs"
                .ComboBoxItems.Item(3).NameText = "None"
                .ComboBoxItems.Item(3).Switch = "none"

                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            'Also Help
            With .Item(5)
                .Index = 5
                .NameText = "Help"
                ' The help item holds a whole help command in Switch instead of a flag and is set
                ' to run on double-click. Like the other help entries here, it uses the help
                ' background colour and SyntaxID 2.
                .Switch = "help Share"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 2
            End With

        End With

    End Function
End Module
