''' <summary>
''' Builds the fixed option list for the search command: nine items written to preset slots 0 to 8.
''' Each item's Index matches its slot, and its SyntaxID equals that Index plus 2. ADsPath is a
''' required value with no switch, six items pair a colon switch with a value, QuietMode is a bare
''' switch, and Help closes the list. The structure is marked as the end of a branch and returned
''' with nothing trimmed, so its Count must already agree with the array size.
''' </summary>
Module Search

#Region "ATTRIBUTES STRUCTURE"

    ''' <summary>
    ''' Builds the search option list with fixed slots 0 to 8 and SyntaxIDs 2 to 10. These are set
    ''' by hand, not counted.
    ''' </summary>
    Public Function InitializeSearchData() As Form1.MyListviewItemsStruct
        Dim Attributes As New Form1.MyListviewItemsStruct
        ' Count and the ReDim bound go together: nine items means bound 8. Change both when adding
        ' an item.
        Attributes.Count = 9
        ReDim Attributes.Item(8)

        Attributes.ExtractDataOfSelectedItemOnly = False
        Attributes.CurrentlySelectedItem = -1
        ' Only this list sets IsEndOfBranch; the repadmin command list leaves it unset, and its
        ' commands carry sub-lists instead.
        Attributes.IsEndOfBranch = True

        '------------------------------------------------------------------------------------------------------------
        '------------------------------------------------------------------------------------------------------------
        Dim ADsPath As New Form1.MyListviewItemStruct
        With ADsPath
            .Index = 0
            .NameText = "ADsPath"
            ' ADsPath is the only item here that is required and the only one with no Switch, so
            ' its value has no switch prefix.
            .IsRequired = True

            ' InputControlType 1 is shared by ADsPath, Criteria, Properties, OutputFile, Username
            ' and Password. Scope uses 5, QuietMode uses 2, and Help sets none.
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 2 '"search " is 1 , "" is 2
        End With

        ' Slot numbers are written by hand, so each store has to use the same number as that
        ' item's Index. A different number would leave one slot empty and overwrite another.
        Attributes.Item(0) = ADsPath
        '---------------------------------------------------------------------------------------------------
        '---------------------------------------------------------------------------------------------------
        Dim Criteria As New Form1.MyListviewItemStruct
        With Criteria
            .Index = 1
            .NameText = "Criteria"
            .Switch = "/C:"

            ' Every item here whose switch ends in a colon also sets
            ' ConcatenateTextValueToPrevText. QuietMode, with "/Q", does not.
            .ConcatenateTextValueToPrevText = True
            .InputControlType = 1

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            ' SyntaxID is Index plus 2 throughout, so Criteria at Index 1 gets 3, and Password at
            ' 6 gets 8.
            .SyntaxID = 3
        End With

        Attributes.Item(1) = Criteria
        '-------------------------------------------------------------------------------------------
        '-------------------------------------------------------------------------------------------
        Dim Scope As New Form1.MyListviewItemStruct
        With Scope
            .Index = 2
            .NameText = "Scope"
            .Switch = "/S:"

            ' Same pairing as the outer list: bound 2 gives three slots, matching Count 3.
            ReDim .ComboBoxItems.Item(2) 'To speed up the population
            .ComboBoxItems.Count = 3

            ' The choice switches are BASE, ONELEVEL and SUBTREE; only the label marks Subtree as
            ' the default.
            .ComboBoxItems.Item(0).NameText = "Base"
            .ComboBoxItems.Item(0).Switch = "BASE"

            .ComboBoxItems.Item(1).NameText = "One level"
            .ComboBoxItems.Item(1).Switch = "ONELEVEL"

            .ComboBoxItems.Item(2).NameText = "Subtree (default)"
            .ComboBoxItems.Item(2).Switch = "SUBTREE"


            .ConcatenateTextValueToPrevText = True
            ' InputControlType 5 appears only on Scope, the one item here that fills
            ' ComboBoxItems.
            .InputControlType = 5

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 4
        End With

        Attributes.Item(2) = Scope
        '----------------------------------------------------------------------------------------
        '----------------------------------------------------------------------------------------------------------------
        Dim Properties As New Form1.MyListviewItemStruct
        With Properties
            .Index = 3
            .NameText = "Properties"
            .Switch = "/P:"

            .ConcatenateTextValueToPrevText = True
            .InputControlType = 1

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 5
        End With

        Attributes.Item(3) = Properties
        '-----------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------
        Dim OutputFile As New Form1.MyListviewItemStruct
        With OutputFile
            .Index = 4
            .NameText = "OutputFile"
            .Switch = "/O:"

            ' OutputFile is the only item here that sets BrowseDialogType.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog 'File Dialog

            .ConcatenateTextValueToPrevText = True
            .InputControlType = 1
            ' ADsPath and OutputFile are the only items here that set QuoteIfSpace.
            .QuoteIfSpace = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 6
        End With

        Attributes.Item(4) = OutputFile
        '------------------------------------------------------------------------------------------------
        '------------------------------------------------------------------------------------------------
        Dim Username As New Form1.MyListviewItemStruct
        With Username
            .Index = 5
            .NameText = "Username"
            .Switch = "/U:"

            .ConcatenateTextValueToPrevText = True
            .InputControlType = 1

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 7
        End With

        Attributes.Item(5) = Username
        '---------------------------------------------------------------------------------------------------
        '---------------------------------------------------------------------------------------------------
        Dim Password As New Form1.MyListviewItemStruct
        With Password
            .Index = 6
            .NameText = "Password"
            .Switch = "/W:"

            .ConcatenateTextValueToPrevText = True
            .InputControlType = 1

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 8
        End With

        Attributes.Item(6) = Password
        '---------------------------------------------------------------------------------------------------
        '---------------------------------------------------------------------------------------------------
        Dim QuietMode As New Form1.MyListviewItemStruct
        With QuietMode
            .Index = 7
            .NameText = "QuietMode"
            .Switch = "/Q"

            ' QuietMode has no value of its own, only the switch.
            .InputControlType = 2

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 9
        End With

        Attributes.Item(7) = QuietMode

        '----------------------------------------------------------------
        '----------------------------------------------------------------
        Dim Help As New Form1.MyListviewItemStruct
        With Help
            .Index = 8
            .NameText = "Help"
            .Switch = "/?"
            ' Help is the only item in this list that sets ExecuteOnDBLClick.
            .ExecuteOnDBLClick = True

            ' Help alone uses globalHelpItemBackgroundColor_ and IsHelpItem; every other item uses
            ' globalItemGroup_1_BackgroundColoR_.
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True

            ' Help takes the highest SyntaxID, 10, after every other item.
            .SyntaxID = 10
        End With
        ' Slot 8 is the last one the ReDim made, so an item added after Help also needs the bound
        ' and Count raised. Storing at slot 9 as things stand would throw
        ' IndexOutOfRangeException.
        Attributes.Item(8) = Help

        ' Unlike the repadmin command list, nothing is trimmed before the return, so the array
        ' holds all nine items and Count 9 matches its length.
        Return Attributes
    End Function

#End Region

End Module
