''' <summary>
''' Builds the menu for the connections level of the config-settings tree. It has eight entries,
''' each pairing a display name with its switch text, and all of them are set to act on
''' double-click. Three entries (connect to domain, connect to server, set creds) carry child lists,
''' which are built by calling other modules' initializers while this list is built. The other
''' entries are leaves or the final quit entry.
''' </summary>
Module NTDSUtilityConfigSettingsConnections
    Function InitializeNTDSUtilityConfigSettingsConnectionsData() As Form1.MyListviewItemsStruct
        With InitializeNTDSUtilityConfigSettingsConnectionsData
            ' Upper bound 7 gives eight slots, so Count on the next line must stay 8. Adding an
            ' entry means raising both numbers and setting that entry's Index to its slot.
            ReDim .Item(7)
            .Count = 8
            ' Only the picked entry's data is extracted, which fits a menu where one command is
            ' chosen. CurrentlySelectedItem of -1 marks that nothing is picked yet.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            'Note: You MUST set the index to the array index, so as to be able to locate the record in array
            .Item(00).NameText = "Connections->>"
            .Item(00).Switch = "Connections"
            .Item(00).SyntaxID = CommandSyntaxList.ItemSyntax
            .Item(00).Index = 0
            .Item(00).IsLeaf = True
            .Item(00).ExecuteOnDBLClick = True

            .Item(01).NameText = "ClearCreds"
            .Item(01).Switch = "Clear creds"
            .Item(01).SyntaxID = CommandSyntaxList.ItemSyntax
            .Item(01).Index = 1
            .Item(01).ExecuteOnDBLClick = True
            .Item(01).IsLeaf = True


            .Item(02).NameText = "ConnToDomain"
            .Item(02).Switch = "Connect to domain"
            .Item(02).SyntaxID = CommandSyntaxList.ItemSyntax
            .Item(02).Index = 2
            .Item(02).ExecuteOnDBLClick = True
            ' The child list is built right here, so every call to this function also runs that
            ' module's initializer; if that initializer fails, this list is not returned.
            .Item(02).SubListviewItems = NTDSUtility_ConfigSettings_Connections_ConnToDomain.InitializeNTDSUtilityConfigSettingsConnectionsConnToDomainData()

            .Item(03).NameText = "ConnToServer"
            .Item(03).Switch = "Connect to server"
            .Item(03).SyntaxID = CommandSyntaxList.ItemSyntax
            .Item(03).Index = 3
            .Item(03).ExecuteOnDBLClick = True
            .Item(03).SubListviewItems = NTDSUtility_ConfigSettings_Connections_ConnToServer.InitializeNTDSUtilityConfigSettingsConnectionsConnToServerData()

            .Item(04).NameText = "Help"
            .Item(04).Switch = "Help"
            .Item(04).SyntaxID = CommandSyntaxList.ItemSyntax
            .Item(04).Index = 4
            .Item(04).IsLeaf = True
            .Item(04).ExecuteOnDBLClick = True

            .Item(05).NameText = "Information"
            .Item(05).Switch = "Info"
            .Item(05).SyntaxID = CommandSyntaxList.ItemSyntax
            .Item(05).Index = 5
            .Item(05).ExecuteOnDBLClick = True
            .Item(05).IsLeaf = True

            .Item(06).NameText = "SetCredentials"
            .Item(06).Switch = "Set creds"
            .Item(06).SyntaxID = CommandSyntaxList.ItemSyntax
            .Item(06).Index = 6
            .Item(06).ExecuteOnDBLClick = True
            .Item(06).SubListviewItems = NTDSUtility_ConfigSettings_Connections_SetCreds.InitializeNTDSUtilityConfigSettingsConnectionsSetCredsData()

            ' Quit takes the last slot and, unlike the leaf entries above, sets no IsLeaf flag and
            ' no child list.
            .Item(07).NameText = "<<- Quit"
            .Item(07).Switch = "Quit"
            .Item(07).SyntaxID = CommandSyntaxList.ItemSyntax
            .Item(07).Index = 7
            .Item(07).ExecuteOnDBLClick = True

        End With
    End Function
End Module
