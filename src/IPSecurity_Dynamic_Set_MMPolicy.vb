' Fills one leaf node of the shared NetCommandsVirtualListviewTree_ with the six parameters of the
' netsh ipsecurity dynamic set mmpolicy command, so the code that walks that tree can list them.
' The node is first sized and flagged, and then each slot is filled through the same nested path,
' so the sizing step must run before any item is written.
Option Compare Text
Option Explicit On
Option Strict On

Module IPSecurity_Dynamic_Set_MMPolicy 'to view netsh ipsecurity dynamic set mmpolicy help, click: start--> run-->cmd/c netsh ipsecurity dynamic  set mmpolicy ? 		> c:\Int3.txt

    ''' <summary>
    ''' Each call rebuilds the node from scratch, because the ReDim below has no Preserve and
    ''' discards any items already stored there.
    ''' </summary>
    Public Function InitializeNetshIPSecurityDynamicSetMMPolicyData() As Form1.MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems
            ' Count must be set before the ReDim, which takes its upper bound from it: 6 - 1 = 5
            ' gives slots 0 through 5, one for each item filled below.
            .Count = 6
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the 0..5 slot range, so at first the node points at no item.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Dynamic Set MMPolicy"
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems
            ' Index repeats each item's array position, and SyntaxID rises by one per item from 7
            ' to 12; the parameters share one group color while Help uses its own.
            With .Item(0)
                .Index = 0
                .NameText = "Name"
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Name is the only parameter in this node marked as required.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "QuickModesPerMainMode"
                .Switch = "qmpermm="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "MMLifeTime"
                .Switch = "mmlifetime="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(3)
                .Index = 3
                .NameText = "SoftSAExpirationTime"
                .Switch = "softsaexpirationtime="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(4)
                .Index = 4
                .NameText = "MMSecMethods"
                .Switch = "mmsecmethods="
                .QuoteIfSpace = True
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            ' Help sets no InputControlType, and its Switch "/?" carries no "=", so it takes no
            ' typed value and is run on double-click instead.
            With .Item(5)
                .Index = 5
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 12
            End With
        End With

    End Function
End Module
