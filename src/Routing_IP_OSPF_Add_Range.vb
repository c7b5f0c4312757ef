' Builds the OSPF Add Range parameter page: a required area ID, a required range address and a
' required range mask, each a text box, then Help. Only the first two have switches and
' concatenate onto the text before them; the mask entry has neither.
Option Compare Text

Imports Microsoft.Win32
Imports System
Imports System.Reflection

Module Routing_IP_OSPF_Add_Range
    Public Function InitializeNetshRoutingIPOSPFAddRangeData() As Form1.MyListviewItemsStruct
        With InitializeNetshRoutingIPOSPFAddRangeData
            .Count = 4
            .Item = New Form1.MyListviewItemStruct(3) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP OSPF Add Range"

            With .Item(0)
                .Index = 0
                .NameText = "AreaID"
                .Switch = "areaid="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                ' Only the area ID sets QuoteIfSpace; the range address and mask leave it unset.
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "RangeIPAddress"
                .Switch = "range="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "RangeMask"
                ' RangeMask sets no Switch and no ConcatenateTextValueToPrevText, unlike the other
                ' two parameters on this page.
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' Help takes SyntaxID 10, after 7, 8 and 9 on the three parameters.
                .SyntaxID = 10
            End With
        End With
    End Function
End Module
