Option Compare Text
Module RemoteAccess_AAAA_Add_AuthServer
    ''' <summary>
    ''' Builds the final item set for "Netsh RemoteAccess AAAA Add AuthServer", laid out entry for
    ''' entry like the accounting-server set except that the fifth parameter is "signature=" instead
    ''' of "messages=". Name is the only required field. SharedSecret, InitialScore, Port and
    ''' Timeout are free-text inputs, and Signature is a combo. A "/?" help entry closes the list,
    ''' and no entry nests a further item set.
    ''' </summary>
    Public Function InitializeNetshRemoteAccessAAAAAddAuthServerData() As Form1.MyListviewItemsStruct
        'Initialize main listview
        With InitializeNetshRemoteAccessAAAAAddAuthServerData
            ' ReDim .Item(6) creates indices 0 to 6, the seven entries counted by Count = 7; the
            ' two values are kept in step.
            ReDim .Item(6)
            .Count = 7
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the indices 0 to 6 used below.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess AAAA Add AuthServer"

            With .Item(0)
                .NameText = "Name"
                .Switch = "name="
                .Index = 0
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                ' Only this entry in the set is marked IsRequired.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .SyntaxID = 6
            End With

            With .Item(1)
                .NameText = "SharedSecret"
                .Switch = "secret="
                .Index = 1
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 7
            End With

            With .Item(2)
                .NameText = "InitialScore"
                .Switch = "init-score="
                .Index = 2
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With

            With .Item(3)
                .NameText = "Port"
                .Switch = "port="
                .Index = 3
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 9
            End With

            With .Item(4)
                .NameText = "Timeout"
                .Switch = "timeout="
                .Index = 4
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 10
            End With

            With .Item(5)
                .Index = 5
                .NameText = "Signature"
                .Switch = "signature="
                ' Type 4 pairs with ComboBoxItems. This entry takes its choices from the same
                ' enabledDisabledCombo_ source as Messages in the accounting-server set.
                .InputControlType = 4
                .QuoteIfSpace = True
                .ComboBoxItems = enabledDisabledCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            With .Item(6)
                .Index = 6
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxID 12 matches the help entry of the accounting-server set, just as ids 6
                ' to 11 match there entry by entry.
                .SyntaxID = 12
            End With
        End With
    End Function
End Module
