' Builds the two-row parameter list for router discovery delete interface: a required name= text
' box and a /? help row. The list is marked as the end of its branch and does not limit data
' extraction to the selected row.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On


Imports CommandXpress.Form1


Module Routing_IP_RouterDiscovery_Delete_Interface

    Public Function InitializeNetshRoutingIPRouterDiscoveryDeleteInterfaceData() As MyListviewItemsStruct

        Dim TmpListviewItems As New MyListviewItemsStruct


        With TmpListviewItems
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP RouterDiscovery Delete Interface"
            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                ' QuoteIfSpace is set on the name, so an interface name containing a space, such
                ' as Local Area Connection, is flagged for quoting.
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

        Return TmpListviewItems

    End Function

End Module
