' Populates one branch of the shared ADCommandsVirtualListviewTree_ in place with the switch
' definitions for the DSMOVE command. It sizes the branch, resets its selection state, allocates a
' fresh item array, and then writes each entry's label, switch text, input control kind, colour
' group and syntax number. Nothing is built locally: every assignment goes straight into the
' module-level tree, so Item(1) and its Item(3) must already exist before this runs. Entries are
' coloured by group: object and target names, then connection settings, then output options, then
' help.
Option Compare Text

Friend Module DSMOVE_Declarationd

    ''' <summary>
    ''' Fills the DSMOVE branch (node 3 under top-level item 1) in place in
    ''' ADCommandsVirtualListviewTree_. The ten entries below are its switches, in display order.
    ''' </summary>
    Public Function InitializeDSMOVEData() As Form1.MyListviewItemsStruct

        ' Count must agree with the array allocated below: New MyListviewItemStruct(9) has upper
        ' bound 9, which gives indices 0 to 9, or 10 slots.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(3).SubListviewItems.Count = 10
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside the valid range 0 to 9, so the branch starts with no entry selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(3).SubListviewItems.ParentName = "DSMOVE"
        ' A fresh array replaces any entries already in this branch, so this assignment has to
        ' come before the With block that fills the slots.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(3).SubListviewItems.Item = New Form1.MyListviewItemStruct(9) {}

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(3).SubListviewItems

            ' Each entry's Index equals its array position, and its SyntaxID is Index plus 3 (0
            ' gives 3, 9 gives 12). Inserting or moving an entry therefore means renumbering both
            ' values for every entry after it. ObjectDN is the only entry here with IsRequired set
            ' and the only one with no Switch assigned.
            With .Item(0)
                .NameText = "ObjectDN"
                .Index = 0
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 3
                .IsRequired = True
            End With

            With .Item(1)
                .NameText = "NewParentDN"
                .Switch = "-newparent"
                .Index = 1
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 4
            End With

            With .Item(2)
                .NameText = "NewName"
                .Switch = "-newname"
                .Index = 2
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 5
            End With

            ' Server and Domain each name the other's switch in ExclusiveList. If either switch
            ' text changes, the other entry's list must change with it.
            With .Item(3)
                .NameText = "Server"
                .Switch = "-s"
                .Index = 3
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveList = "-d-" 'Do not combine the following items
                ' Colour group 2 covers the connection entries: Server, Domain, RemoteUserName and
                ' RemotePassword.
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 6
            End With

            With .Item(4)
                .NameText = "Domain"
                .Switch = "-d"
                .Index = 4
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveList = "-s-"
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 7
            End With

            With .Item(5)
                .NameText = "RemoteUserName"
                .Switch = "-u"
                .Index = 5
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With

            With .Item(6)
                .NameText = "RemotePassword"
                .Switch = "-p"
                .Index = 6
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 9
            End With

            With .Item(7)
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 7
                ' As a CheckBox, QuietMode carries no text value and sets no QuoteIfSpace, unlike
                ' the TextBox entries.
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(8)
                .NameText = "Input/OutputFormat"
                ' Switch is left empty here. ForceTextValueAsSwitch is set, and each combo entry
                ' below carries its own switch text (-uc, -uco, -uci).
                .Switch = ""
                .Index = 8
                .InputControlType = InputControlTypeEnum.EditableComboBox
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 11

                With .ComboBoxItems
                    ' Upper bound 2 gives three slots, matching Count = 3 on the next line.
                    .Item = New Form1.MyComboBoxItemStruct(2) {}
                    .Count = 3
                    .Item(0).NameText = "UC"
                    .Item(0).Switch = "-uc"
                    .Item(1).NameText = "UCO"
                    .Item(1).Switch = "-uco"
                    .Item(2).NameText = "UCI"
                    .Item(2).Switch = "-uci"
                End With

            End With 'inputoutputformat

            With .Item(9)
                .NameText = "Help"
                ' Help sets no InputControlType, uses its own help colour rather than a numbered
                ' group, and is flagged to run on double-click.
                .Switch = "/?"
                .Index = 9
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .SyntaxID = 12
            End With

        End With

    End Function

End Module
