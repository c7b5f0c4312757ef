' Builds the top-level menu table for the Netsh IPSecurity Static Delete command, with six
' entries, one for each kind of object that can be deleted, and the switch word each entry
' contributes. Five entries get their own parameter tables from the matching initializer
' functions, so calling this one builds the whole Delete branch. All has no sub-table and is
' marked as a leaf that runs on double-click. Every entry here shares SyntaxID 6.
Option Compare Text
Imports Microsoft.Win32
Imports System.Math

Module IPSecurity_Static_Delete
    Public Function InitializeNetshIPSecurityStaticDeleteData() As Form1.MyListviewItemsStruct
        With InitializeNetshIPSecurityStaticDeleteData
            ' Upper bound 5 means six slots, and this must stay equal to the Count set on the next
            ' line.
            .Item = New Form1.MyListviewItemStruct(5) {}
            .Count = 6
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Static Delete"

            .Item(0).NameText = "All"
            .Item(0).Switch = "all"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).IsLeaf = True
            .Item(1).NameText = "Filter"
            .Item(1).Switch = "filter"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeNetshIPSecurityStaticDeleteFilterData()
            .Item(2).NameText = "FilterAction"
            .Item(2).Switch = "filteraction"
            .Item(2).SyntaxID = 6
            .Item(2).Index = 2
            .Item(2).SubListviewItems = InitializeNetshIPSecurityStaticDeleteFilterActionData()
            .Item(3).NameText = "FilterList"
            .Item(3).Switch = "filterlist"
            .Item(3).SyntaxID = 6
            .Item(3).Index = 3
            .Item(3).SubListviewItems = InitializeNetshIPSecurityStaticDeleteFilterListData()
            .Item(4).NameText = "Policy"
            .Item(4).Switch = "policy"
            .Item(4).SyntaxID = 6
            .Item(4).Index = 4
            .Item(4).SubListviewItems = InitializeNetshIPSecurityStaticDeletePolicyData()
            .Item(5).NameText = "Rule"
            .Item(5).Switch = "rule"
            .Item(5).SyntaxID = 6
            .Item(5).Index = 5
            .Item(5).SubListviewItems = InitializeNetshIPSecurityStaticDeleteRuleData()
        End With
    End Function
End Module
