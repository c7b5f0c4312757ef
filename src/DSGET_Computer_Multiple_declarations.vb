' Fills the "Multiple" branch of the DSGET computer command inside the shared
' ADCommandsVirtualListviewTree_ with nineteen option entries. The single routine walks down a
' fixed path of nested SubListviewItems and writes into it in place. That path must therefore
' already be allocated, which DSGET_Computer_Declarations does by ReDim-ing the Single/Multiple
' level before calling here. Each entry records a display name, switch text, input control kind,
' colour group and SyntaxID. TextBox entries set QuoteIfSpace, and the Server and Domain entries
' name each other in ExclusiveList.
Option Compare Text
Option Explicit On
Imports CommandXpress.Form1

Module DSGET_Computer_Multiple_Declarations

    ''' <summary>
    ''' This routine works only through the shared tree: it writes into
    ''' ADCommandsVirtualListviewTree_, and the caller in DSGET_Computer_Declarations ignores the
    ''' return value.
    ''' </summary>
    Function InitializeDSGETComputerMultiple() As Form1.MyListviewItemsStruct
        With ADCommandsVirtualListviewTree_.Item(1)
            ' The path runs from tree Item(1) to its child 1, then to that node's child 0, then to
            ' its child 1, which is the "Multiple" entry named in DSGET_Computer_Declarations. If
            ' any index on the way is not yet allocated, this line fails at run time.
            With .SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1)
                ' Count 19 must match ReDim .SubListviewItems.Item(18), which gives indices 0 to
                ' 18.
                .SubListviewItems.Count = 19
                .SubListviewItems.ExtractDataOfSelectedItemOnly = False
                .SubListviewItems.IsEndOfBranch = True
                .SubListviewItems.CurrentlySelectedItem = -1
                ' The chooser level above stores its own ParentName as "DSGET Computer", with a
                ' capital C.
                .SubListviewItems.ParentName = "DSGET computer"
                ' ReDim without Preserve replaces any entries already held at this level, so
                ' running this routine again rebuilds the list from scratch.
                ReDim .SubListviewItems.Item(18)

                With .SubListviewItems.Item(0)
                    ' The first entry sets no Switch and is the only one here marked IsRequired.
                    .NameText = "ComputerDN(s)"
                    .Index = 0
                    .InputControlType = InputControlTypeEnum.TextBox
                    .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                    .QuoteIfSpace = True
                    ' SyntaxID always equals the array index plus 4, running from 4 here to 22 for
                    ' Help.
                    .SyntaxID = 4
                    .IsRequired = True

                End With


                'Add SubListview Item n°2 : -dn
                With .SubListviewItems.Item(1)
                    .NameText = "DisplayDNs"
                    .Switch = "-dn"
                    .Index = 1
                    ' Entries 1 to 6 are CheckBoxes with bare switches, without a colon, and they
                    ' share colour group 2.
                    .InputControlType = InputControlTypeEnum.CheckBox
                    .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                    .SyntaxID = 5
                End With
                'Add SubListview Item n°3 : -samid
                With .SubListviewItems.Item(2)
                    .NameText = "DisplaySamIDs"
                    .Switch = "-samid"
                    .Index = 2
                    .InputControlType = InputControlTypeEnum.CheckBox
                    .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                    .SyntaxID = 6
                End With
                'Add SubListview Item n°4 : -sid
                With .SubListviewItems.Item(3)
                    .NameText = "DisplaySecurityIDs"
                    .Switch = "-sid"
                    .Index = 3
                    .InputControlType = InputControlTypeEnum.CheckBox
                    .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                    .SyntaxID = 7
                End With

                'Add SubListview Item n°5 : -desc
                With .SubListviewItems.Item(4)
                    .NameText = "DisplayDescriptions"
                    .Switch = "-desc"
                    .Index = 4
                    .InputControlType = InputControlTypeEnum.CheckBox
                    .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                    .SyntaxID = 8
                End With

                'Add SubListview Item n°6 : /loc
                With .SubListviewItems.Item(5)
                    .NameText = "DisplayLocations"
                    .Switch = "-loc"
                    .Index = 5
                    .InputControlType = InputControlTypeEnum.CheckBox
                    .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                    .SyntaxID = 9
                End With

                'Add SubListview Item n°7 : -disabled
                With .SubListviewItems.Item(6)
                    .NameText = "DisplayDisabled"
                    .Switch = "-disabled"
                    .Index = 6
                    .InputControlType = InputControlTypeEnum.CheckBox
                    .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                    .SyntaxID = 10
                End With


                'Add SubListview "Server name" group
                'Add SubListview Item n°11 : /s
                With .SubListviewItems.Item(7)
                    .NameText = "Server"
                    .Switch = "-s"
                    .Index = 7
                    .InputControlType = InputControlTypeEnum.TextBox
                    ' Server and Domain each list the other's switch followed by a dash: "-d-"
                    ' here and "-s-" on Domain. This makes the two entries point at each other.
                    .ExclusiveList = "-d-"
                    ' Entries 7 to 10 use colour group 4, entries 11 to 14 use group 5, and
                    ' entries 15 to 17 use group 3. The colour order therefore does not follow the
                    ' array order.
                    .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                    ' Every TextBox entry in this list sets QuoteIfSpace: entries 0, 7, 8, 9, 10
                    ' and 15.
                    .QuoteIfSpace = True
                    .SyntaxID = 11
                End With
                'Add SubListview Item n°10 : /d
                With .SubListviewItems.Item(8)
                    .NameText = "Domain"
                    .Switch = "-d"
                    .Index = 8
                    .InputControlType = InputControlTypeEnum.TextBox
                    .ExclusiveList = "-s-"
                    .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                    .QuoteIfSpace = True
                    .SyntaxID = 12
                End With
                'Add SubListview Item n°11 : /u
                With .SubListviewItems.Item(9)
                    .NameText = "RemoteUserName"
                    .Switch = "-u"
                    .Index = 9
                    .InputControlType = InputControlTypeEnum.TextBox

                    .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                    .QuoteIfSpace = True
                    .SyntaxID = 13
                End With
                'Add SubListview Item n°12 : /p
                With .SubListviewItems.Item(10)
                    .NameText = "RemotePassword"
                    .Switch = "-p"
                    .Index = 10
                    .InputControlType = InputControlTypeEnum.TextBox

                    .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                    .QuoteIfSpace = True
                    .SyntaxID = 14
                End With
                'Add SubListview "Output" group

                'Add SubListview Item n°14 : -c
                With .SubListviewItems.Item(11)
                    .NameText = "ContinuousMode"
                    .Switch = "-c"
                    .Index = 11
                    ' Entries 11 to 13 are CheckBoxes like entries 1 to 6, but they use colour
                    ' group 5.
                    .InputControlType = InputControlTypeEnum.CheckBox
                    .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
                    .SyntaxID = 15
                End With

                'Add SubListview Item n°12 : /q
                With .SubListviewItems.Item(12)
                    .NameText = "QuietMode"
                    .Switch = "-q"
                    .Index = 12
                    .InputControlType = InputControlTypeEnum.CheckBox
                    .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
                    .SyntaxID = 16
                End With

                'Add SubListview Item n°13: /l
                With .SubListviewItems.Item(13)
                    .NameText = "ListOutput"
                    .Switch = "-l"
                    .Index = 13
                    .InputControlType = InputControlTypeEnum.CheckBox
                    .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
                    .SyntaxID = 17
                End With

                'Add SubListview Item n°14: /uc
                With .SubListviewItems.Item(14)
                    .NameText = "Input/OutputFormat"
                    ' The entry's own Switch is empty and ForceTextValueAsSwitch is set. Each
                    ' combo choice carries its full switch with the leading dash, so UCO, for
                    ' example, holds -uco.
                    .Switch = ""
                    .Index = 14
                    .InputControlType = InputControlTypeEnum.ComboBox
                    .ForceTextValueAsSwitch = True
                    .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
                    .SyntaxID = 18
                    'Populate ComboBox
                    'Resize 3 items
                    ReDim .ComboBoxItems.Item(2)
                    ' ReDim .ComboBoxItems.Item(2) gives three slots, which matches Count = 3.
                    .ComboBoxItems.Count = 3
                    'Add combobox item 0
                    .ComboBoxItems.Item(0).NameText = "UC"
                    .ComboBoxItems.Item(0).Switch = "-uc"
                    'Add combobox item 1
                    .ComboBoxItems.Item(1).NameText = "UCO"
                    .ComboBoxItems.Item(1).Switch = "-uco"
                    'Add combobox item 2
                    .ComboBoxItems.Item(2).NameText = "UCI"
                    .ComboBoxItems.Item(2).Switch = "-uci"

                End With

                'Add SubListview "Search Options" group
                'Add SubListview Item n°14 : /part
                With .SubListviewItems.Item(15)
                    .NameText = "PartitionDN"
                    .Switch = "-part"
                    .Index = 15
                    .InputControlType = InputControlTypeEnum.TextBox

                    ' PartitionDN and the two quota checkboxes come after the output entries in
                    ' the array, but they use colour group 3.
                    .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                    .QuoteIfSpace = True
                    .SyntaxID = 19
                End With
                'Add SubListview Item n: /qlimit
                With .SubListviewItems.Item(16)
                    .NameText = "DisplayQuotaLimit"
                    .Switch = "-qlimit"
                    .Index = 16
                    ' DisplayQuotaLimit and DisplayUsedQuota are plain CheckBoxes with bare
                    ' switches, just like entries 1 to 6.
                    .InputControlType = InputControlTypeEnum.CheckBox
                    .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                    .SyntaxID = 20
                End With
                'Add SubListview Item n: /qused
                With .SubListviewItems.Item(17)
                    .NameText = "DisplayUsedQuota"
                    .Switch = "-qused"
                    .Index = 17
                    .InputControlType = InputControlTypeEnum.CheckBox
                    .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                    .SyntaxID = 21
                End With

                'Add SubListview Item n°20 : /help
                With .SubListviewItems.Item(18)
                    .NameText = "Help"
                    .Switch = "/?"
                    .Index = 18
                    ' Help sets no InputControlType and is marked by IsHelpItem and
                    ' ExecuteOnDBLClick instead. It stays at the last index, 18.
                    .ExecuteOnDBLClick = True
                    .IsHelpItem = True
                    .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                    .SyntaxID = 22
                End With

            End With

        End With

    End Function

End Module
