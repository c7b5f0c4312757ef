' Builds the parameter list for router discovery set interface. It has the same seven rows,
' switches, colours and SyntaxIDs (7 to 13) as the add interface list: a required name, a
' discovery enable/disable choice, optional minint, maxint, life and level text fields, and a help
' row. The list ends its branch and has ExtractDataOfSelectedItemOnly set to False, and each
' parameter row concatenates its value onto the previous text.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On


Imports CommandXpress.Form1


Module Routing_IP_RouterDiscovery_Set_Interface

    Public Function InitializeNetshRoutingIPRouterDiscoverySetInterfaceData() As MyListviewItemsStruct

        Dim TmpListviewItems As New MyListviewItemsStruct


        With TmpListviewItems
            ' ReDim .Item(6) gives indices 0..6, so Count is 7. Each row's Index must stay equal
            ' to its slot.
            ReDim .Item(6)
            .Count = 7
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP RouterDiscovery Set Interface"
            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' The name is the only row marked required; the other rows can be left empty.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            With .Item(1)
                .Index = 1
                .NameText = "Discovery"
                .Switch = "disc="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                ' This row reuses the shared enableDisableCombo_ choices instead of building its
                ' own combo items.
                .ComboBoxItems = enableDisableCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            With .Item(2)
                .Index = 2
                .NameText = "MinimumInterval"
                .Switch = "minint="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                ' Group 3 colouring groups the four optional rows (minint, maxint, life, level)
                ' apart from the group 1 rows.
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 9
            End With
            With .Item(3)
                .Index = 3
                .NameText = "MaximumInterval"
                .Switch = "maxint="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 10
            End With
            With .Item(4)
                .Index = 4
                .NameText = "Life"
                .Switch = "life="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 11
            End With
            With .Item(5)
                .Index = 5
                .NameText = "Level"
                .Switch = "level="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 12
            End With
            ' The help row uses /? with no input control. It is flagged as a help item and
            ' executes on double-click.
            With .Item(6)
                .Index = 6
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 13
            End With

        End With

        Return TmpListviewItems

    End Function

End Module
