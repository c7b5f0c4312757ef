' Builds the parameter page that ends the Show Interface branch: a required interface-name text
' box, then a Help entry. It sets ExtractDataOfSelectedItemOnly False and IsEndOfBranch True,
' whereas the menu levels above set the first True and leave IsEndOfBranch unset.
Option Compare Text

Imports Microsoft.Win32
Imports System
Imports System.Reflection

Module Routing_IP_NAT_Show_Interface
    Public Function InitializeNetshRoutingIPNATShowInterfaceData() As Form1.MyListviewItemsStruct
        With InitializeNetshRoutingIPNATShowInterfaceData
            .Count = 2
            .Item = New Form1.MyListviewItemStruct(1) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP NAT Show Interface"

            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                ' In these lists, each switch ending in '=' is paired with
                ' ConcatenateTextValueToPrevText, as it is here for the interface name.
                .Switch = "name="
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
                .SyntaxID = 9
            End With
        End With
    End Function
End Module
