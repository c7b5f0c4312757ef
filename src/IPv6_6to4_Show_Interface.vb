' Fills the option list under the Interface entry of the Netsh IPv6 6to4 Show node with a Name
' text-box option and a Help option. Its path is the Show list's path plus Item(0), so it relies
' on InitializeNetshInterfaceIPv66to4ShowData having already sized that list.
Option Compare Text
Option Explicit On
Option Strict On

Module IPv6_6to4_Show_Interface
    Public Function InitializeNetshInterfaceIPv66to4ShowInterfaceData() As Form1.MyListviewItemsStruct
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems
            .Count = 2           'How many child OPTIONS for interface does the Netsh command accept?
            ' Count is set first so the upper bound follows it: Count 2 gives indices 0 and 1.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface IPv6 6to4 Show Interface"
            '----------------------------------------------------------------
            With .Item(0)
                .Index = 0
                .NameText = "Name"
                .Switch = "name="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            '----------------------------------------------------------------
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                ' The Help entry uses the /? switch and is flagged IsHelpItem rather than taking
                ' typed input.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With

    End Function

End Module
