' Builds the OSPF Add VirtInterface parameter page: required text boxes for the transit area ID
' and the virtual neighbor ID, then Help, with SyntaxID 7, 8 and 9.
Option Compare Text

Imports Microsoft.Win32
Imports System
Imports System.Reflection

Module Routing_IP_OSPF_Add_VirtInterface
    Public Function InitializeNetshRoutingIPOSPFAddVirtInterfaceData() As Form1.MyListviewItemsStruct
        With InitializeNetshRoutingIPOSPFAddVirtInterfaceData
            .Count = 3
            .Item = New Form1.MyListviewItemStruct(2) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            ' ParentName ends in virtif, the same text as the switch the OSPF Add menu assigns to
            ' this entry.
            .ParentName = "Netsh routing IP OSPF Add virtif"

            With .Item(0)
                .Index = 0
                .NameText = "TransitAreaID"
                ' The transareaid= and virtnbrid= entries follow the same pattern as the other
                ' parameter pages: QuoteIfSpace, IsRequired and concatenation onto the text before
                ' them.
                .Switch = "transareaid="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "VirtualNeighborID"
                .Switch = "virtnbrid="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                ' Help takes the last slot, so a Count of 3 covers both IDs plus Help.
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
        End With
    End Function
End Module
