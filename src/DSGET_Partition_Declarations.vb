' Fills in the fourteen options of the DSGET Partition list in the shared
' ADCommandsVirtualListviewTree_ tree, at the index path 1, 1, 9. The header fields and a new item
' array are set first, and the With blocks then write into that array's elements, so the order
' cannot be swapped. The parent arrays along the path must already be allocated. Entries follow
' the OU layout: the required target, then display, connection and mode options, a format combo,
' and Help last.
Option Compare Text
Option Strict On
Option Explicit On 

Module DSGET_Partition_Declarations
    Function InitializeDSGETPartition() As Form1.MyListviewItemsStruct
        ' Count 14 matches the upper bound of 13 below, which gives indices 0 to 13. Keep them in
        ' step when adding or removing an option.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(9).SubListviewItems.Count = 14
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(9).SubListviewItems.extractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(9).SubListviewItems.IsEndOfBranch = True
        ' -1 falls outside the range 0 to 13, so no entry starts selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(9).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(9).SubListviewItems.ParentNamE = "DSGET Partition"
        ' This replaces any earlier array, so repeated calls rebuild the list with unassigned
        ' fields back at their defaults.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(9).SubListviewItems.Item = New Form1.MyListviewItemStruct(13) {}

        ' Index equals each element's array position, and syntaxid runs from 3 to 16 in the same
        ' order. Inserting an option shifts both values for every later entry.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(9)
            With .SubListviewItems.Item(0)
                .NameText = "ObjectDN(s)"
                .Index = 0
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 3
                ' This is the only required entry, and no Switch is assigned to it.
                .IsRequired = True
            End With

            ' The four display options share the group 1 colour with the target entry. In the OU
            ' list, by contrast, display options use group 2.
            With .SubListviewItems.Item(1)
                .NameText = "DisplayDNs"
                .Switch = "-dn"
            .Index = 1
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .syntaxid = 4
        End With
            With .SubListviewItems.Item(2)
                .NameText = "DisplayQuotaDefaults"
                .Switch = "-qdefault"
            .Index = 2
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .syntaxid = 5
        End With
            With .SubListviewItems.Item(3)
                .NameText = "DisplayQuotaTmbstnWt"
                .Switch = "-qtmbstnwt"
            .Index = 3
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 6
            End With
            With .SubListviewItems.Item(4)
                .NameText = "DisplayTopObjOwners"
                .Switch = "-topobjowner"
            .Index = 4
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 7
            End With
            With .SubListviewItems.Item(5)
                .NameText = "Server"
                .Switch = "-s"
            .Index = 5
            .InputControlType = 1
            ' Server and Domain each list the other's switch with a trailing dash. A change to one
            ' side of the pairing needs the matching change on the other entry.
            .ExclusiveList = "-d-"
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 8
            End With
            With .SubListviewItems.Item(6)
                .NameText = "Domain"
                .Switch = "-d"
            .Index = 6
            .InputControlType = 1
            .ExclusiveList = "-s-"
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 9
            End With

            ' RemoteUserName and RemotePassword share the group 4 colour with Server and Domain
            ' but set no ExclusiveList.
            With .SubListviewItems.Item(7)
                .NameText = "RemoteUserName"
            .Switch = "-u"
            .Index = 7
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 10
            End With
            With .SubListviewItems.Item(8)
                .NameText = "RemotePassword"
            .Switch = "-p"
            .Index = 8
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 11
            End With

            With .SubListviewItems.Item(9)
                .NameText = "ContinuousMode"
                .Switch = "-c"
                .Index = 9
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .syntaxid = 12
            End With
            With .SubListviewItems.Item(10)
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 10
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .syntaxid = 13
            End With
            With .SubListviewItems.Item(11)
                .NameText = "ListOutput"
                .Switch = "-l"
                .Index = 11
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .syntaxid = 14
            End With
            With .SubListviewItems.Item(12)
                .NameText = "Input/OutputFormat"
                .Switch = ""
                .Index = 12
                .InputControlType = 4
                .ForceTextValueAsSwitch = True
                ' The format combo takes the group 5 colour, although the other mode options
                ' around it use group 2.
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .syntaxid = 15

                ' An upper bound of 2 gives the three slots that Count reports. The switches -uc,
                ' -uco and -uci are held on the combo entries, because the item's own Switch is
                ' empty.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
                .ComboBoxItems.Count = 3


                .ComboBoxItems.Item(0).NameText = "UC"
                .ComboBoxItems.Item(0).Switch = "-uc"
                .ComboBoxItems.Item(1).NameText = "UCO"
                .ComboBoxItems.Item(1).Switch = "-uco"
                .ComboBoxItems.Item(2).NameText = "UCI"
                .ComboBoxItems.Item(2).Switch = "-uci"
            End With

            ' Help closes the list with Index 13 and syntaxid 16, the same syntaxid as Help in the
            ' Group list, and it sets no InputControlType.
            With .SubListviewItems.Item(13)
                .NameText = "Help"
                .Switch = "/?"
                .Index = 13
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .syntaxid = 16
            End With
        End With
    End Function
End Module
