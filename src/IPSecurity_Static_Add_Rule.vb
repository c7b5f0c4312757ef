' Builds the parameter list for the IPSecurity static add rule command, returned as the Rule
' entry's SubListviewItems in the add menu. Eleven parameter items are followed by a help item.
' The first four (Name, Policy, FilterList, FilterAction) are marked IsRequired, and the rest are
' optional. Activate and Kerberos reuse structures.yesNoCombo_, while ConnectionType builds its
' own three-entry list. Option Compare Text makes string comparisons case-insensitive.
Option Compare Text

Module IPSecurity_Static_Add_Rule
    Public Function InitializeNetshIPSecurityStaticAddRuleData() As Form1.MyListviewItemsStruct
        Dim _Def As New Form1.MyListviewItemsStruct
        _Def.Count = 12
        ' With Count = 12 the upper bound is 11, matching Item(0) through Item(11) below. Count
        ' and the last index must move together whenever an item is added or removed.
        ReDim _Def.Item(_Def.Count - 1)

        _Def.ExtractDataOfSelectedItemOnly = False
        _Def.IsEndOfBranch = True
        _Def.CurrentlySelectedItem = -1 'When data is extracted from this listview, the selected item will be reset to this value
        _Def.ParentName = "Netsh IPSecurity Static Add Rule"

        With _Def.Item(0)
            ' Index mirrors each item's array slot, and SyntaxID runs 7 through 18 in the same
            ' order.
            .Index = 0
            .NameText = "Name"
            .Switch = "name="

            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 7
        End With

        ' Policy, FilterList and FilterAction are typed by name as free values with
        ' InputControlType 1, and all three are IsRequired along with Name.
        With _Def.Item(1)
            .Index = 1
            .NameText = "Policy"
            .Switch = "policy="

            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 8
        End With

        With _Def.Item(2)
            .Index = 2
            .NameText = "FilterList"
            .Switch = "filterlist="

            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 9
        End With

        With _Def.Item(3)
            .Index = 3
            .NameText = "FilterAction"
            .Switch = "filteraction="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            ' IsRequired is set after the concatenate flag in this block, unlike in the first
            ' three items; each assignment sets its own field.
            .IsRequired = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 10
        End With

        ' Tunnel is the first optional item; every item from here on lacks IsRequired.
        With _Def.Item(4)
            .Index = 4
            .NameText = "Tunnel"
            .Switch = "tunnel="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 11
        End With

        With _Def.Item(5)
            .Index = 5
            .NameText = "ConnectionType"
            ' The conntype= switch takes one of the lowercase Switch values from the list below,
            ' while NameText holds the mixed-case label for each entry.
            .Switch = "conntype="

            .InputControlType = 4

            ' This list is built here instead of using yesNoCombo_. ReDim Item(2) gives three
            ' entries, which must match Count = 3 on the next line.
            ReDim .ComboBoxItems.Item(2)
            .ComboBoxItems.Count = 3

            ' The entries are filled by position 0 to 2, so each one must fall inside the three
            ' slots made by the ReDim above.
            .ComboBoxItems.Item(0).NameText = "LAN"
            .ComboBoxItems.Item(0).Switch = "lan"

            .ComboBoxItems.Item(1).NameText = "DialUp"
            .ComboBoxItems.Item(1).Switch = "dialup"

            .ComboBoxItems.Item(2).NameText = "All"
            .ComboBoxItems.Item(2).Switch = "all"

            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 12
        End With

        With _Def.Item(6)
            .Index = 6
            .NameText = "Activate"
            .Switch = "activate="

            .InputControlType = 4

            ' Activate and Kerberos pair InputControlType 4 with the shared yes/no list and,
            ' unlike MMPFS and Assign in the policy builder, do not set QuoteIfSpace.
            .ComboBoxItems = structures.yesNoCombo_
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 13
        End With

        With _Def.Item(7)
            .Index = 7
            .NameText = "Description"
            .Switch = "description="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 14
        End With

        With _Def.Item(8)
            .Index = 8
            .NameText = "Kerberos"
            .Switch = "kerberos="

            .InputControlType = 4

            .ComboBoxItems = structures.yesNoCombo_
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 15
        End With

        With _Def.Item(9)
            .Index = 9
            .NameText = "PresharedKey"
            ' PresharedKey and RootCA are free values with QuoteIfSpace set, so a value containing
            ' spaces is flagged for quoting.
            .Switch = "psk="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 16
        End With

        With _Def.Item(10)
            .Index = 10
            .NameText = "RootCA"
            .Switch = "rootca="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 17
        End With

        ' The help item sits in the last slot, 11. It has no InputControlType or concatenate flag
        ' and uses the help background color with ExecuteOnDBLClick and IsHelpItem.
        With _Def.Item(11)
            .Index = 11
            .NameText = "Help"
            .Switch = "/?"

            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True

            .SyntaxID = 18
        End With

        Return _Def
    End Function
End Module
