' Builds the three-entry list for DNSCMD /WriteBackFiles, a branch end made of the shared entry
' from InitializeDNSCMDServerSharedSwitchData, a zone name box and the /? help entry.
Option Compare Text
Option Explicit On
Option Strict On
Module DNSCMDWriteBackFiles

#Region "DNSCMD /WriteBackFiles"
    Public Function InitializeDNSCMDWriteBackFilesData() As Form1.MyListviewItemsStruct
        Dim DNSCMDWriteBackFilesData As New Form1.MyListviewItemsStruct
        With DNSCMDWriteBackFilesData
            .Count = 3
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /WriteBackFiles"

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()

            .Item(1).Index = 1
            .Item(1).NameText = "ZoneName"
            .Item(1).InputControlType = InputControlTypeEnum.TextBox
            ' The zone name box has QuoteIfSpace set, but unlike Zone in the RecordDelete list it
            ' is not marked required.
            .Item(1).QuoteIfSpace = True
            .Item(1).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' SyntaxID starts at 4 here, one lower than Item 1 in the other leaf lists, and the
            ' help entry follows at 5.
            .Item(1).SyntaxID = 4

            .Item(2).Index = 2
            .Item(2).NameText = "Help"
            .Item(2).Switch = "/?"
            .Item(2).ExecuteOnDBLClick = True
            .Item(2).PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .Item(2).IsHelpItem = True
            .Item(2).SyntaxID = 5
        End With

        Return DNSCMDWriteBackFilesData
    End Function
#End Region

End Module
