' Builds the three-item parameter list for netsh ipsec static show gpoassignedpolicy: Name,
' OutputToFile and Help, at slots 0 to 2 with SyntaxID 7 to 9. IPSecurity_Static_Show attaches it
' to the entry it marks ExecuteOnDBLClick and IsLeaf. Like the other end-of-branch lists, it sets
' ExtractDataOfSelectedItemOnly to False and IsEndOfBranch to True.
Option Compare Text
Option Strict On
Option Explicit On

Imports CommandXpress.Form1

Module IPSecurity_Static_Show_GPOAssignedPolicy
    Public Function InitializeNetshIPSecurityStaticShowGPOAssignedPolicyData() As MyListviewItemsStruct
        Dim netshIPSecurityStaticShowGPOAssignedPolicyData As MyListviewItemsStruct
        netshIPSecurityStaticShowGPOAssignedPolicyData = New MyListviewItemsStruct

        ' Count 3 matches ReDim Item(2), slots 0 through 2; both must change together if an item
        ' is added.
        netshIPSecurityStaticShowGPOAssignedPolicyData.Count = 3
        ReDim netshIPSecurityStaticShowGPOAssignedPolicyData.Item(2)
        netshIPSecurityStaticShowGPOAssignedPolicyData.ExtractDataOfSelectedItemOnly = False
        netshIPSecurityStaticShowGPOAssignedPolicyData.IsEndOfBranch = True
        netshIPSecurityStaticShowGPOAssignedPolicyData.CurrentlySelectedItem = -1
        netshIPSecurityStaticShowGPOAssignedPolicyData.ParentName = "Netsh IPSecurity Static Show GPOAssignedPolicy"

        'Name=                   NAME | all-rule
        Dim sc_Name As MyListviewItemStruct
        sc_Name = New MyListviewItemStruct
        sc_Name.Index = 0
        sc_Name.NameText = "Name"
        sc_Name.Switch = "name="
        ' Unlike the Name items in the filterlist, policy and rule lists, this Name does not set
        ' IsRequired.
        sc_Name.InputControlType = 1
        sc_Name.QuoteIfSpace = True
        sc_Name.ExclusiveList = "all-rule=-"
        sc_Name.ConcatenateTextValueToPrevText = True
        sc_Name.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_Name.SyntaxID = 7
        netshIPSecurityStaticShowGPOAssignedPolicyData.Item(0) = sc_Name

        'OutputToFile
        Dim sc_OutputToFile As MyListviewItemStruct
        sc_OutputToFile = New MyListviewItemStruct
        sc_OutputToFile.Index = 1
        sc_OutputToFile.NameText = "OutputToFile"
        ' This is the same '> ' redirect item with a save-file browse type as in the other Show
        ' lists. Here it sits at Index 1 with SyntaxID 8 because the list is shorter.
        sc_OutputToFile.Switch = "> "
        sc_OutputToFile.InputControlType = 1 'a textbox
        sc_OutputToFile.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        sc_OutputToFile.QuoteIfSpace = True
        sc_OutputToFile.ConcatenateTextValueToPrevText = True
        sc_OutputToFile.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        sc_OutputToFile.SyntaxID = 8
        netshIPSecurityStaticShowGPOAssignedPolicyData.Item(1) = sc_OutputToFile

        'HELP=                   /?
        Dim sc_Help As MyListviewItemStruct
        sc_Help = New MyListviewItemStruct
        sc_Help.Index = 2
        sc_Help.NameText = "Help"
        ' Help comes last at Index 2, and its SyntaxID of 9 keeps the Index + 7 pattern used in
        ' every parameter list here.
        sc_Help.Switch = "/?"
        sc_Help.ExecuteOnDBLClick = True
        sc_Help.PermanentBgColor = globalHelpItemBackgroundColor_
        sc_Help.IsHelpItem = True
        sc_Help.SyntaxID = 9
        netshIPSecurityStaticShowGPOAssignedPolicyData.Item(2) = sc_Help

        Return netshIPSecurityStaticShowGPOAssignedPolicyData
    End Function
End Module
