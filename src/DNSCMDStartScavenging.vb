' Builds the two-entry list for DNSCMD StartScavenging, a branch end holding only the shared entry
' from InitializeDNSCMDServerSharedSwitchData and the /? help entry.
Option Compare Text
Option Explicit On
Option Strict On
Module DNSCMDStartScavenging

#Region "DNSCMD StartScavenging"
    Public Function InitializeDNSCMDStartScavengingData() As Form1.MyListviewItemsStruct
        Dim DNSCMDStartScavengingData As New Form1.MyListviewItemsStruct
        With DNSCMDStartScavengingData
            ' A Count of 2 sizes Item to indices 0 and 1, which leaves no slot for input specific
            ' to this command.
            .Count = 2
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD StartScavenging"

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()


            .Item(1).Index = 1
            .Item(1).NameText = "Help"
            .Item(1).Switch = "/?"
            .Item(1).ExecuteOnDBLClick = True
            .Item(1).PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True
            ' SyntaxID 5 directly follows the shared slot, as Item 1 does in the RecordDelete and
            ' Reset leaf lists.
            .Item(1).SyntaxID = 5
        End With

        Return DNSCMDStartScavengingData
    End Function
#End Region


End Module
