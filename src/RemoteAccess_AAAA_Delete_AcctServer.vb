Option Compare Text
Module RemoteAccess_AAAA_Delete_AcctServer
    ''' <summary>
    ''' Gives the final item set for "Netsh RemoteAccess AAAA Delete AcctServer": a required "name="
    ''' entry and a "/?" help entry, with IsEndOfBranch set and nothing nested below.
    ''' </summary>
    Public Function InitializeNetshRemoteAccessAAAADeleteAcctServerData() As Form1.MyListviewItemsStruct
        'Initialize main listview
        With InitializeNetshRemoteAccessAAAADeleteAcctServerData
            ' ReDim .Item(1) gives the two slots that Count = 2 declares.
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess AAAA Delete AcctServer"

            ' These are the same settings as the Name entry of the add sets, SyntaxID 6 included,
            ' but here the help entry follows directly with SyntaxID 7.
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
