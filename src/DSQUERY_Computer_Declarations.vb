' Populates the "DSQUERY computer" branch of the shared ADCommandsVirtualListviewTree_ in place,
' in the same way as the DSMOVE branch but one nesting level deeper. It sizes the branch to 19
' entries, clears the selection, allocates a fresh array, and then fills each slot with label,
' switch, control kind, colour group and syntax number. Start node, output and scope choices, and
' the name and state filters come first in group 1. Connection settings follow in group 2, then
' search flags, the result limit, the format choice and help. All writes go into the module-level
' tree, so the three parent levels must already exist.
Option Compare Text
Imports System.ComponentModel

Module DSQUERY_Computer_Declarations

    ''' <summary>
    ''' The target path is Item(1), then its Item(4), then that node's Item(0). Any change to the
    ''' tree's layout must be mirrored in every statement that repeats this path.
    ''' </summary>
    Public Function InitializeDSQUERYComputer() As Form1.MyListviewItemsStruct

        ' Nineteen slots match New MyListviewItemStruct(18), whose upper bound 18 gives indices 0
        ' to 18.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Count = 19
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' -1 is outside 0 to 18, so no entry starts selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.ParentName = "DSQUERY computer"
        ' Assigning a new array drops any earlier entries, so it must precede the With block that
        ' fills them.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(18) {}

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems

            ' StartNode is the only plain, non-editable ComboBox in this branch and, like DSMOVE's
            ' ObjectDN, has no Switch. Its two choices carry the texts domainroot and forestroot.
            ' Index matches array position throughout, and SyntaxID is Index plus 3.
            With .Item(0)
                .NameText = "StartNode"
                .Index = 0
                .InputControlType = InputControlTypeEnum.ComboBox
                ' Upper bound 1 gives two slots, matching Count = 2.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Domain root"
                .ComboBoxItems.Item(0).Switch = "domainroot"
                .ComboBoxItems.Item(1).NameText = "Forest root"
                .ComboBoxItems.Item(1).Switch = "forestroot"
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With

            ' OutputFormat and SearchScope are editable combos that keep their own switch (-o,
            ' -scope). Their entries supply texts such as dn or subtree. Unlike
            ' Input/OutputFormat, neither sets ForceTextValueAsSwitch.
            With .Item(1)
                .NameText = "OutputFormat"
                .Switch = "-o"
                .Index = 1
                .InputControlType = InputControlTypeEnum.EditableComboBox
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
                With .ComboBoxItems
                    ' Upper bound 2 gives three slots, matching Count = 3; the same sizing is used
                    ' for SearchScope and Input/OutputFormat.
                    .Item = New Form1.MyComboBoxItemStruct(2) {}
                    .Count = 3
                    .Item(0).NameText = "Distinguished Name"
                    .Item(0).Switch = "dn"
                    .Item(1).NameText = "Relative Distinguished Name"
                    .Item(1).Switch = "rdn"
                    .Item(2).NameText = "SAM Account Name"
                    .Item(2).Switch = "samid"
                End With
            End With

            With .Item(2)
                .NameText = "SearchScope"
                .Switch = "-scope"
                .Index = 2
                .InputControlType = InputControlTypeEnum.EditableComboBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 5
                With .ComboBoxItems
                    .Item = New Form1.MyComboBoxItemStruct(2) {}
                    .Count = 3
                    .Item(0).NameText = "Subtree"
                    .Item(0).Switch = "subtree"
                    .Item(1).NameText = "One Level"
                    .Item(1).Switch = "onelevel"
                    .Item(2).NameText = "Base"
                    .Item(2).Switch = "base"
                End With
            End With

            With .Item(3)
                .NameText = "Name"
                .Switch = "-name"
                .Index = 3
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 6
            End With

            With .Item(4)
                .NameText = "Description"
                .Switch = "-desc"
                .Index = 4
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(5)
                .NameText = "SamName"
                .Switch = "-samid"
                .Index = 5
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With

            ' Inactive and StalePassword are free-text TextBoxes with QuoteIfSpace, not
            ' checkboxes, so whatever the user types is what the entry holds.
            With .Item(6)
                .NameText = "Inactive"
                .Switch = "-inactive"
                .Index = 6
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 9
            End With

            With .Item(7)
                .NameText = "StalePassword"
                .Switch = "-stalepwd"
                .Index = 7
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 10
            End With

            ' Disabled is a CheckBox but stays in colour group 1 with the filter entries, not in
            ' group 3 with the other checkboxes.
            With .Item(8)
                .NameText = "Disabled"
                .Switch = "-disabled"
                .Index = 8
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            ' Server and Domain name each other's switch in ExclusiveList. Renaming either switch
            ' means updating the partner's list as well.
            With .Item(9)
                .NameText = "Server"
                .Switch = "-s"
                .Index = 9
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveList = "-d-" 'Do not combine the following items
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 12
            End With

            With .Item(10)
                .NameText = "Domain"
                .Switch = "-d"
                .Index = 10
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveList = "-s-"
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 13
            End With

            ' Server, Domain, RemoteUserName and RemotePassword make up colour group 2, the
            ' connection settings, as in the DSMOVE branch.
            With .Item(11)
                .NameText = "RemoteUserName"
                .Switch = "-u"
                .Index = 11
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 14
            End With

            With .Item(12)
                .NameText = "RemotePassword"
                .Switch = "-p"
                .Index = 12
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 15
            End With

            ' QuietMode, UseRecursion/Referrals and UseGlobalCatalog form colour group 3; each is
            ' a CheckBox with no QuoteIfSpace.
            With .Item(13)
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 13
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 16
            End With

            With .Item(14)
                .NameText = "UseRecursion/Referrals"
                .Switch = "-r"
                .Index = 14
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 17
            End With

            With .Item(15)
                .NameText = "UseGlobalCatalog"
                .Switch = "-gc"
                .Index = 15
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 18
            End With

            ' ResultLimit is the only entry in colour group 4 and is a plain TextBox with
            ' QuoteIfSpace.
            With .Item(16)
                .NameText = "ResultLimit"
                .Switch = "-limit"
                .Index = 16
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 19
            End With

            ' Input/OutputFormat is coloured with group 5 here, whereas DSMOVE uses group 3 for
            ' the same entry. Its Switch is empty with ForceTextValueAsSwitch set, while the
            ' entries hold -uc, -uco and -uci. Like that DSMOVE entry, it sets no QuoteIfSpace.
            With .Item(17)
                .NameText = "Input/OutputFormat"
                .Switch = ""
                .Index = 17
                .InputControlType = InputControlTypeEnum.EditableComboBox
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 20
                With .ComboBoxItems
                    .Item = New Form1.MyComboBoxItemStruct(2) {}
                    .Count = 3
                    .Item(0).NameText = "UC"
                    .Item(0).Switch = "-uc"
                    .Item(1).NameText = "UCO"
                    .Item(1).Switch = "-uco"
                    .Item(2).NameText = "UCI"
                    .Item(2).Switch = "-uci"
                End With
            End With

            ' Help is last, so its SyntaxID is 18 plus 3, giving 21. It has no InputControlType,
            ' runs on double-click, and uses the help colour instead of a numbered group.
            With .Item(18)
                .NameText = "Help"
                .Switch = "/?"
                .Index = 18
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .SyntaxID = 21
            End With

        End With

    End Function

End Module
