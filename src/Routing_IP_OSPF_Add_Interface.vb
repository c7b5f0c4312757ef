' Builds the OSPF Add Interface parameter page. It has four required text boxes for interface
' name, area ID, address and subnet mask, in that order, then a Help entry. Each of the four
' parameters sets QuoteIfSpace, IsRequired and ConcatenateTextValueToPrevText and has a switch
' ending in '='. The end-of-branch and extract flags match the other parameter pages.
Option Compare Text

Imports Microsoft.Win32
Imports System
Imports System.Reflection

Module Routing_IP_OSPF_Add_Interface
    Public Function InitializeNetshRoutingIPOSPFAddInterfaceData() As Form1.MyListviewItemsStruct
        With InitializeNetshRoutingIPOSPFAddInterfaceData
            .Count = 5
            ' Bounds of 4 give five slots, indexes 0 to 4, matching Count, with Help in the last
            ' slot.
            .Item = New Form1.MyListviewItemStruct(4) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP OSPF Add Interface"

            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                .Switch = "name="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID rises by one per entry, from 7 to 11, so each item in this list carries
                ' a distinct value.
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "AreaID"
                .Switch = "areaid="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "Address"
                .Switch = "addr="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(3)
                .Index = 3
                .NameText = "SubnetMask"
                ' The mask switch here is mask=, whereas the Range and RouteFilter pages give
                ' their mask entries no switch.
                .Switch = "mask="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                ' Help is the only entry marked for double-click execution; the four parameter
                ' entries leave it unset.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 11
            End With
        End With
    End Function
End Module
