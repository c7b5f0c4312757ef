' Builds the end-of-branch list for the show ifstats subcommand: an index input, then a
' refresh-rate input, then a help item with the /? switch. Each item is filled in a local variable
' and stored in the array slot equal to its Index. Apart from ParentName, this list is the same as
' those built for show ifbinding and show neighbor.
Option Compare Text

Module Routing_IP_RIP_Show_IFStats
    Public Function InitializeNetshRoutingIPRIPShowIFStatsData() As Form1.MyListviewItemsStruct
        Dim temp As New Form1.MyListviewItemsStruct

        With temp
            .Count = 3
            ' An upper bound of 2 gives slots 0, 1 and 2, which matches Count = 3.
            .Item = New Form1.MyListviewItemStruct(2) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP RIP Show IFStats"

            Dim temp1 As Form1.MyListviewItemStruct
            temp1 = New Form1.MyListviewItemStruct
            temp1.Index = 0
            temp1.NameText = "Index"
            temp1.Switch = "index="
            temp1.InputControlType = 1
            temp1.QuoteIfSpace = True
            temp1.ConcatenateTextValueToPrevText = True
            temp1.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            temp1.SyntaxID = 7
            .Item(0) = temp1

            Dim temp2 As Form1.MyListviewItemStruct
            temp2 = New Form1.MyListviewItemStruct
            temp2.Index = 1
            temp2.NameText = "RefreshRate"
            temp2.Switch = "rr="
            temp2.InputControlType = 1
            temp2.QuoteIfSpace = True
            temp2.ConcatenateTextValueToPrevText = True
            temp2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' The first parameter uses SyntaxID 7 and this second one uses 8, which is the only
            ' setting that differs between the two parameter items besides their name, switch and
            ' index.
            temp2.SyntaxID = 8
            .Item(1) = temp2

            Dim help As Form1.MyListviewItemStruct
            help = New Form1.MyListviewItemStruct
            ' Help is placed last, at 2, so it follows both parameters.
            help.Index = 2
            help.NameText = "Help"
            help.Switch = "/?"
            help.ExecuteOnDBLClick = True
            help.PermanentBgColor = globalHelpItemBackgroundColor_
            help.IsHelpItem = True
            help.SyntaxID = 9
            .Item(2) = help


        End With

        Return temp
    End Function

End Module
