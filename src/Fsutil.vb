' Builds the nested option tables that describe fsutil subcommands for a listview-driven command
' builder. Each function creates a Form1.MyListviewItemsStruct, sets Count, sizes Item with ReDim,
' fills each entry inside a With block and returns the struct. Argument-level builders describe
' the values one action takes, with a help entry last. The ObjectID, Quota and ReparsePoint
' builders call those builders and store each result in an item's SubListviewItems, so one call to
' a parent builds that command's whole subtree. Option Compare Text makes any string comparison
' written in this file ignore case.
Option Compare Text

Module FSUtil_ObjectID_Delete
    ''' <summary>
    ''' Builds the argument level for the objectid delete action: a required file name, then a help
    ''' entry. InitializeFSUtilObjectIDData calls this function and stores the result as the child
    ''' level of its "Delete" item.
    ''' </summary>
    Public Function InitializeFSUtilObjectIDDeleteData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        ' Count is the number of entries, but ReDim takes the highest index, so Count = 2 pairs
        ' with ReDim Item(1) to give slots 0 and 1. Both values must change together whenever an
        ' entry is added or removed.
        oitems.Count = 2
        ReDim oitems.Item(1)

        ' Every argument-level builder in this file sets ExtractDataOfSelectedItemOnly to False
        ' and IsEndOfBranch to True. The parent builders instead set ExtractDataOfSelectedItemOnly
        ' to True and never set IsEndOfBranch.
        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        ' Every builder here starts CurrentlySelectedItem at -1, which lies below the valid slot
        ' range of 0 to Count - 1.
        oitems.CurrentlySelectedItem = -1


        With oitems.Item(0)
            ' Index is always set equal to the subscript of the slot being filled, so reordering
            ' entries means renumbering both.
            .Index = 0
            .NameText = "FileName"
            ' File-name entries use OpenFileDialog, while the quota volume entries use
            ' FolderBrowserDialog.
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = 1
            ' QuoteIfSpace is set only on the file and volume path entries. Free-text entries such
            ' as the identifiers in Set and the thresholds in Modify leave it unset.
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID numbering: parent items use 3, and argument entries start at 4 and rise by
            ' one per slot. In a two-entry level, help therefore gets 5; in the six-entry Set
            ' level it gets 9.
            .SyntaxID = 4
        End With

        With oitems.Item(1)
            .Index = 1
            .NameText = "Help"
            ' Help entries are the only argument entries that carry a Switch. They pair "/?" with
            ' ExecuteOnDBLClick and IsHelpItem and use the help background colour instead of the
            ' item-group colour.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With


        ' Assigning to the function name sets the return value, which the parent builder places
        ' into SubListviewItems.
        InitializeFSUtilObjectIDDeleteData = oitems

    End Function
End Module
Module FSUtil_ObjectID_Query
    ''' <summary>
    ''' Builds the objectid query argument level. Its layout matches the delete level exactly: a
    ''' file name at SyntaxID 4 and help at 5.
    ''' </summary>
    Public Function InitializeFSUtilObjectIDQueryData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        oitems.Count = 2
        ReDim oitems.Item(1)

        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .Index = 0
            .NameText = "FileName"
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With oitems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With


        InitializeFSUtilObjectIDQueryData = oitems

    End Function

End Module
Module FSUtil_ObjectID_Set
    ''' <summary>
    ''' Builds the objectid set argument level with six entries. In order, these are four required
    ''' free-text values, a required file name and help. Count = 6 pairs with ReDim Item(5).
    ''' </summary>
    Public Function InitializeFSUtilObjectIDSetData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        oitems.Count = 6
        ReDim oitems.Item(5)

        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .Index = 0
            ' The identifier entries have no BrowseDialogType, so no browse dialog type is
            ' assigned to them. Like every value entry here, they use InputControlType 1.
            .NameText = "ObjectID"
            .InputControlType = 1
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With oitems.Item(1)
            .Index = 1
            .NameText = "BirthVolumeID"
            .InputControlType = 1
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With


        With oitems.Item(2)
            .Index = 2
            .NameText = "BirthObjectID"
            .InputControlType = 1
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
        End With

        With oitems.Item(3)
            .Index = 3
            .NameText = "DomainID"
            .InputControlType = 1
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With oitems.Item(4)
            .Index = 4
            .NameText = "FileName"
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = 1
            .IsRequired = True
            ' The file name comes after the four identifiers, so it sits in slot 4 and takes
            ' SyntaxID 8. Moving it would shift the following SyntaxIDs and Index values.
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With oitems.Item(5)
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' Help stays last, at slot 5 with SyntaxID 9, which continues the one-per-slot
            ' numbering from 4.
            .SyntaxID = 9
        End With


        InitializeFSUtilObjectIDSetData = oitems

    End Function

End Module
Module FSUtil_ObjectID
    ''' <summary>
    ''' Builds the objectid action level: Create, Delete, Query and Set. Each item holds the
    ''' argument level returned by its own builder, so this one call produces the full objectid
    ''' subtree.
    ''' </summary>
    Public Function InitializeFSUtilObjectIDData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        ' Here ReDim comes before Count, unlike the argument builders. The order does not matter,
        ' because neither statement reads the other; only the pairing ReDim Item(3) with Count = 4
        ' does.
        ReDim oitems.Item(3)
        oitems.Count = 4
        ' Unlike the argument levels, action levels set ExtractDataOfSelectedItemOnly to True.
        oitems.ExtractDataOfSelectedItemOnly = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .NameText = "Create"
            ' Switch holds the lowercase action word. The parent items set no PermanentBgColor and
            ' no InputControlType.
            .Switch = "create"
            .SyntaxID = 3

            .Index = 0
            ' InitializeFSUtilObjectIDCreateData is called here, but its definition does not
            ' appear in this file.
            .SubListviewItems = InitializeFSUtilObjectIDCreateData()

        End With

        With oitems.Item(1)
            .NameText = "Delete"
            .Switch = "delete"
            .SyntaxID = 3

            .Index = 1
            .SubListviewItems = InitializeFSUtilObjectIDDeleteData()

        End With

        With oitems.Item(2)
            .NameText = "Query"
            .Switch = "query"
            .SyntaxID = 3

            .Index = 2
            .SubListviewItems = InitializeFSUtilObjectIDQueryData()

        End With

        With oitems.Item(3)
            .NameText = "Set"
            .Switch = "set"
            .SyntaxID = 3

            .Index = 3
            .SubListviewItems = InitializeFSUtilObjectIDSetData()

        End With


        InitializeFSUtilObjectIDData = oitems


    End Function
End Module
Module FSUtil_Quota_Disable
    ''' <summary>
    ''' Builds the quota disable argument level: a required volume or path, then help.
    ''' </summary>
    Public Function InitializeFSUtilQuotaDisableData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        oitems.Count = 2
        ReDim oitems.Item(1)

        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .Index = 0
            .NameText = "Volume/PathName"
            ' Quota volume entries browse with FolderBrowserDialog instead of a file dialog, while
            ' still quoting paths that contain spaces.
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With oitems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With


        InitializeFSUtilQuotaDisableData = oitems
    End Function


End Module
Module FSUtil_Quota_Enforce
    ''' <summary>
    ''' The enforce level matches the disable level entry for entry, including SyntaxIDs 4 and 5.
    ''' </summary>
    Public Function InitializeFSUtilQuotaEnforceData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        oitems.Count = 2
        ReDim oitems.Item(1)

        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .Index = 0
            .NameText = "Volume/PathName"
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With oitems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With


        InitializeFSUtilQuotaEnforceData = oitems
    End Function


End Module
Module FSUtil_Quota_Modify
    ''' <summary>
    ''' Builds the quota modify argument level with five entries: volume or path, warning threshold,
    ''' limit, user and help. Count = 5 pairs with ReDim Item(4).
    ''' </summary>
    Public Function InitializeFSUtilQuotaModifyData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        oitems.Count = 5
        ReDim oitems.Item(4)

        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .Index = 0
            .NameText = "Volume/PathName"
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = 1
            .IsRequired = True
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With oitems.Item(1)
            .Index = 1
            ' WarningThreshold, Limit and User are required free-text entries with no browse
            ' dialog and no QuoteIfSpace.
            .NameText = "WarningThreshold"
            .InputControlType = 1
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With

        With oitems.Item(2)
            .Index = 2
            .NameText = "Limit"
            .InputControlType = 1
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
        End With

        With oitems.Item(3)
            .Index = 3
            .NameText = "User"
            .InputControlType = 1
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With oitems.Item(4)
            .Index = 4
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' Help sits in slot 4 here, so its SyntaxID is 8.
            .SyntaxID = 8
        End With


        InitializeFSUtilQuotaModifyData = oitems
    End Function

End Module
Module FSUtil_Quota_Query
    ''' <summary>
    ''' The query level matches the disable and enforce levels: a required volume or path, then
    ''' help.
    ''' </summary>
    Public Function InitializeFSUtilQuotaQueryData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        oitems.Count = 2
        ReDim oitems.Item(1)

        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .Index = 0
            .NameText = "Volume/PathName"
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With


        With oitems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With


        InitializeFSUtilQuotaQueryData = oitems
    End Function
End Module
Module FSUtil_Quota_Track
    ''' <summary>
    ''' The track level repeats the same two-entry volume-and-help shape, with SyntaxIDs 4 and 5.
    ''' </summary>
    Public Function InitializeFSUtilQuotaTrackData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        oitems.Count = 2
        ReDim oitems.Item(1)

        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .Index = 0
            .NameText = "Volume/PathName"
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With


        With oitems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With

        InitializeFSUtilQuotaTrackData = oitems
    End Function
End Module
Module FSUtil_Quota
    ''' <summary>
    ''' Builds the quota action level. Five items carry argument levels from the builders above, and
    ''' the sixth, Violations, has none.
    ''' </summary>
    Public Function InitializeFSUtilQuotaData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        ' ReDim Item(5) gives six slots, matching Count = 6.
        ReDim oitems.Item(5)
        oitems.Count = 6
        oitems.ExtractDataOfSelectedItemOnly = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .NameText = "Disable"
            .Switch = "disable"
            .SyntaxID = 3

            .Index = 0
            .SubListviewItems = InitializeFSUtilQuotaDisableData()

        End With

        With oitems.Item(1)
            .NameText = "Enforce"
            .Switch = "enforce"
            .SyntaxID = 3

            .Index = 1
            .SubListviewItems = InitializeFSUtilQuotaEnforceData()

        End With

        With oitems.Item(2)
            .NameText = "Modify"
            .Switch = "modify"
            .SyntaxID = 3

            .Index = 2
            .SubListviewItems = InitializeFSUtilQuotaModifyData()

        End With

        With oitems.Item(3)
            .NameText = "Query"
            .Switch = "query"
            .SyntaxID = 3

            .Index = 3
            .SubListviewItems = InitializeFSUtilQuotaQueryData()

        End With

        With oitems.Item(4)
            .NameText = "Track"
            .Switch = "track"
            .SyntaxID = 3

            .Index = 4
            .SubListviewItems = InitializeFSUtilQuotaTrackData()

        End With

        ' Violations gets no SubListviewItems. Instead it is marked IsLeaf and ExecuteOnDBLClick,
        ' so it is an action with no argument level beneath it.
        With oitems.Item(5)
            .NameText = "Violations"
            .Switch = "violations"
            .SyntaxID = 3

            .Index = 5
            .ExecuteOnDBLClick = True
            .IsLeaf = True
        End With


        InitializeFSUtilQuotaData = oitems


    End Function
End Module
Module FSUtil_ReparsePoint_Delete
    ''' <summary>
    ''' Builds the reparsepoint delete argument level: a required file name, then help.
    ''' </summary>
    Public Function InitializeFSUtilReparsePointDeleteData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        oitems.Count = 2
        ReDim oitems.Item(1)

        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .Index = 0
            .NameText = "FileName"
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With oitems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With


        InitializeFSUtilReparsePointDeleteData = oitems


    End Function

End Module
Module FSUtil_ReparsePoint_Query
    ''' <summary>
    ''' The reparsepoint query level is identical in shape to the delete level.
    ''' </summary>
    Public Function InitializeFSUtilReparsePointQueryData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        oitems.Count = 2
        ReDim oitems.Item(1)

        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .Index = 0
            .NameText = "FileName"
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With oitems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With


        InitializeFSUtilReparsePointQueryData = oitems

    End Function

End Module
Module FSUtil_ReparsePoint
    ''' <summary>
    ''' Builds the reparsepoint action level. Query is placed in slot 0 and Delete in slot 1, the
    ''' opposite of the objectid level, and Index follows those slots.
    ''' </summary>
    Public Function InitializeFSUtilReparsePointData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        ReDim oitems.Item(1)
        oitems.Count = 2
        oitems.ExtractDataOfSelectedItemOnly = True
        oitems.CurrentlySelectedItem = -1


        With oitems.Item(0)
            .NameText = "Query"
            .Switch = "query"
            .SyntaxID = 3

            .Index = 0
            .SubListviewItems = InitializeFSUtilReparsePointQueryData()

        End With

        ' The order in which the items are placed here sets their Index values and slot positions.
        ' Swapping them means renumbering Index as well.
        With oitems.Item(1)
            .NameText = "Delete"
            .Switch = "delete"
            .SyntaxID = 3

            .Index = 1
            .SubListviewItems = InitializeFSUtilReparsePointDeleteData()

        End With

        InitializeFSUtilReparsePointData = oitems

    End Function

End Module
Module FSUtil_Sparse_QueryFlag
    ''' <summary>
    ''' Builds the sparse queryflag argument level: a required file name, then help.
    ''' </summary>
    Public Function InitializeFSUtilSparseQueryFlagData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        oitems.Count = 2
        ReDim oitems.Item(1)

        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .Index = 0
            .NameText = "FileName"
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With

        With oitems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With


        InitializeFSUtilSparseQueryFlagData = oitems

    End Function

End Module
Module FSUtil_Sparse_QueryRange
    ''' <summary>
    ''' The sparse queryrange level repeats the two-entry file-and-help shape, with SyntaxIDs 4 and
    ''' 5.
    ''' </summary>
    Public Function InitializeFSUtilSparseQueryRangeData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        oitems.Count = 2
        ReDim oitems.Item(1)

        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .Index = 0
            .NameText = "FileName"
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With
        With oitems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With


        InitializeFSUtilSparseQueryRangeData = oitems

    End Function

End Module
Module FSUtil_Sparse_SetFlag
    ''' <summary>
    ''' The sparse setflag level uses the same two-entry layout. No parent builder in this file
    ''' places it, or the other sparse levels, into a SubListviewItems.
    ''' </summary>
    Public Function InitializeFSUtilSparseSetFlagData() As Form1.MyListviewItemsStruct
        Dim oitems As Form1.MyListviewItemsStruct

        oitems = New Form1.MyListviewItemsStruct
        oitems.Count = 2
        ReDim oitems.Item(1)

        oitems.ExtractDataOfSelectedItemOnly = False
        oitems.IsEndOfBranch = True
        oitems.CurrentlySelectedItem = -1

        With oitems.Item(0)
            .Index = 0
            .NameText = "FileName"
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With
        With oitems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 5
        End With

        ' The return value follows the same pattern as the other builders.
        InitializeFSUtilSparseSetFlagData = oitems

    End Function

End Module
