' Builds the two-row parameter list for router discovery show interface: an optional name= text
' box and a /? help row. The list is marked as the end of its branch.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On


Imports CommandXpress.Form1


Module Routing_IP_RouterDiscovery_Show_Interface

    Public Function InitializeNetshRoutingIPRouterDiscoveryShowInterfaceData() As MyListviewItemsStruct

        Dim TmpListviewItems As New MyListviewItemsStruct


        With TmpListviewItems
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP RouterDiscovery Show Interface"
            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' The name row is not marked required here, unlike the add, delete and set
                ' interface lists. This matches the show entry above being executable without
                ' parameters.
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
