' Builds the top-level definition for the IPSecurity static add command, with five entries whose
' SubListviewItems each hold a nested definition from another Initialize function. Those nested
' builders all run here, so one call to this function constructs the whole add branch at once.
' Option Compare Text makes string comparisons in this module case-insensitive.
Option Compare Text

Module IPSecurity_Static_Add
    Public Function InitializeNetshIPSecurityStaticAddData() As Form1.MyListviewItemsStruct
        Dim _Def As New Form1.MyListviewItemsStruct

        ' The upper bound of 4 gives five slots. Count is assigned on its own below rather than
        ' derived from the array, so the two must be changed together.
        ReDim _Def.Item(4) 'filter, filteraction, filterlist, policy, rule

        _Def.Count = 5
        ' This is True here, while every leaf builder in this document sets it False and marks
        ' IsEndOfBranch True, a flag this parent leaves unset.
        _Def.ExtractDataOfSelectedItemOnly = True
        _Def.CurrentlySelectedItem = -1 'When data is extracted from this listview, the selected item will be reset to this value
        _Def.ParentName = "Netsh IPSecurity Static Add"

        With _Def.Item(0)
            .NameText = "Filter"
            .Switch = "filter"
            .SyntaxID = 6
            .Index = 0
            .SubListviewItems = InitializeNetshIPSecurityStaticAddFilterData()
        End With

        With _Def.Item(1)
            .NameText = "FilterAciton"
            .Switch = "filteraction"
            .SyntaxID = 6
            .Index = 1
            .SubListviewItems = InitializeNetshIPSecurityStaticAddFilterActionData()
        End With

        With _Def.Item(2)
            .NameText = "FilterList"
            .Switch = "filterlist"
            .SyntaxID = 6
            .Index = 2
            .SubListviewItems = InitializeNetshIPSecurityStaticAddFilterListData()
        End With

        With _Def.Item(3)
            .NameText = "Policy"
            .Switch = "policy"
            .SyntaxID = 6
            .Index = 3
            .SubListviewItems = InitializeNetshIPSecurityStaticAddPolicyData()
        End With

        With _Def.Item(4)
            .NameText = "Rule"
            .Switch = "rule"
            .SyntaxID = 6
            .Index = 4
            .SubListviewItems = InitializeNetshIPSecurityStaticAddRuleData()
        End With

        Return _Def
    End Function
End Module
