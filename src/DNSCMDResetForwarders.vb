' Builds the five-entry list for DNSCMD ResetForwarders and returns it as a branch end. Slot 0
' holds the shared entry from InitializeDNSCMDServerSharedSwitchData, followed by a forwarder
' address text box, a Slave choice, a /timeout text box and the /? help entry. DNSCMDReset places
' this list under its Forwarders item.
Option Compare Text
Option Explicit On
Option Strict On
Module DNSCMDResetForwarders

#Region "DNSCMD ResetForwarders"
    Public Function InitializeDNSCMDResetForwardersData() As Form1.MyListviewItemsStruct
        Dim DNSCMDResetForwardersData As New Form1.MyListviewItemsStruct
        With DNSCMDResetForwardersData
            .Count = 5
            ' A Count of 5 sizes Item to indices 0 to 4.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD ResetForwarders"

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()


            .Item(1).Index = 1
            .Item(1).NameText = "IPAddress(es)"
            .Item(1).InputControlType = InputControlTypeEnum.TextBox
            .Item(1).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 5

            .Item(2).Index = 2
            .Item(2).NameText = "Slave"
            ' This is a plain ComboBox, not the EditableComboBox used for Zone in the RecordDelete
            ' list.
            .Item(2).InputControlType = InputControlTypeEnum.ComboBox
            .Item(2).ComboBoxItems.Count = 2
            ' The literal upper bound 1 must stay in step with ComboBoxItems.Count = 2 on the line
            ' above.
            ReDim .Item(2).ComboBoxItems.Item(1)
            .Item(2).ComboBoxItems.Item(0).NameText = "Yes"
            .Item(2).ComboBoxItems.Item(0).Switch = "/slave"
            ' The default choice still carries its own switch, /noslave, so both choices pair with
            ' an explicit switch.
            .Item(2).ComboBoxItems.Item(1).NameText = "No (Default)"
            .Item(2).ComboBoxItems.Item(1).Switch = "/noslave"
            ' Among the items in these files, only this one sets ForceTextValueAsSwitch, and it is
            ' the item whose choices both carry switches.
            .Item(2).ForceTextValueAsSwitch = True
            .Item(2).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(2).SyntaxID = 6

            .Item(3).Index = 3
            .Item(3).NameText = "Timeout"
            ' Unlike the address box, Timeout has its own Switch, /timeout, alongside its text
            ' box.
            .Item(3).Switch = "/timeout"
            .Item(3).InputControlType = InputControlTypeEnum.TextBox
            .Item(3).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(3).SyntaxID = 7

            .Item(4).Index = 4
            .Item(4).NameText = "Help"
            .Item(4).Switch = "/?"
            .Item(4).ExecuteOnDBLClick = True
            .Item(4).PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .Item(4).IsHelpItem = True
            .Item(4).SyntaxID = 8
        End With

        Return DNSCMDResetForwardersData
    End Function
#End Region

End Module
