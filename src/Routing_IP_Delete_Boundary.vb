' Builds the option list for netsh routing ip delete boundary: an interface name, group address,
' group mask, scope name and a help entry. Only the interface name is marked required, and it
' alone uses the group 3 background, while the group and scope options share group 1. Every value
' option has a Switch ending in '=', with the value joined onto it and quoted when it holds a
' space. The list is flagged as the end of its branch.
Option Compare Text
Option Strict On
Option Explicit On

Module Routing_IP_Delete_Boundary
    Function InitializeNetshRoutingIPDeleteBoundaryData() As Form1.MyListviewItemsStruct

        Dim Temp As New Form1.MyListviewItemsStruct
        With Temp

            .Count = 5
            ' Count 5 with ReDim to Count - 1 gives slots 0 to 4, matching the Index values set
            ' below.
            ReDim .Item(.Count - 1)

            'Do not extract data of selected item only
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
        End With

        With Temp.Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            .ConcatenateTextValueToPrevText = True
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 6

        End With

        With Temp.Item(1)

            .Index = 1
            .NameText = "GroupAddress"
            .Switch = "grpaddr="
            .ConcatenateTextValueToPrevText = True
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7

        End With

        With Temp.Item(2)

            .Index = 2
            .NameText = "GroupMask"
            .Switch = "grpmask="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8

        End With

        With Temp.Item(3)
            .Index = 3
            .NameText = "ScopeName"
            .Switch = "scopename="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9


        End With

        With Temp.Item(4)
            .Index = 4
            .NameText = "Help"
            ' Help takes no value, runs on double-click, and closes the SyntaxID run 6 to 10.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 10
        End With

        InitializeNetshRoutingIPDeleteBoundaryData = Temp
    End Function

End Module
