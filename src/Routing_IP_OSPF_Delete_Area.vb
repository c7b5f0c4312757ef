' Builds the parameter page for the OSPF Delete Area command. It has the same shape as the Add
' Area page: one required area ID text box with the switch areaid=, then Help.
Option Compare Text

Imports Microsoft.Win32
Imports System
Imports System.Reflection

Module Routing_IP_OSPF_Delete_Area
    Public Function InitializeNetshRoutingIPOSPFDeleteAreaData() As Form1.MyListviewItemsStruct
        With InitializeNetshRoutingIPOSPFDeleteAreaData
            ' A Count of 2 matches the array's bounds of 1, which give slots 0 and 1.
            .Count = 2
            .Item = New Form1.MyListviewItemStruct(1) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP OSPF Delete Area"

            With .Item(0)
                .Index = 0
                .NameText = "AreaID"
                .Switch = "areaid="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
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
                ' Help uses SyntaxID 9 while the one parameter uses 7, so 8 goes unused in this
                ' list.
                .SyntaxID = 9
            End With
        End With
    End Function
End Module
