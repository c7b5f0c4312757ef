' Builds the top menu level for the netsh IPSecurity static set context. It has six entries, each
' with a display name, a switch word and a sub-list returned by another initializer, so one call
' builds the whole subtree at once. It sets ExtractDataOfSelectedItemOnly to True and leaves
' IsEndOfBranch at its default False, the reverse of the Policy, Rule and Store lists it points
' to.
Option Compare Text
Option Explicit On 
Option Strict On

Module IPSecurity_Static_Set

Public Function InitializeNetshIPSecurityStaticSetData() As Form1.MyListviewItemsStruct

    Dim x As Form1.MyListviewItemsStruct
    ' ReDim with upper bound 5 makes slots 0 to 5, hence Count 6; adding an entry means raising
    ' both and giving it an Index equal to its slot.
    ReDim x.Item(5)
    x.Count = 6
    x.ExtractDataOfSelectedItemOnly = True
    x.CurrentlySelectedItem = -1
    x.ParentName = "Netsh IPSecurity Static Set"

    x.Item(0).NameText = "DefaultRule"
    x.Item(0).Switch = "defaultrule"
    x.Item(0).SyntaxID = 6
    x.Item(0).Index = 0
    x.Item(0).SubListviewItems = InitializeNetshIPSecurityStaticSetDefaultRuleData()


    x.Item(1).NameText = "FilterAction"
    x.Item(1).Switch = "filteraction"
    x.Item(1).SyntaxID = 6
    x.Item(1).Index = 1
    x.Item(1).SubListviewItems = InitializeNetshIPSecurityStaticSetFilterActionData()

    x.Item(2).NameText = "FilterList"
    x.Item(2).Switch = "filterlist"
    x.Item(2).SyntaxID = 6
    x.Item(2).Index = 2
    x.Item(2).SubListviewItems = InitializeNetshIPSecurityStaticSetFilterListData()

    x.Item(3).NameText = "Policy"
    x.Item(3).Switch = "policy"
    x.Item(3).SyntaxID = 6
    x.Item(3).Index = 3
    x.Item(3).SubListviewItems = InitializeNetshIPSecurityStaticSetPolicyData()

    x.Item(4).NameText = "Rule"
    x.Item(4).Switch = "rule"
    x.Item(4).SyntaxID = 6
    x.Item(4).Index = 4
    x.Item(4).SubListviewItems = InitializeNetshIPSecurityStaticSetRuleData()

    x.Item(5).NameText = "Store"
    x.Item(5).Switch = "store"
    x.Item(5).SyntaxID = 6
    x.Item(5).Index = 5
    x.Item(5).SubListviewItems = InitializeNetshIPSecurityStaticSetStoreData()

    Return x

End Function

End Module
