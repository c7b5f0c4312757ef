' Builds the three-entry list for DNSCMD ResetListenAddresses and marks it as a branch end. It
' holds the shared entry from InitializeDNSCMDServerSharedSwitchData at slot 0, one text box for
' the listen addresses and the /? help entry. DNSCMDReset attaches this list under its
' ListenAddresses item.
Option Compare Text
Option Explicit On
Option Strict On
Module DNSCMDResetListenAddresses

#Region "DNSCMD ResetListenAddresses"
    Public Function InitializeDNSCMDResetListenAddressesData() As Form1.MyListviewItemsStruct
        Dim DNSCMDResetListenAddressesData As New Form1.MyListviewItemsStruct
        With DNSCMDResetListenAddressesData
            .Count = 3
            ' A Count of 3 gives indices 0 to 2, and the Index values of Items 1 and 2 match their
            ' slots.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD ResetListenAddresses"

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()


            .Item(1).Index = 1
            ' The address box has no Switch and no choice list, and it is not marked required.
            .Item(1).NameText = "ListenAddress(es)"
            .Item(1).InputControlType = InputControlTypeEnum.TextBox
            .Item(1).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 5

            .Item(2).Index = 2
            .Item(2).NameText = "Help"
            .Item(2).Switch = "/?"
            .Item(2).ExecuteOnDBLClick = True
            .Item(2).PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .Item(2).IsHelpItem = True
            .Item(2).SyntaxID = 6
        End With

        Return DNSCMDResetListenAddressesData
    End Function
#End Region

End Module
