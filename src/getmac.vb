' Builds and returns the table of items that describes the GetMAC command's options for the list
' view. Each slot gets a name, the switch text it adds, an input control kind, a background color
' group and a syntax id. Items are grouped by color: remote connection (0–2), output shaping
' (3–5), file redirection (6), then the help entry. Each call builds a new structure from scratch
' and holds no state between calls. Option Compare Text makes string comparisons in this module
' case-insensitive.
Option Compare Text

Module GetMAC
    Public Function InitializeGetMACData() As Form1.MyListviewItemsStruct

        Dim ItemsData As Form1.MyListviewItemsStruct

        With ItemsData

            'initialize the object
            .Count = 8
            ' Count must agree with the array size: ReDim with upper bound 7 gives eight slots, 0
            ' through 7, and each item's Index below repeats its slot number.
            ReDim .Item(7)

            'initialize some item properties as well

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True

            ' -1 lies outside the valid slots 0..7, so no item starts out selected.
            .CurrentlySelectedItem = -1

            .ParentName = "GetMAC"

            'initialize the items
            'Remote System
            With .Item(0)
                .Index = 0
                .NameText = "RemoteSystem"
                .Switch = "/S"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 2
            End With

            'User
            With .Item(1)
                .Index = 1
                .NameText = "User"
                .Switch = "/U"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With

            'Password
            With .Item(2)
                .Index = 2
                .NameText = "Password"
                .Switch = "/P"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            'OutputFormat
            With .Item(3)
                .Index = 3
                .NameText = "OutputFormat"
                .Switch = "/FO"
                .InputControlType = InputControlTypeEnum.ComboBox

                'attach the ComboBoxItems to the Item
                With .ComboBoxItems
                    .Count = 3

                    ' Three combo entries, so the upper bound is 2.
                    ReDim .Item(2)

                    ' These combo entries hold bare words such as TABLE rather than slash
                    ' switches, and this item does not set ForceTextValueAsSwitch the way the
                    ' DNSCMD combo items do.
                    .Item(0).NameText = "Table"
                    .Item(0).Switch = "TABLE"

                    .Item(1).NameText = "List"
                    .Item(1).Switch = "LIST"

                    .Item(2).NameText = "CSV"
                    .Item(2).Switch = "CSV"


                End With

                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 5
            End With

            'NoColumnHeader
            With .Item(4)
                .Index = 4
                .NameText = "NoColumnHeader"
                .Switch = "/NH"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 6
            End With

            'VerboseOutput
            With .Item(5)
                .Index = 5
                .NameText = "VerboseOutput"
                .Switch = "/V"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 7
            End With

            'OutputToFile
            With .Item(6)
                .Index = 6
                .NameText = "OutputToFile"
                ' The ">" switch turns this option into output redirection to a file. The path
                ' comes from a save-file dialog and is marked for quoting when it contains a
                ' space.
                .Switch = ">"
                .InputControlType = InputControlTypeEnum.TextBox
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 8
            End With

            'Help
            With .Item(7)
                .Index = 7
                .NameText = "Help"
                .Switch = "/?"
                ' The help item runs on a double-click and uses its own help background color, not
                ' a group color.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With

        End With

        Return ItemsData


    End Function


End Module
