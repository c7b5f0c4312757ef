Option Compare Text
Module NetshRemoteComputer
    ''' <summary>
    ''' Supplies the final item set for "Netsh Set Machine": a free-text entry for a computer name
    ''' or IP address, followed by a "/?" help entry. Unlike the DLL entries, the address entry has
    ''' no browse dialog, no Switch and no IsRequired flag, but it sets Flag3.
    ''' </summary>
    Public Function InitializeNetshRemoteComputerData() As Form1.MyListviewItemsStruct
        'Initialize main listview
        With InitializeNetshRemoteComputerData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Set Machine"

            With .Item(0)
                .Index = 0
                .NameText = "ComputerName/IPAddress"
                .InputControlType = 1
                .QuoteIfSpace = True
                ' Among these item sets, Flag3 is set only on this entry.
                .Flag3 = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 0
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 5
            End With
        End With
    End Function
End Module
