' Builds the fixed option list for the OSPF "set area" command: a required area ID text field,
' three enable/disable combo options, a stub metric text field and a help entry. Each option is
' filled in a local variable and then stored into its slot, so the Index set inside must match the
' slot it is copied to. The list is marked IsEndOfBranch, and ExtractDataOfSelectedItemOnly is
' False, unlike the parent set list.
Imports System.Windows.Forms
Imports System.Drawing
Friend Module Routing_IP_OSPF_Set_Area

#Region "Netsh ROUTING IP OSPF Set Area"

    Public Function InitializeNetshRoutingIPOSPFSetAreaData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        With MyListviewItems
            .Count = 6
            ' Upper bound 5 yields six slots, 0 to 5, agreeing with the Count = 6 set just above.
            ReDim .Item(5)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IP OSPF Set Area"
        End With


        ' Only this entry sets IsRequired, so every other option in this list may be left empty.
        Dim areaIDItem As New Form1.MyListviewItemStruct
        With areaIDItem
            .Index = 0
            .NameText = "AreaID"
            ' Every switch on an input entry here ends in "=" and has
            ' ConcatenateTextValueToPrevText set.
            .Switch = "areaid="
            .InputControlType = Form1.controlTypes.Text
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        MyListviewItems.Item(0) = areaIDItem

        Dim importExternalRoutesItem As New Form1.MyListviewItemStruct
        With importExternalRoutesItem
            .Index = 1
            .NameText = "ImportExternalRoutes"
            .Switch = "externalroutingcapability="
            .InputControlType = Form1.controlTypes.ComboBox
            .QuoteIfSpace = True
            ' The three combo options share the enableDisableCombo_ list from structures, rather
            ' than defining their own choices inline as the global list does.
            .ComboBoxItems = structures.enableDisableCombo_
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With
        MyListviewItems.Item(1) = importExternalRoutesItem

        Dim StubItem As New Form1.MyListviewItemStruct
        With StubItem
            .Index = 2
            .NameText = "Stub"
            .Switch = "stubcapability="
            .InputControlType = Form1.controlTypes.ComboBox
            .QuoteIfSpace = True
            .ComboBoxItems = structures.enableDisableCombo_
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With
        MyListviewItems.Item(2) = StubItem

        Dim hostStubMetricItem As New Form1.MyListviewItemStruct
        With hostStubMetricItem
            .Index = 3
            .NameText = "StubMetric"
            .Switch = "stubmetric="
            .InputControlType = Form1.controlTypes.Text
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' The stub metric is a free text field, so nothing here limits its value to a number
            ' or a range.
            .SyntaxID = 15
        End With
        MyListviewItems.Item(3) = hostStubMetricItem

        Dim defaultRuteOriginate As New Form1.MyListviewItemStruct
        With defaultRuteOriginate
            .Index = 4
            .NameText = "DefaultRouteOriginateAlways"
            .Switch = "defaultroute="
            .InputControlType = Form1.controlTypes.ComboBox
            .QuoteIfSpace = True
            .ComboBoxItems = structures.enableDisableCombo_
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' Stub and DefaultRouteOriginateAlways both carry SyntaxID 10, while
            ' ImportExternalRoutes, which uses the same combo list, carries 9.
            .SyntaxID = 10
        End With
        MyListviewItems.Item(4) = defaultRuteOriginate

        ' The help entry has no input control or combo list. It is flagged IsHelpItem, runs on
        ' double-click and uses the separate help background colour.
        Dim helpItem As New Form1.MyListviewItemStruct
        With helpItem
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 11
        End With
        MyListviewItems.Item(5) = helpItem

        Return MyListviewItems
    End Function

#End Region

End Module
