' Builds the leaf field list for adding a multicast scope: three required text boxes for group
' address, group mask and scope name, then a help entry. One local structure is filled, copied
' into its array slot, and reset before the next field. The list is marked as the end of its
' branch, with ExtractDataOfSelectedItemOnly off.
Option Compare Text
Option Strict Off
Option Explicit On

Module Routing_IP_Add_MulticastScope

    Public Function InitializeNetshRoutingIPAddMulticastScopeData() As Form1.MyListviewItemsStruct
        InitializeNetshRoutingIPAddMulticastScopeData = Nothing

        InitializeNetshRoutingIPAddMulticastScopeData.Count = 4
        ' Upper bound 3 yields slots 0 through 3, matching the Count of 4 set just above.
        ReDim InitializeNetshRoutingIPAddMulticastScopeData.Item(3)
        InitializeNetshRoutingIPAddMulticastScopeData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPAddMulticastScopeData.IsEndOfBranch = True
        InitializeNetshRoutingIPAddMulticastScopeData.CurrentlySelectedItem = -1
        Dim item As Form1.MyListviewItemStruct

        'ListView Item #0
        item.NameText = "GroupAddress"
        item.InputControlType = InputControlTypeEnum.TextBox

        ' Each field switch ends in '=' and is paired with ConcatenateTextValueToPrevText and
        ' QuoteIfSpace. All three fields use the group 1 background and are required.
        item.Switch = "grpaddr="
        item.Index = 0
        item.SyntaxID = 6
        item.QuoteIfSpace = True
        item.ConcatenateTextValueToPrevText = True
        item.IsRequired = True
        item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        InitializeNetshRoutingIPAddMulticastScopeData.Item(0) = item

        ' Resetting the shared local clears every setting of the previous field, so flags such as
        ' IsRequired or the TextBox type do not leak into the next entry.
        item = Nothing

        'ListView Item #1
        item.NameText = "GroupMask"
        item.InputControlType = InputControlTypeEnum.TextBox

        item.Switch = "grpmask="
        item.Index = 1
        item.SyntaxID = 7
        item.QuoteIfSpace = True
        item.ConcatenateTextValueToPrevText = True
        item.IsRequired = True
        item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        InitializeNetshRoutingIPAddMulticastScopeData.Item(1) = item

        item = Nothing


        'ListView Item #2
        item.NameText = "ScopeName"
        item.InputControlType = InputControlTypeEnum.TextBox
        item.Switch = "scopename="
        item.Index = 2

        item.SyntaxID = 8
        item.QuoteIfSpace = True
        item.ConcatenateTextValueToPrevText = True
        item.IsRequired = True

        item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        InitializeNetshRoutingIPAddMulticastScopeData.Item(2) = item

        item = Nothing

        'other items

        'HELP Item #3
        item.IsHelpItem = True
        ' The help entry sets no InputControlType and takes the last SyntaxID, 9, after the field
        ' IDs 6 to 8.
        item.NameText = "Help"
        item.Switch = "/?"
        item.ExecuteOnDBLClick = True
        item.Index = 3
        item.PermanentBgColor = globalHelpItemBackgroundColor_

        item.SyntaxID = 9

        InitializeNetshRoutingIPAddMulticastScopeData.Item(3) = item

        item = Nothing

    End Function


End Module
