' Builds the "Net view" option list in literal slots 0 to 4: a /network:nw switch, a computer-name
' text box with no switch, a domain entry with a text-box colon, a cache switch and a help entry.
' Domain and Cache each name the other in ExclusiveList. The list is built fresh on every call,
' without the caching the user list uses.
Option Compare Text



Module Net_View

    Public Function InitializeNetViewData() As Form1.MyListviewItemsStruct

        With InitializeNetViewData
            ' ReDim .Item(4) makes slots 0 to 4, which matches Count = 5.
            ReDim .Item(4)

            .Count = 5

            'Added this due to virtuallistview mode
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Net view"


            Dim lNetworkNetware, lComputerName, lDomain_, lCache_, lHelp As Form1.MyListviewItemStruct

            lNetworkNetware = New Form1.MyListviewItemStruct
            lNetworkNetware.Index = 0
            lNetworkNetware.NameText = "NetworkNetware"
            lNetworkNetware.Switch = "/network:nw"
            lNetworkNetware.InputControlType = 2
            lNetworkNetware.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            lNetworkNetware.SyntaxID = 3

            .Item(0) = lNetworkNetware

            ' ComputerName has no Switch, like UserName and Password in the user list.
            lComputerName = New Form1.MyListviewItemStruct
            lComputerName.Index = 1
            lComputerName.NameText = "ComputerName"
            lComputerName.InputControlType = 1
            lComputerName.QuoteIfSpace = True
            lComputerName.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            lComputerName.SyntaxID = 4

            .Item(1) = lComputerName

            lDomain_ = New Form1.MyListviewItemStruct
            lDomain_.Index = 2
            lDomain_.NameText = "Domain"
            lDomain_.Switch = "/domain"
            ' Domain uses control 6 with TextboxOnlySwitch ":" and concatenation, the same setup
            ' as ProfilePath in the user list.
            lDomain_.TextboxOnlySwitch = ":"
            lDomain_.ExclusiveList = "/cache-"
            lDomain_.InputControlType = 6
            lDomain_.QuoteIfSpace = True
            lDomain_.ConcatenateTextValueToPrevText = True
            lDomain_.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            lDomain_.SyntaxID = 5

            .Item(2) = lDomain_


            lCache_ = New Form1.MyListviewItemStruct
            lCache_.Index = 3
            lCache_.NameText = "Cache"
            lCache_.Switch = "/cache"
            ' Cache's "/domain-" mirrors Domain's "/cache-", so each of the two entries lists the
            ' other.
            lCache_.ExclusiveList = "/domain-"
            lCache_.InputControlType = 2
            lCache_.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            lCache_.SyntaxID = 6

            .Item(3) = lCache_

            lHelp = New Form1.MyListviewItemStruct
            lHelp.Index = 4
            lHelp.NameText = "Help"
            ' The help switch is the literal "help View".
            lHelp.Switch = "help View"
            lHelp.ExecuteOnDBLClick = True
            lHelp.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            lHelp.IsHelpItem = True
            lHelp.SyntaxID = 2
            .Item(4) = lHelp

        End With

    End Function  'FUNCTION InitializeNetViewData() AS Form1.MyListviewItemsStruct

End Module
