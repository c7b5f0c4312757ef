' Builds the command menu for netsh ipsec static as one MyListviewItemsStruct with eight entries,
' Add through Show. Each entry carries a display name, the command word in Switch, SyntaxID 4 and
' its own Index. Each entry's SubListviewItems is filled by calling the Initialize function of the
' matching module, so this one call builds the whole tree beneath it, including the Show lists
' later in this document. The module keeps no state of its own. Option Compare Text makes string
' comparisons in this module ignore case.
Option Compare Text
Option Strict On
Option Explicit On

Imports CommandXpress.Form1

Module IPSecurity_Static
    Public Function InitializeNetshIPSecurityStaticData() As MyListviewItemsStruct
        Dim netshIPSecurityStaticData As MyListviewItemsStruct
        netshIPSecurityStaticData = New MyListviewItemsStruct

        ' ReDim Item(7) makes slots 0 through 7, eight in all, which is why Count is 8; adding a
        ' subcommand means raising both together.
        ReDim netshIPSecurityStaticData.Item(7)
        netshIPSecurityStaticData.Count = 8
        ' Both command menus (this one and Show) set this to True, while the parameter lists at
        ' the end of the tree set it to False.
        netshIPSecurityStaticData.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the valid slot range 0..7, so the list starts with a value that matches
        ' no entry.
        netshIPSecurityStaticData.CurrentlySelectedItem = -1
        netshIPSecurityStaticData.ParentName = "Netsh IPSecurity Static"

        netshIPSecurityStaticData.Item(0).NameText = "Add"
        netshIPSecurityStaticData.Item(0).Switch = "add"
        netshIPSecurityStaticData.Item(0).SyntaxID = 4
        netshIPSecurityStaticData.Item(0).Index = 0
        ' The child builder runs at once, so the sub-tree is built while this list is being
        ' filled.
        netshIPSecurityStaticData.Item(0).SubListviewItems = IPSecurity_Static_Add.InitializeNetshIPSecurityStaticAddData()

        netshIPSecurityStaticData.Item(1).NameText = "Delete"
        netshIPSecurityStaticData.Item(1).Switch = "delete"
        netshIPSecurityStaticData.Item(1).SyntaxID = 4
        netshIPSecurityStaticData.Item(1).Index = 1
        ' This call has no parentheses, which Visual Basic accepts for a function with no
        ' arguments; it works like the other calls.
        netshIPSecurityStaticData.Item(1).SubListviewItems = IPSecurity_Static_Delete.InitializeNetshIPSecurityStaticDeleteData

        netshIPSecurityStaticData.Item(2).NameText = "Dump"
        netshIPSecurityStaticData.Item(2).Switch = "dump"
        netshIPSecurityStaticData.Item(2).SyntaxID = 4
        ' Dump is the only entry in this menu with ExecuteOnDBLClick set. Its sub-list comes from
        ' the Static_Dump module rather than one with the IPSecurity_Static_ prefix.
        netshIPSecurityStaticData.Item(2).ExecuteOnDBLClick = True
        netshIPSecurityStaticData.Item(2).Index = 2
        netshIPSecurityStaticData.Item(2).SubListviewItems = Static_Dump.InitializeNetshIPSecurityStaticDumpData()

        netshIPSecurityStaticData.Item(3).NameText = "ExportPolicy"
        netshIPSecurityStaticData.Item(3).Switch = "exportpolicy"
        netshIPSecurityStaticData.Item(3).SyntaxID = 4
        netshIPSecurityStaticData.Item(3).Index = 3
        netshIPSecurityStaticData.Item(3).SubListviewItems = IPSecurity_Static_ExportPolicy.InitializeNetshIPSecurityStaticExportPolicyData()

        netshIPSecurityStaticData.Item(4).NameText = "ImportPolicy"
        netshIPSecurityStaticData.Item(4).Switch = "importpolicy"
        netshIPSecurityStaticData.Item(4).SyntaxID = 4
        netshIPSecurityStaticData.Item(4).Index = 4
        netshIPSecurityStaticData.Item(4).SubListviewItems = IPSecurity_Static_ImportPolicy.InitializeNetshIPSecurityStaticImportPolicyData()

        ' NameText and Switch differ here; Switch carries the command word restorepolicyexamples.
        netshIPSecurityStaticData.Item(5).NameText = "RestoPolExampls"
        netshIPSecurityStaticData.Item(5).Switch = "restorepolicyexamples"
        netshIPSecurityStaticData.Item(5).SyntaxID = 4
        netshIPSecurityStaticData.Item(5).Index = 5
        netshIPSecurityStaticData.Item(5).SubListviewItems = IPSecurity_Static_RestorePolicyExamples.InitializeNetshIPSecurityStaticRestorePolicyExamplesData()

        netshIPSecurityStaticData.Item(6).NameText = "Set"
        netshIPSecurityStaticData.Item(6).Switch = "set"
        netshIPSecurityStaticData.Item(6).SyntaxID = 4
        netshIPSecurityStaticData.Item(6).Index = 6
        netshIPSecurityStaticData.Item(6).SubListviewItems = IPSecurity_Static_Set.InitializeNetshIPSecurityStaticSetData()

        netshIPSecurityStaticData.Item(7).NameText = "Show"
        netshIPSecurityStaticData.Item(7).Switch = "show"
        netshIPSecurityStaticData.Item(7).SyntaxID = 4
        netshIPSecurityStaticData.Item(7).Index = 7
        ' Show's builder in turn calls six builders of its own, so this line pulls in the
        ' filterlist, gpoassignedpolicy, policy and rule lists below.
        netshIPSecurityStaticData.Item(7).SubListviewItems = IPSecurity_Static_Show.InitializeNetshIPSecurityStaticShowData()

        Return netshIPSecurityStaticData
    End Function

End Module
