''' <summary>
''' Builds the parameter list for the AgeAllRecords command: the shared server-name entry, a
''' required zone name, a node name with a zone-root choice, two switches and a help entry. Each
''' entry after the first is filled in a local MyListviewItemStruct and then stored in its slot.
''' </summary>
Module DNSCMDAgeAllRecords
    Function InitializeDNSCMDAgeAllRecordsData() As Form1.MyListviewItemsStruct
        With InitializeDNSCMDAgeAllRecordsData
            .Count = 6
            ' With Count = 6 the ReDim gives slots 0 through 5. Setting Count first keeps the
            ' array size and Count in step.
            ReDim .Item(0 To .Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD AgeAllRecords"

            ' Slot 0 holds the entry returned by the shared server-name module, the same
            ' configured entry that ClearCache places in its own slot 0.
            .Item(0) = _DNSCMD_Server_shared_switch.InitializeDNSCMDServerSharedSwitchData

            'Index = 1
            Dim ZoneName As New Form1.MyListviewItemStruct

            With ZoneName
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = 1
                ' ZoneName is the only entry in this list marked IsRequired.
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            .Item(1) = ZoneName

            'Index = 2
            Dim NodeName As New Form1.MyListviewItemStruct

            With NodeName
                .Index = 2
                .NameText = "NodeName"
                .Switch = "/nodename"
                .InputControlType = 5
                ' The drop-down offers one choice, shown as ZoneRoot, whose Switch value is "@".
                With .ComboBoxItems
                    .Count = 1
                    ReDim .Item(0 To .Count - 1)
                    .Item(0).NameText = "ZoneRoot"
                    .Item(0).Switch = "@"
                End With
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            .Item(2) = NodeName

            'Index = 3
            Dim TreeName As New Form1.MyListviewItemStruct

            With TreeName
                .Index = 3
                .NameText = "Tree"
                .Switch = "/tree"

                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            .Item(3) = TreeName

            'Index = 4
            Dim DontAskForConfirmation As New Form1.MyListviewItemStruct

            With DontAskForConfirmation
                .Index = 4
                .NameText = "DontAskForConfirmation"
                .Switch = "/f"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID values in this list run 2, 4, 5, 6, 7, 8, from the shared server entry
                ' through Help.
                .SyntaxID = 7
            End With

            .Item(4) = DontAskForConfirmation

            'Index = 5
            Dim Help As New Form1.MyListviewItemStruct

            With Help
                .Index = 5
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                ' Help is the one entry here that uses the help background color and IsHelpItem,
                ' and it runs on double-click.
                .IsHelpItem = True
                .SyntaxID = 8
            End With

            .Item(5) = Help
        End With
    End Function

End Module
