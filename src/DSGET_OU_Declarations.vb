' Fills in the twelve options of the DSGET OU list in the shared ADCommandsVirtualListviewTree_
' tree, at the index path 1, 1, 3, one level shallower than the DSGET Group list. It sets the list
' header and allocates a new item array, then fills each array element in place through With
' blocks. For that reason the allocation must come first, and the parent arrays along the path
' must already exist. Each call replaces the earlier array and its entries.
Option Compare Text
Option Strict On
Option Explicit On 

Module DSGET_OU_Declarations
    Function InitializeDSGETOU() As Form1.MyListviewItemsStruct
        ' Twelve matches the array below, whose upper bound of 11 covers indices 0 to 11. Keep the
        ' two in step when adding or removing an option.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Count = 12
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.extractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        ' -1 is outside the range 0 to 11, so no entry starts selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.currentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.parentNamE = "DSGET OU"
        ' Allocating here discards any entries from an earlier call, and fields not assigned below
        ' keep their defaults.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item = New Form1.MyListviewItemStruct(11) {}


        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3)
            ' Index equals each element's array position, and syntaxid runs from 3 to 14 in the
            ' same order. Inserting an option shifts both values for every later entry.
            With .SubListviewItems.Item(0)
                .NameText = "OUDN(s)"
                .Index = 0
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 3
                ' This is the only required entry, and no Switch is assigned to it.
                .IsRequired = True
            End With

            With .SubListviewItems.Item(1)
                .NameText = "DisplayDNs"
                .Index = 1
                .Switch = "-dn"
                .InputControlType = 2
                ' The display options use the group 2 colour, while the mode options further down
                ' use group 5. In the Group list, by contrast, the modes use group 2.
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 4
            End With
            With .SubListviewItems.Item(2)
                .NameText = "DisplayDescriptions"
                .Switch = "-desc"
                .Index = 2
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .syntaxid = 5
            End With
            With .SubListviewItems.Item(3)
                .NameText = "Server"
                .Switch = "-s"
                .Index = 3
                .InputControlType = 1
                ' Server and Domain each list the other's switch with a trailing dash, so the two
                ' entries must be edited together.
                .ExclusiveList = "-d-"
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 6
            End With
            With .SubListviewItems.Item(4)
                .NameText = "Domain"
                .Switch = "-d"
                .Index = 4
                .InputControlType = 1
                .ExclusiveList = "-s-"
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 7
            End With
            With .SubListviewItems.Item(5)
                .NameText = "UserName"
                .Switch = "-u"
                .Index = 5
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 8
            End With
            With .SubListviewItems.Item(6)
                .NameText = "Password"
                .Switch = "-p"
                .Index = 6
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 9
            End With
            With .SubListviewItems.Item(7)
                .NameText = "ContinuousMode"
                .Switch = "-c"
                .Index = 7
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .syntaxid = 10
            End With
            With .SubListviewItems.Item(8)
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 8
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .syntaxid = 11
            End With
            With .SubListviewItems.Item(9)
                .NameText = "ListOutput"
                .Switch = "-l"
                .Index = 9
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .syntaxid = 12
            End With
            With .SubListviewItems.Item(10)
                .NameText = "Input/OutputFormat"
                .Switch = ""
                .Index = 10
                ' Switch stays empty, and the three format switches sit on the combo entries.
                ' Count 3 matches the array's upper bound of 2 plus one.
                .InputControlType = 4
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .syntaxid = 13

                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
                .ComboBoxItems.Count = 3

                .ComboBoxItems.Item(0).NameText = "UC"
                .ComboBoxItems.Item(0).Switch = "-uc"
                .ComboBoxItems.Item(1).NameText = "UCO"
                .ComboBoxItems.Item(1).Switch = "-uco" 
            .ComboBoxItems.Item(2).NameText = "UCI"
            .ComboBoxItems.Item(2).Switch = "-uci"
            End With
            With .SubListviewItems.Item(11)
                .NameText = "Help"
                .Switch = "/?"
                .Index = 11
                ' Help is last, with Index 11 and the highest syntaxid, 14. A new option goes
                ' before it, which shifts its Index and syntaxid as well as the array bound and
                ' Count above.
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .syntaxid = 14
            End With
        End With
    End Function
End Module
