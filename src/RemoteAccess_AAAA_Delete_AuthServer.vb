Option Compare Text
Module RemoteAccess_AAAA_Delete_AuthServer
    ''' <summary>
    ''' Supplies the final item set for "Netsh RemoteAccess AAAA Delete AuthServer". It matches the
    ''' accounting-server delete set except for ParentName: a required, space-quoted "name=" entry
    ''' followed by a "/?" help entry.
    ''' </summary>
    Public Function InitializeNetshRemoteAccessAAAADeleteAuthServerData() As Form1.MyListviewItemsStruct
        'Initialize main listview
        With InitializeNetshRemoteAccessAAAADeleteAuthServerData
            ' Count = 2 is set before the ReDim and matches its two slots, indices 0 and 1.
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess AAAA Delete AuthServer"

            With .Item(0)
                .NameText = "Name"
                .Switch = "name="
                .Index = 0
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .SyntaxID = 6
            End With

            ' The help entry takes SyntaxID 7, the value given to SharedSecret in the add sets, so
            ' the same id can belong to different entries in different sets.
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With
        End With
    End Function
End Module
