' Builds the OSPF Add ProtoFilter parameter page: one required filter chosen from a combo box,
' then Help. The combo box list is a fixed array of six choices. Each choice pairs a display name
' with the lowercase switch text for that choice. SyntaxID is 7 for the filter and 8 for Help.
Option Compare Text

Imports Microsoft.Win32
Imports System
Imports System.Reflection

Module Routing_IP_OSPF_Add_ProtoFilter
    Public Function InitializeNetshRoutingIPOSPFAddProtoFilterData() As Form1.MyListviewItemsStruct
        With InitializeNetshRoutingIPOSPFAddProtoFilterData
            .Count = 2
            .Item = New Form1.MyListviewItemStruct(1) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP OSPF Add ProtoFilter"

            With .Item(0)
                .Index = 0
                .NameText = "Filter"
                .Switch = "filter="
                ' The filter uses a combo box, unlike the text boxes on the other OSPF Add pages,
                ' so its choices come from the six entries set below.
                .InputControlType = Form1.InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .IsRequired = True
                ' Count is 6 and bounds of 5 give six slots, indexes 0 to 5, so adding a choice
                ' means raising both.
                .ComboBoxItems.Count = 6
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(5) {}
                .ComboBoxItems.Item(0).NameText = "AutoStatic"
                .ComboBoxItems.Item(0).Switch = "autostatic"

                .ComboBoxItems.Item(1).NameText = "Local"
                .ComboBoxItems.Item(1).Switch = "local"

                .ComboBoxItems.Item(2).NameText = "RIP"
                .ComboBoxItems.Item(2).Switch = "rip"

                .ComboBoxItems.Item(3).NameText = "SNMP"
                .ComboBoxItems.Item(3).Switch = "snmp"

                .ComboBoxItems.Item(4).NameText = "NonDOD"
                .ComboBoxItems.Item(4).Switch = "nondod"

                .ComboBoxItems.Item(5).NameText = "Static"
                .ComboBoxItems.Item(5).Switch = "static"

                ' As with the text parameters, the filter= switch is paired with
                ' ConcatenateTextValueToPrevText.
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
        End With
    End Function
End Module
