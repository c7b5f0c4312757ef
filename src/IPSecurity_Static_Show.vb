' Builds the command menu for netsh ipsec static show: six entries, All through Rule. Each entry
' has SyntaxID 6, its Index, and a sub-list from the matching IPSecurity_Static_Show_ builder.
' IPSecurity_Static calls this function for its Show entry at Item 7. All and GPOAssigPolicy are
' the only two entries marked ExecuteOnDBLClick and IsLeaf; the other four set neither flag.
Option Compare Text
Option Strict On
Option Explicit On

Imports CommandXpress.Form1

Module IPSecurity_Static_Show
    Public Function InitializeNetshIPSecurityStaticShowData() As MyListviewItemsStruct
        Dim netshIPSecurityStaticShowData As MyListviewItemsStruct
        netshIPSecurityStaticShowData = New MyListviewItemsStruct

        ' Item(5) gives slots 0 through 5, matching Count = 6.
        ReDim netshIPSecurityStaticShowData.Item(5)
        netshIPSecurityStaticShowData.Count = 6
        netshIPSecurityStaticShowData.ExtractDataOfSelectedItemOnly = True
        netshIPSecurityStaticShowData.CurrentlySelectedItem = -1
        netshIPSecurityStaticShowData.ParentName = "Netsh IPSecurity Static Show"

        netshIPSecurityStaticShowData.Item(0).NameText = "All"
        netshIPSecurityStaticShowData.Item(0).Switch = "all"
        netshIPSecurityStaticShowData.Item(0).SyntaxID = 6
        netshIPSecurityStaticShowData.Item(0).Index = 0
        ' Even with IsLeaf set, this entry still gets a built sub-list below, so both the flags
        ' and a sub-list are present on it.
        netshIPSecurityStaticShowData.Item(0).ExecuteOnDBLClick = True
        netshIPSecurityStaticShowData.Item(0).IsLeaf = True
        netshIPSecurityStaticShowData.Item(0).SubListviewItems = IPSecurity_Static_Show_All.InitializeNetshIPSecurityStaticShowAllData()

        netshIPSecurityStaticShowData.Item(1).NameText = "FilterAction"
        netshIPSecurityStaticShowData.Item(1).Switch = "filteraction"
        netshIPSecurityStaticShowData.Item(1).SyntaxID = 6
        netshIPSecurityStaticShowData.Item(1).Index = 1
        ' FilterList's sub-list holds nine items: Name, Rule, All, Level, Format, ResolveDNS,
        ' Wide, OutputToFile and Help.
        netshIPSecurityStaticShowData.Item(1).SubListviewItems = IPSecurity_Static_Show_FilterAction.InitializeNetshIPSecurityStaticShowFilterActionData()

        netshIPSecurityStaticShowData.Item(2).NameText = "FilterList"
        netshIPSecurityStaticShowData.Item(2).Switch = "filterlist"
        netshIPSecurityStaticShowData.Item(2).SyntaxID = 6
        netshIPSecurityStaticShowData.Item(2).Index = 2
        netshIPSecurityStaticShowData.Item(2).SubListviewItems = IPSecurity_Static_Show_FilterList.InitializeNetshIPSecurityStaticShowFilterListData()

        ' NameText GPOAssigPolicy differs from Switch, which holds the command word
        ' gpoassignedpolicy.
        netshIPSecurityStaticShowData.Item(3).NameText = "GPOAssigPolicy"
        netshIPSecurityStaticShowData.Item(3).Switch = "gpoassignedpolicy"
        netshIPSecurityStaticShowData.Item(3).SyntaxID = 6
        netshIPSecurityStaticShowData.Item(3).Index = 3
        netshIPSecurityStaticShowData.Item(3).ExecuteOnDBLClick = True
        netshIPSecurityStaticShowData.Item(3).IsLeaf = True
        ' The sub-list built here has three items: Name, OutputToFile and Help.
        netshIPSecurityStaticShowData.Item(3).SubListviewItems = IPSecurity_Static_Show_GPOAssignedPolicy.InitializeNetshIPSecurityStaticShowGPOAssignedPolicyData()

        netshIPSecurityStaticShowData.Item(4).NameText = "Policy"
        netshIPSecurityStaticShowData.Item(4).Switch = "policy"
        netshIPSecurityStaticShowData.Item(4).SyntaxID = 6
        netshIPSecurityStaticShowData.Item(4).Index = 4
        ' Policy's sub-list has seven items, Name through Help.
        netshIPSecurityStaticShowData.Item(4).SubListviewItems = IPSecurity_Static_Show_Policy.InitializeNetshIPSecurityStaticShowPolicyData()

        netshIPSecurityStaticShowData.Item(5).NameText = "Rule"
        netshIPSecurityStaticShowData.Item(5).Switch = "rule"
        netshIPSecurityStaticShowData.Item(5).SyntaxID = 6
        netshIPSecurityStaticShowData.Item(5).Index = 5
        ' Rule's sub-list has eleven items, the most of any list here.
        netshIPSecurityStaticShowData.Item(5).SubListviewItems = IPSecurity_Static_Show_Rule.InitializeNetshIPSecurityStaticShowRuleData()

        Return netshIPSecurityStaticShowData
    End Function


End Module
