' Builds the leaf field list for deleting an automatic DHCP exclusion. It has the same shape as
' the add list: a required IP address text box using exclusion= and a help entry. Among the fields
' set, only ParentName differs between the two lists.
Option Compare Text
Option Strict Off
Option Explicit On


Module Routing_IP_AutoDHCP_Delete_Exclusion

    Public Function InitializeNetshRoutingIPAutoDHCPDeleteExclusionData() As Form1.MyListviewItemsStruct
        InitializeNetshRoutingIPAutoDHCPDeleteExclusionData = Nothing
        InitializeNetshRoutingIPAutoDHCPDeleteExclusionData.Count = 2
        ' Upper bound 1 yields slots 0 and 1 for the field and the help entry, as Count = 2 says.
        ReDim InitializeNetshRoutingIPAutoDHCPDeleteExclusionData.Item(1)
        InitializeNetshRoutingIPAutoDHCPDeleteExclusionData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPAutoDHCPDeleteExclusionData.IsEndOfBranch = True
        InitializeNetshRoutingIPAutoDHCPDeleteExclusionData.CurrentlySelectedItem = -1

        InitializeNetshRoutingIPAutoDHCPDeleteExclusionData.ParentName = "Netsh routing AutoDHCP Delete Exclusion"
        Dim item As Form1.MyListviewItemStruct

        'ListView Item #0
        item.NameText = "IPAddress"
        item.InputControlType = InputControlTypeEnum.TextBox

        item.Switch = "exclusion="
        item.Index = 0
        item.SyntaxID = 7
        item.QuoteIfSpace = True
        item.ConcatenateTextValueToPrevText = True
        item.IsRequired = True
        item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPAutoDHCPDeleteExclusionData.Item(0) = item
        ' The reset keeps field 0's settings, such as IsRequired and QuoteIfSpace, out of the help
        ' entry.
        item = Nothing

        'other items
        'HELP Item #1
        item.IsHelpItem = True
        item.NameText = "Help"
        item.Switch = "/?"
        item.ExecuteOnDBLClick = True
        item.Index = 1
        item.PermanentBgColor = globalHelpItemBackgroundColor_
        ' Help takes the last SyntaxID, 8, following the address field's 7.
        item.SyntaxID = 8
        InitializeNetshRoutingIPAutoDHCPDeleteExclusionData.Item(1) = item
        item = Nothing
    End Function

End Module
