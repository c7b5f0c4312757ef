' Builds the option list for deleting a multicast scope: group address, group mask, an optional
' scope name and a help entry. Group address and group mask are marked required, while scope name
' is not, and all three value options share the group 1 background. Each value option's Switch
' ends in '=', with the value joined onto it and quoted when it contains a space. The list is
' flagged as the end of its branch.
Option Compare Text
Option Strict On
Option Explicit On

Module Routing_IP_Delete_MulticastScope
    Function InitializeNetshRoutingIPDeleteMulticastScopeData() As Form1.MyListviewItemsStruct

        Dim Temp As New Form1.MyListviewItemsStruct
        With Temp

            .Count = 4
            ' Count 4 with ReDim to Count - 1 gives slots 0 to 3.
            ReDim .Item(.Count - 1)

            'Do not extract data of selected item only
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
        End With

        With Temp.Item(0)
            .Index = 0
            .NameText = "GroupAddress"
            .Switch = "grpaddr="
            .ConcatenateTextValueToPrevText = True
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6

        End With

        With Temp.Item(1)

            .Index = 1
            .NameText = "GroupMask"
            .Switch = "grpmask="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7

        End With

        With Temp.Item(2)

            ' Scope name uses the same switch as in the boundary list, and here it is the only
            ' value entry not marked required.
            .Index = 2
            .NameText = "ScopeName"
            .Switch = "scopename="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8

        End With

        With Temp.Item(3)
            ' Help takes no value, runs on double-click, and ends the SyntaxID run 6 to 9.
            .Index = 3
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With

        InitializeNetshRoutingIPDeleteMulticastScopeData = Temp
    End Function

End Module
