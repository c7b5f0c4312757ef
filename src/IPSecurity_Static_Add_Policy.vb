' Builds the parameter list for the IPSecurity static add policy command, which becomes the Policy
' entry's SubListviewItems in the add menu. Nine parameter items each pair a display NameText with
' a Switch token, an InputControlType and a SyntaxID, and a help item follows them. Only Name is
' marked IsRequired. MMPFS, ActivateDefaultRule and Assign take their choices from
' structures.yesNoCombo_. Option Compare Text makes string comparisons in this module
' case-insensitive.
Option Compare Text

Module IPSecurity_Static_Add_Policy
    Public Function InitializeNetshIPSecurityStaticAddPolicyData() As Form1.MyListviewItemsStruct
        Dim _Def As New Form1.MyListviewItemsStruct
        _Def.Count = 10
        ' The array size comes from Count. With Count = 10 the upper bound is 9, so slots 0
        ' through 9 match the ten With blocks below. Adding an item means raising Count first, or
        ' the new With block indexes past the end.
        ReDim _Def.Item(_Def.Count - 1)

        _Def.ExtractDataOfSelectedItemOnly = False
        _Def.IsEndOfBranch = True
        _Def.CurrentlySelectedItem = -1 'When data is extracted from this listview, the selected item will be reset to this value
        _Def.ParentName = "Netsh IPSecurity Static Add Policy"

        With _Def.Item(0)
            ' Each Index equals its array slot. Every parameter item sets
            ' ConcatenateTextValueToPrevText True and uses the group-1 background color.
            .Index = 0
            .NameText = "Name"
            .Switch = "name="

            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            ' SyntaxID runs 7 through 16 across this list in array order, one value per item
            ' including Help.
            .SyntaxID = 7
        End With

        With _Def.Item(1)
            .Index = 1
            .NameText = "Description"
            .Switch = "description="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 8
        End With

        With _Def.Item(2)
            .Index = 2
            .NameText = "MMPFS"
            .Switch = "mmpfs="

            ' Yes/no choices come from the shared structures.yesNoCombo_ list rather than a list
            ' built here.
            .InputControlType = 4
            .QuoteIfSpace = True

            ' MMPFS pairs InputControlType 4 with the shared yes/no list and also sets
            ' QuoteIfSpace, as Assign does.
            .ComboBoxItems = structures.yesNoCombo_
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 9
        End With

        With _Def.Item(3)
            .Index = 3
            .NameText = "QuickModesPerMainMode"
            .Switch = "qmpermm="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 10
        End With

        With _Def.Item(4)
            .Index = 4
            .NameText = "MMLifeTime"
            .Switch = "mmlifetime="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 11
        End With

        ' ActivateDefaultRule uses the same yes/no list as MMPFS and Assign but, unlike them, does
        ' not set QuoteIfSpace.
        With _Def.Item(5)
            .Index = 5
            .NameText = "ActivateDefaultRule"
            .Switch = "activatedefaultrule="

            .InputControlType = 4

            .ComboBoxItems = structures.yesNoCombo_
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 12
        End With

        With _Def.Item(6)
            .Index = 6
            ' PollingInterval, QuickModesPerMainMode and MMLifeTime are free values with
            ' InputControlType 1. Nothing in this builder limits their range, and none is
            ' IsRequired.
            .NameText = "PollingInterval"
            .Switch = "pollinginterval="

            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 13
        End With

        With _Def.Item(7)
            .Index = 7
            .NameText = "Assign"
            .Switch = "assign="

            .InputControlType = 4
            .QuoteIfSpace = True

            .ComboBoxItems = structures.yesNoCombo_
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 14
        End With

        With _Def.Item(8)
            .Index = 8
            .NameText = "MMSecMethods"
            .Switch = "mmsecmethods="
            .QuoteIfSpace = True
            .InputControlType = 1
            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 15
        End With

        ' The help item is the last slot. It sets no InputControlType, concatenate flag or combo
        ' list; instead it is marked with ExecuteOnDBLClick and IsHelpItem, and it uses the
        ' separate help background color.
        With _Def.Item(9)
            .Index = 9
            .NameText = "Help"
            .Switch = "/?"

            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True

            .SyntaxID = 16
        End With

        Return _Def
    End Function

End Module
