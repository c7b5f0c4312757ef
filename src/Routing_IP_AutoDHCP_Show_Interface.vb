' Builds the option list for netsh routing autodhcp show interface, holding a required interface
' name and a help entry, and marks it as the end of its branch.
Option Compare Text
Option Strict On
Option Explicit On

Module Routing_IP_AutoDHCP_Show_Interface
    Function InitializeNetshRoutingIPAutoDHCPShowInterfaceData() As Form1.MyListviewItemsStruct
        Dim Temp As New Form1.MyListviewItemsStruct
        With Temp

            .Count = 2
            ' Count 2 with ReDim to Count - 1 gives slots 0 and 1; the Index on each item repeats
            ' its slot number.
            ReDim .Item(.Count - 1)

            'Do not extract data of selected item only
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing AutoDHCP Show Interface"
        End With

        'Command Switches
        With Temp.Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            ' Same name= switch and SyntaxID 7 as the set interface list; the value is joined onto
            ' the switch and quoted when it contains a space.
            .Switch = "name="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7

        End With

        With Temp.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With

        InitializeNetshRoutingIPAutoDHCPShowInterfaceData = Temp
    End Function

End Module
