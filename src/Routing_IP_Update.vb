' Describes the two-entry routing IP update list: a required InterfaceName field with the keyword
' name= and a help entry. The list is marked as the end of its branch.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_Update
    Public Function InitializeNetshRoutingIPUpdateData() As Form1.MyListviewItemsStruct
        Dim NetshRoutingIPUpdateData As New Form1.MyListviewItemsStruct
        With NetshRoutingIPUpdateData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False 'Structure dependent setting
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                .Switch = "name="
                .InputControlType = 1
                .QuoteIfSpace = True
                ' This IsRequired flag is the only difference from the persistent routes list's
                ' field; the keyword, SyntaxID 7 and colours are the same.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
        End With
        Return NetshRoutingIPUpdateData
    End Function
End Module
