' Builds the nested item tables for the "Netsh RPC" branch of a list view menu, where each
' function fills a Form1.MyListviewItemsStruct and returns it by value. InitializeNetshRPCData is
' the entry point: it calls the Add, Delete, Dump and Show builders and stores each result as the
' SubListviewItems of the matching entry, so one call yields the whole subtree. Menu levels set
' ExtractDataOfSelectedItemOnly to True, while the innermost field lists set it to False and mark
' IsEndOfBranch. With Option Compare Text, string comparisons in this file ignore case.
Option Compare Text
Option Strict Off

Module RPC_Add

    ''' <summary>
    ''' Returns a two-entry field list: a required text box for subnets at index 0 and a Help entry
    ''' at index 1 whose switch is "/?". It starts with IsEndOfBranch set, so no deeper level hangs
    ''' below it.
    ''' </summary>
    Function InitializeNetshRPCAddData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            .Count = 2
            ' ReDim with an upper bound of 1 makes indices 0 and 1, which is two elements and
            ' agrees with Count = 2; changing either one alone leaves Count and the array out of
            ' step.
            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            ' Minus one lies outside the valid range 0 to Count - 1, so the list starts with no
            ' entry selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RPC Add"

            .Item(0).Index = 0
            .Item(0).NameText = "Subnet(s)"
            .Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(0).IsRequired = True

            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 4

            .Item(1).Index = 1
            .Item(1).NameText = "Help"
            .Item(1).Switch = "/?"
            .Item(1).ExecuteOnDBLClick = True

            .Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True

            .Item(1).SyntaxID = 5
        End With

        InitializeNetshRPCAddData = udtNewData
    End Function

End Module

Module RPC_Delete

    ''' <summary>
    ''' Builds the same two-entry layout as the Add list, with the same colours and SyntaxID values;
    ''' only ParentName differs.
    ''' </summary>
    Function InitializeNetshRPCDeleteData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            .Count = 2
            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh RPC Delete"

            .Item(0).Index = 0
            .Item(0).NameText = "Subnet(s)"
            .Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(0).IsRequired = True

            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 4

            .Item(1).Index = 1
            .Item(1).NameText = "Help"
            .Item(1).Switch = "/?"
            .Item(1).ExecuteOnDBLClick = True

            .Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True

            .Item(1).SyntaxID = 5
        End With

        InitializeNetshRPCDeleteData = udtNewData
    End Function

End Module

Module RPC_Dump

    Function InitializeNetshRPCDumpData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            .Count = 2
            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh RPC Dump"

            .Item(0).Index = 0
            .Item(0).NameText = "OutputToFile"
            ' The "> " switch, the save-file browse dialog and ConcatenateTextValueToPrevText are
            ' set together here, so the chosen file name is tied to the text of this switch rather
            ' than standing as a separate token.
            .Item(0).Switch = "> "
            .Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(0).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .Item(0).QuoteIfSpace = True
            .Item(0).ConcatenateTextValueToPrevText = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 4

            .Item(1).Index = 1
            .Item(1).NameText = "Help"
            .Item(1).Switch = "/?"
            .Item(1).ExecuteOnDBLClick = True

            .Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True

            .Item(1).SyntaxID = 5
        End With

        InitializeNetshRPCDumpData = udtNewData
    End Function

End Module

Module RPC_Show

    Function InitializeNetshRPCShowData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            ' Here the array is sized before Count is set, unlike the field lists above; the order
            ' has no effect because neither statement reads the other.
            ReDim .Item(1)
            .Count = 2

            ' Both Show entries are leaves that run on double-click, and no IsEndOfBranch is set,
            ' so this level acts as a selectable menu rather than a field form.
            .ExtractDataOfSelectedItemOnly = True

            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RPC Show"

            .Item(0).NameText = "Interface"
            .Item(0).Switch = "interface"
            .Item(0).SyntaxID = 4
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True

            .Item(0).IsLeaf = True

            .Item(1).NameText = "Settings"
            .Item(1).Switch = "settings"
            .Item(1).SyntaxID = 4
            .Item(1).Index = 1
            .Item(1).ExecuteOnDBLClick = True

            .Item(1).IsLeaf = True

        End With

        InitializeNetshRPCShowData = udtNewData
    End Function

End Module

Module RPC

    ''' <summary>
    ''' Root of the RPC tree, holding five entries at indices 0 to 4, each with SyntaxID 3, one step
    ''' below the 4 used in the child lists.
    ''' </summary>
    Function InitializeNetshRPCData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            ReDim .Item(4)
            .Count = 5

            .ExtractDataOfSelectedItemOnly = True

            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RPC"

            .Item(0).NameText = "Add"
            .Item(0).Switch = "add"
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0

            ' Each child builder returns its own fresh structure, so the Add and Delete lists are
            ' separate values even though their contents match.
            .Item(0).SubListviewItems = InitializeNetshRPCAddData()

            .Item(1).NameText = "Delete"
            .Item(1).Switch = "delete"
            .Item(1).SyntaxID = 3
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeNetshRPCDeleteData()

            .Item(2).NameText = "Dump"
            .Item(2).Switch = "dump"
            .Item(2).SyntaxID = 3
            .Item(2).Index = 2
            .Item(2).ExecuteOnDBLClick = True

            ' Dump both runs on double-click and has a child list, and it is explicitly marked as
            ' not a leaf, so its output-file field stays reachable.
            .Item(2).IsLeaf = False

            .Item(2).SubListviewItems = InitializeNetshRPCDumpData()

            .Item(3).NameText = "Reset"
            .Item(3).Switch = "reset"
            .Item(3).SyntaxID = 3
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True

            ' Reset has no SubListviewItems and is marked as a leaf, so the Switch text is its
            ' only content.
            .Item(3).IsLeaf = True

            .Item(4).NameText = "Show"
            .Item(4).Switch = "show"
            .Item(4).SyntaxID = 3
            .Item(4).Index = 4

            .Item(4).SubListviewItems = InitializeNetshRPCShowData()
        End With

        InitializeNetshRPCData = udtNewData
    End Function

End Module
