' Builds the Record menu level with two entries, Add and Delete, each holding its switch and a
' nested list from InitializeDNSCMDRecordAddData or InitializeDNSCMDRecordDeleteData.
' ExtractDataOfSelectedItemOnly is set here, and IsEndOfBranch is left unset.
Option Compare Text

Module DNSCMDRecord
    Public Function InitializeDNSCMDRecordData() As Form1.MyListviewItemsStruct
        Dim DNSCMDRecordData As Form1.MyListviewItemsStruct

        ' Item(1) gives indices 0 and 1, matching the Count of 2 set next, so the two must change
        ' together.
        ReDim DNSCMDRecordData.Item(1)
        DNSCMDRecordData.Count = 2
        DNSCMDRecordData.ExtractDataOfSelectedItemOnly = True
        DNSCMDRecordData.CurrentlySelectedItem = -1
        DNSCMDRecordData.ParentName = "DNSCMD Record"

        With DNSCMDRecordData.Item(0)
            .NameText = "Add"
            .SyntaxID = 4
            .Switch = "/recordadd"
            .Index = 0
            .SubListviewItems = InitializeDNSCMDRecordAddData()
        End With

        With DNSCMDRecordData.Item(1)
            .NameText = "Delete"
            .Switch = "/recorddelete"
            .SyntaxID = 4
            .Index = 1
            .SubListviewItems = InitializeDNSCMDRecordDeleteData()
        End With

        Return DNSCMDRecordData
    End Function
End Module
