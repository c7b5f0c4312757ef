' Builds the OSPF Add RouteFilter parameter page: a required filter address with the switch
' filter=, a required filter mask, both as text boxes, then Help.
Option Compare Text

Imports Microsoft.Win32
Imports System
Imports System.Reflection

Module Routing_IP_OSPF_Add_RouteFilter
    Public Function InitializeNetshRoutingIPOSPFAddRouteFilterData() As Form1.MyListviewItemsStruct
        With InitializeNetshRoutingIPOSPFAddRouteFilterData
            .Count = 3
            ' Bounds of 2 give three slots, matching a Count of 3.
            .Item = New Form1.MyListviewItemStruct(2) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP OSPF Add RouteFilter"

            With .Item(0)
                .Index = 0
                .NameText = "FilterIP"
                ' Both text entries set QuoteIfSpace, but only this one has a switch and
                ' ConcatenateTextValueToPrevText.
                .Switch = "filter="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "FilterMask"
                ' Like RangeMask on the Range page, FilterMask sets no Switch, but it keeps
                ' QuoteIfSpace where RangeMask omits it.
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxID runs 7, 8 and 9 across the three entries, with Help last.
                .SyntaxID = 9
            End With
        End With
    End Function
End Module
