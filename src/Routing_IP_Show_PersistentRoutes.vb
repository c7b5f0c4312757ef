' Describes the two-entry persistent routes list: an InterfaceName field with the keyword name=
' and a help entry. The list is marked as the end of its branch, and its only field is not marked
' IsRequired.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_Show_PersistentRoutes
    Public Function InitializeNetshRoutingIPShowPersistentRoutesData() As Form1.MyListviewItemsStruct
        Dim NetshRoutingIPShowPersistentRoutesData As New Form1.MyListviewItemsStruct
        With NetshRoutingIPShowPersistentRoutesData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False 'Structure dependent setting
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                .Switch = "name="
                ' IsRequired is left at its default here, while the routing IP update list sets it
                ' on the same name= field.
                .InputControlType = 1
                .QuoteIfSpace = True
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
        Return NetshRoutingIPShowPersistentRoutesData
    End Function
End Module
