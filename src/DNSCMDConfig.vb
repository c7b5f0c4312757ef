''' <summary>
''' Builds the Config branch with two entries, Server and Zone, each holding a sub-list from its own
''' module. The branch leaves ExtractDataOfSelectedItemOnly True and does not set IsEndOfBranch.
''' </summary>
Module DNSCMDConfig
    Function InitializeDNSCMDConfigData() As Form1.MyListviewItemsStruct
        With InitializeDNSCMDConfigData
            ' Slots 0 to 1 are allocated before Count is set. Both describe two entries, so
            ' changing one means changing the other.
            ReDim .Item(0 To 1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD Config"

            'Index = 0
            'Server

            With .Item(0)
                .NameText = "Server"
                .SyntaxID = 4
                .Index = 0
                .SubListviewItems = DNSCMDConfigServer.InitializeDNSCMDConfigServerData
            End With

            'Index = 1
            'Zone

            With .Item(1)
                .NameText = "Zone"
                .SyntaxID = 4
                .Index = 1
                .SubListviewItems = DNSCMDConfigZone.InitializeDNSCMDConfigZoneData
            End With
        End With
    End Function
End Module
