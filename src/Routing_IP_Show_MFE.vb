' Describes the seven entries of the MFE list: four required address and mask fields, a Type
' choice with three fixed options, an optional RefreshRate field and a final help entry. The list
' is marked as the end of its branch and builds no child lists. Its initializer is called while
' the routing IP show list is being built. SyntaxID runs from 6 through 12 in slot order.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_Show_MFE
    Public Function InitializeNetshRoutingIPShowMFEData() As Form1.MyListviewItemsStruct
        'Adds items to listview


        Dim NetshRoutingIPShowMFEData As New Form1.MyListviewItemsStruct
        With NetshRoutingIPShowMFEData
            .Count = 7
            ' Count 7 and ReDim .Item(6) describe the same seven slots, 0 to 6, so the two must
            ' stay in step.
            ReDim .Item(6)
            ' False, unlike the parent routing IP show list, which sets it True.
            .ExtractDataOfSelectedItemOnly = False 'Structure dependent setting
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            With .Item(0)
                .Index = 0
                .NameText = "GroupAddress"
                .Switch = "grpaddr="
                ' Every field whose Switch ends in '=' also sets ConcatenateTextValueToPrevText
                ' and QuoteIfSpace; only the help entry sets neither.
                .ConcatenateTextValueToPrevText = True
                .InputControlType = 1
                .QuoteIfSpace = True
                ' IsRequired is set on the four address and mask fields only; Type and RefreshRate
                ' leave it at its default.
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            With .Item(1)
                .Index = 1
                .NameText = "GroupMask"
                .Switch = "grpmask="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            With .Item(2)
                .Index = 2
                .NameText = "SourceAddress"
                .Switch = "srcaddr="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            With .Item(3)
                .Index = 3
                .NameText = "SourceMask"
                .Switch = "srcmask="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With
            With .Item(4)
                .Index = 4
                .NameText = "Type"
                .Switch = "type="
                .InputControlType = 4
                ' Type is the only entry with InputControlType 4 and the only one that fills
                ' ComboBoxItems. The inner With makes the leading dots refer to that list, whose
                ' Count of 3 matches ReDim .Item(2).
                With .ComboBoxItems
                    .Count = 3
                    ReDim .Item(2)
                    .Item(0).NameText = "Active"
                    ' Each option pairs a capitalised display name with the lowercase keyword
                    ' stored in Switch, for example Negative and negative.
                    .Item(0).Switch = "active"
                    .Item(1).NameText = "Negative"
                    .Item(1).Switch = "negative"
                    .Item(2).NameText = "Both"
                    .Item(2).Switch = "both"
                End With
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With
            With .Item(5)
                .Index = 5
                .NameText = "RefreshRate"
                .Switch = "rr="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With
            With .Item(6)
                .Index = 6
                .NameText = "Help"
                ' The help entry stores /? as its whole Switch and sets ExecuteOnDBLClick and
                ' IsHelpItem. It takes the help background colour instead of the group colour and
                ' sits in the last slot.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 12
            End With
        End With
        Return NetshRoutingIPShowMFEData
    End Function
End Module
