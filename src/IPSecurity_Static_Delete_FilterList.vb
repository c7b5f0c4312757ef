' Builds the parameter list for the IPSecurity static delete filterlist command with three items:
' Name, All and Help. Name and All both carry ExclusiveToAll, and only Name carries IsRequired.
' Option Compare Text makes string comparisons in this module case-insensitive.
Option Compare Text

Module IPSecurity_Static_Delete_FilterList
    Public Function InitializeNetshIPSecurityStaticDeleteFilterListData() As Form1.MyListviewItemsStruct
        Dim _Def As New Form1.MyListviewItemsStruct
        _Def.Count = 3
        ' With Count = 3 the upper bound is 2, covering the three With blocks below.
        ReDim _Def.Item(_Def.Count - 1)

        _Def.ExtractDataOfSelectedItemOnly = False
        _Def.IsEndOfBranch = True
        _Def.CurrentlySelectedItem = -1 'When data is extracted from this listview, the selected item will be reset to this value
        _Def.ParentName = "Netsh IPSecurity Static Delete FilterList"

        With _Def.Item(0)
            .Index = 0
            .NameText = "Name"
            .Switch = "name="

            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ExclusiveToAll = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 7
        End With

        With _Def.Item(1)
            .Index = 1
            .NameText = "All"
            ' Unlike Name, All uses a bare "all" switch with no "=", InputControlType 2, and no
            ' IsRequired flag.
            .Switch = "all"

            .InputControlType = 2
            .QuoteIfSpace = True
            .ExclusiveToAll = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 8
        End With

        With _Def.Item(2)
            .Index = 2
            ' The help item has no ExclusiveToAll flag, so it stays outside the Name/All pairing.
            .NameText = "Help"
            .Switch = "/?"

            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True

            .SyntaxID = 9
        End With

        Return _Def
    End Function
End Module
