' Builds the option list for netsh routing ip delete interface: one required interface name and a
' help entry, marked as the end of its branch.
Option Compare Text
Option Strict On
Option Explicit On

Module Routing_IP_Delete_Interface
    Function InitializeNetshRoutingIPDeleteInterfaceData() As Form1.MyListviewItemsStruct

        Dim Temp As New Form1.MyListviewItemsStruct
        With Temp

            .Count = 2
            ' Count 2 with ReDim to Count - 1 gives slots 0 and 1.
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
            ' The name value is joined onto 'name=' and quoted when it contains a space; SyntaxID
            ' 6 starts the run that help continues at 7.
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6

        End With

        With Temp.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
        End With


        InitializeNetshRoutingIPDeleteInterfaceData = Temp
    End Function

End Module
