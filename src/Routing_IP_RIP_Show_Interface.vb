' Builds the end-of-branch list for the show interface subcommand: one text input for an interface
' name, followed by a help item with the /? switch. Each item is filled in a local variable and
' then stored in its array slot. Apart from ParentName, this list is the same as the one built for
' show flags.
Option Compare Text

Module Routing_IP_RIP_Show_Interface
    Public Function InitializeNetshRoutingIPRIPShowInterfaceData() As Form1.MyListviewItemsStruct
        Dim temp As New Form1.MyListviewItemsStruct

        With temp
            .Count = 2
            ' An upper bound of 1 gives two slots, which matches Count = 2: the name at 0 and help
            ' at 1.
            .Item = New Form1.MyListviewItemStruct(1) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP RIP Show Interface"

            Dim temp1 As Form1.MyListviewItemStruct
            temp1 = New Form1.MyListviewItemStruct
            temp1.Index = 0
            temp1.NameText = "InterfaceName"
            temp1.Switch = "name="
            temp1.InputControlType = 1
            temp1.QuoteIfSpace = True
            temp1.ConcatenateTextValueToPrevText = True
            temp1.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 7 here and 9 on the help item are the same values the other
            ' single-parameter show lists use.
            temp1.SyntaxID = 7
            .Item(0) = temp1

            Dim help As Form1.MyListviewItemStruct
            help = New Form1.MyListviewItemStruct
            help.Index = 1
            help.NameText = "Help"
            help.Switch = "/?"
            help.ExecuteOnDBLClick = True
            help.PermanentBgColor = globalHelpItemBackgroundColor_
            help.IsHelpItem = True
            help.SyntaxID = 9
            .Item(1) = help


        End With

        Return temp
    End Function

End Module
