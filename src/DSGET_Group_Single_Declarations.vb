' Fills in the thirteen options of the DSGET Group list inside the shared
' ADCommandsVirtualListviewTree_ tree, at the node reached by the index path 1, 1, 2, 0. The list
' header fields are set first and a fresh item array is allocated. Each option is then filled in
' place through nested With blocks on that array. The parent arrays along the path must already
' exist before the call, because every step indexes into one. A repeated call replaces the array,
' so earlier entries are discarded rather than merged.
Option Compare Text
Option Strict On
Option Explicit On 

''' <summary>
''' Builds the option list shown under "DSGET Group". Every entry is written into the shared
''' ADCommandsVirtualListviewTree_ tree, so the function changes shared state rather than building a
''' local value.
''' </summary>
Friend Module DSGET_Group_Single_Declarations
    Function InitializeDSGETGroupSingle() As Form1.MyListviewItemsStruct

        ' Count must equal the length of the array allocated below. An upper bound of 12 gives
        ' indices 0 to 12, which is 13 entries, so changing one without the other leaves Count out
        ' of step with the array.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Count = 13
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.extractDataOfSelectedItemOnly = False
        ' Marks this list as a leaf, and none of the entries filled in below is given a sublist of
        ' its own.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside the valid index range 0 to 12, so it marks that no entry is selected
        ' yet.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.ParentNamE = "DSGET Group"
        ' This must run before the With blocks, which write into elements of this array. It also
        ' replaces any array left by an earlier call, so every field not assigned below starts at
        ' its default.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(12) {}

        ' Each entry's Index repeats its array position, and syntaxid rises by one per entry from
        ' 4 to 16. Inserting an option therefore means renumbering every entry after it.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2)
            With .SubListviewItems.Item(0).SubListviewItems.Item(0)
                .NameText = "GroupDN"
                .Index = 0
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 4
                ' This is the only entry with IsRequired set, and no Switch is assigned to it.
                .IsRequired = True
            End With

            With .SubListviewItems.Item(0).SubListviewItems.Item(1)
                .NameText = "MemberOf"
                .Switch = "-memberof"
                ' MemberOf and Members name each other here, each as the partner's switch text
                ' with a trailing dash. A new pairing needs the same format on both entries.
                .ExclusiveList = "-members-"
                .Index = 1
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .syntaxid = 5
            End With
            With .SubListviewItems.Item(0).SubListviewItems.Item(2)
                .NameText = "Members"
                .Switch = "-members"
                .ExclusiveList = "-memberof-"
                .Index = 2
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .syntaxid = 6
            End With
            With .SubListviewItems.Item(0).SubListviewItems.Item(3)
                .NameText = "Expand"
                .Switch = "-expand"
                .Index = 3
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .syntaxid = 7
            End With

            With .SubListviewItems.Item(0).SubListviewItems.Item(4)
                .NameText = "Server"
                .Switch = "-s"
                .Index = 4
                .InputControlType = 1
                ' Server and Domain list each other in the same way as MemberOf and Members, so
                ' editing one side of the pair means editing the other.
                .ExclusiveList = "-d-"
                ' The group 4 colour shades the connection options from Server through
                ' RemotePassword, and the mode options below switch to group 2.
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 8
            End With

            With .SubListviewItems.Item(0).SubListviewItems.Item(5)
                .NameText = "Domain"
                .Switch = "-d"
                .Index = 5
                .InputControlType = 1
                .ExclusiveList = "-s-"
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 9
            End With
            With .SubListviewItems.Item(0).SubListviewItems.Item(6)
                .NameText = "RemoteUserName"
                .Switch = "-u"
                .Index = 6
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 10
            End With
            With .SubListviewItems.Item(0).SubListviewItems.Item(7)
                .NameText = "RemotePassword"
                .Switch = "-p"
                .Index = 7
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .syntaxid = 11
            End With


            With .SubListviewItems.Item(0).SubListviewItems.Item(8)
                .NameText = "ContinuousMode"
                .Switch = "-c"
                .Index = 8
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .syntaxid = 12
            End With
            With .SubListviewItems.Item(0).SubListviewItems.Item(9)
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 9
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .syntaxid = 13
            End With
            With .SubListviewItems.Item(0).SubListviewItems.Item(10)
                .NameText = "ListOutput"
                .Switch = "-l"
                .Index = 10
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .syntaxid = 14
            End With
            With .SubListviewItems.Item(0).SubListviewItems.Item(11)
                .NameText = "Input/OutputFormat"
                .Switch = ""
                .Index = 11
                ' Switch is left empty here; the three format switches are held on the combo
                ' entries instead.
                .InputControlType = 4
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .syntaxid = 15

                ' An upper bound of 2 gives three slots, which matches Count = 3 on the next line.
                ' Both must change together when a format is added.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
                .ComboBoxItems.Count = 3


                .ComboBoxItems.Item(0).NameText = "UC"
                .ComboBoxItems.Item(0).Switch = "-uc"
                .ComboBoxItems.Item(1).NameText = "UCO"
                .ComboBoxItems.Item(1).Switch = "-uco" 
            .ComboBoxItems.Item(2).NameText = "UCI"
            .ComboBoxItems.Item(2).Switch = "-uci"
            End With

            With .SubListviewItems.Item(0).SubListviewItems.Item(12)
                .NameText = "Help"
                .Switch = "/?"
                .Index = 12
                ' Help sets no InputControlType, so it keeps the default. It is marked by
                ' ExecuteOnDBLClick and IsHelpItem and takes its own help colour instead of a
                ' group colour.
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .syntaxid = 16
            End With
        End With
    End Function

End Module
