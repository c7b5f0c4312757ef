Option Compare Text

Module DSADD_computer_Declarations_vb
    ''' <summary>
    ''' Fills the DSADD Computer node of the shared tree (Item(1), then Item(0), then Item(0)) with
    ''' its 12 options, replacing any options it held before.
    ''' </summary>
    Function InitializeDSADDComputer() As Form1.MyListviewItemsStruct

        'DSADD Computer Command

        'ComputerDN
        'SAMName
        'Description
        'Location
        '-memberof  GroupDN
        '-s Server
        '-d Domain
        '-u   RemoteUser
        '-p   RemotePwd
        '-q
        '-uc
        '-uco
        '-uci
        '/?

        'Total 12 items
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Count = 12 'Total Number of Rows/Items
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' -1 lies below every valid slot (0 to 11), so no option starts out selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ParentName = "DSADD Computer"

        ' An upper bound of 11 gives 12 slots, 0 to 11, which must match the Count of 12 set
        ' above; adding an option means raising both.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(11) {}


        ' Each option's Index is set to the slot it occupies, so moving an option means changing
        ' its Index as well.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems
            With .Item(0)
                ' Unlike the other text options, ComputerDN sets no Switch.
                .NameText = "ComputerDN"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 3
                .Index = 0 'Index of the new item.
                .IsRequired = True 'If this property is true, then the ISRequired property of base will be switched to false
            End With

            With .Item(1)
                .NameText = "SAMName"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 4
                .Switch = "-samid"
                .Index = 1
            End With

            With .Item(2)
                .NameText = "Description"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 5
                .Switch = "-desc"
                .Index = 2
            End With

            With .Item(3)
                .NameText = "Location"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 6
                .Switch = "-loc"
                .Index = 3
            End With

            With .Item(4)
                .NameText = "GroupDN"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 7
                .Switch = "-memberof"
                .Index = 4 'Index of the new item.
            End With

            With .Item(5)
                .NameText = "Server"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 8
                .Switch = "-s"
                ' Server and Domain each name the other in ExclusiveList, so the conflict holds
                ' whichever one is chosen first; the names are wrapped in dashes.
                .ExclusiveList = "-d-" 'ExclusiveList means the other items to which this item is in conflict with
                .Index = 5
            End With

            With .Item(6)
                .NameText = "Domain"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                ' This reuses SyntaxID 8 from Server, so the two mutually exclusive options share
                ' one syntax entry.
                .SyntaxID = 8
                .Switch = "-d"
                .ExclusiveList = "-s-" 'ExclusiveList means the other items to which this item is in conflict with
                .Index = 6
            End With

            With .Item(7)
                .NameText = "RemoteUser"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 9
                .Switch = "-u"
                .Index = 7
            End With

            With .Item(8)
                .NameText = "RemotePwd"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 10
                .Switch = "-p"
                .Index = 8
            End With

            With .Item(9)
                .NameText = "QuiteMode"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 11
                .Switch = "-q"
                .Index = 9
            End With

            With .Item(10)
                .NameText = "Input/OutputFormat"
                .Switch = "" 'Empty when UC|UCO|UCI is chosen from combobox
                .Index = 10
                .InputControlType = 4 'InputControlType 4 is combo. Note that if item is combobox, the index doesn't have to sequential.
                .ForceTextValueAsSwitch = True 'Used when the items of radiobuttons or comboboxes need to be inserted without switch text
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 12

                ' ReDim with an upper bound of 2 gives three entries, matching the Count of 3 on
                ' the next line.
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Count = 3
                With .ComboBoxItems.Item(0)
                    .NameText = "UC"
                    .Switch = "-uc"

                End With

                With .ComboBoxItems.Item(1)
                    .NameText = "UCO"
                    .Switch = "-uco"

                End With

                With .ComboBoxItems.Item(2)
                    .NameText = "UCI"
                    .Switch = "-uci"

                End With
            End With

            With .Item(11)
                .NameText = "Help"
                .Switch = "/?"
                .Index = 11
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 13
            End With
        End With

        ' The result is always Nothing, so callers read the options from
        ' ADCommandsVirtualListviewTree_ rather than from this return value.
        Return Nothing


    End Function
End Module
