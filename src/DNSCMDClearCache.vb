''' <summary>
''' Builds the two-entry ClearCache parameter list, with the shared server-name entry in slot 0 and
''' a help entry in slot 1, and marks it as the end of its branch.
''' </summary>
Module DNSCMDClearCache
    Function InitializeDNSCMDClearCacheData() As Form1.MyListviewItemsStruct
        With InitializeDNSCMDClearCacheData
            .Count = 2
            ReDim .Item(0 To .Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD ClearCache"

            .Item(0) = _DNSCMD_Server_shared_switch.InitializeDNSCMDServerSharedSwitchData

            Dim Help As New Form1.MyListviewItemStruct

            With Help
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' Help takes SyntaxID 4 here, whereas the help entry in the AgeAllRecords list
                ' uses 8.
                .SyntaxID = 4
            End With

            .Item(1) = Help
        End With
    End Function
End Module
