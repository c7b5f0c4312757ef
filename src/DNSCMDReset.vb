' Builds the two-entry DNSCMD Reset menu, Forwarders and ListenAddresses. Each entry points to the
' leaf list built by its own module's initializer, so both sub-lists are constructed whenever this
' function runs.
Option Compare Text
Option Explicit On
Option Strict On
Module DNSCMDReset

#Region "DNSCMD Reset"
    Public Function InitializeDNSCMDResetData() As Form1.MyListviewItemsStruct
        Dim DNSCMDResetData As New Form1.MyListviewItemsStruct
        With DNSCMDResetData
            ' The array is sized with a literal upper bound before Count is set, so ReDim .Item(1)
            ' and Count = 2 must be changed together.
            ReDim .Item(1)
            .Count = 2
            ' This is True, as in the Zone menu, whereas the leaf lists beneath set it to False.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD Reset"

            .Item(0).NameText = "Forwarders"
            .Item(0).SyntaxID = 4
            .Item(0).Switch = "/resetforwarders"
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).SubListviewItems = DNSCMDResetForwarders.InitializeDNSCMDResetForwardersData()

            .Item(1).NameText = "ListenAddresses"
            .Item(1).Switch = "/resetlistenaddresses"
            .Item(1).SyntaxID = 4
            .Item(1).Index = 1
            .Item(1).ExecuteOnDBLClick = True
            .Item(1).SubListviewItems = DNSCMDResetListenAddresses.InitializeDNSCMDResetListenAddressesData()
        End With

        Return DNSCMDResetData
    End Function
#End Region

End Module
