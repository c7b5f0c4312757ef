' Builds the leaf field list for adding an automatic DHCP exclusion: one required IP address text
' box with the exclusion= switch, then a help entry. The list is marked as the end of its branch
' and has its own ParentName.
Option Compare Text
Option Strict Off
Option Explicit On


Module Routing_IP_AutoDHCP_Add_Exclusion

    Public Function InitializeNetshRoutingIPAutoDHCPAddExclusionData() As Form1.MyListviewItemsStruct
        InitializeNetshRoutingIPAutoDHCPAddExclusionData = Nothing
        InitializeNetshRoutingIPAutoDHCPAddExclusionData.Count = 2
        ' Upper bound 1 gives two slots, matching Count = 2.
        ReDim InitializeNetshRoutingIPAutoDHCPAddExclusionData.Item(1)
        InitializeNetshRoutingIPAutoDHCPAddExclusionData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPAutoDHCPAddExclusionData.IsEndOfBranch = True
        InitializeNetshRoutingIPAutoDHCPAddExclusionData.CurrentlySelectedItem = -1

        InitializeNetshRoutingIPAutoDHCPAddExclusionData.ParentName = "Netsh routing AutoDHCP Add Exclusion"
        Dim item As Form1.MyListviewItemStruct

        'ListView Item #0
        item.NameText = "IPAddress"
        item.InputControlType = InputControlTypeEnum.TextBox

        ' The switch repeats the word exclusion with '=' appended, while the parent menu entry
        ' uses the bare word.
        item.Switch = "exclusion="
        item.Index = 0
        item.SyntaxID = 7
        item.QuoteIfSpace = True
        item.ConcatenateTextValueToPrevText = True
        item.IsRequired = True
        item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPAutoDHCPAddExclusionData.Item(0) = item
        ' Resetting the shared local clears the TextBox type, IsRequired and the switch before the
        ' help entry is built in it.
        item = Nothing

        'other items
        'HELP Item #1
        item.IsHelpItem = True
        item.NameText = "Help"
        item.Switch = "/?"
        item.ExecuteOnDBLClick = True
        item.Index = 1
        item.PermanentBgColor = globalHelpItemBackgroundColor_
        ' Help takes SyntaxID 8, one past the field's 7.
        item.SyntaxID = 8
        InitializeNetshRoutingIPAutoDHCPAddExclusionData.Item(1) = item
        item = Nothing
    End Function

End Module
