' Builds, in memory, a tree of list entries that describe command-line verbs and their arguments;
' nothing here runs a command or touches the file system. Each module has one function that
' returns a new Form1.MyListviewItemsStruct. The three menu-level functions (Dirty, File,
' FileSystemInfo) fill each entry's SubListviewItems by calling a child function, so one call
' builds its whole branch. Leaf-level functions set IsEndOfBranch and describe argument slots with
' required, quoting, browse-dialog and help flags. No function changes shared state, so they can
' be called in any order.
Option Compare Text

Module FSUtil_Dirty
    ''' <summary>
    ''' Builds the two-entry menu whose entries carry the switches "query" and "set". Each entry's
    ''' sub-list comes from FSUtil_Dirty_Query or FSUtil_Dirty_Set, so both sub-lists are built
    ''' every time this runs.
    ''' </summary>
    Public Function InitializeFSUtilDirtyData() As Form1.MyListviewItemsStruct
        ' Assigning Nothing starts the return value from the type's default. Every field not set
        ' below (IsEndOfBranch, IsLeaf, BrowseDialogType and the like) keeps False, zero or
        ' Nothing.
        InitializeFSUtilDirtyData = Nothing
        With InitializeFSUtilDirtyData
            ' ReDim .Item(1) gives indexes 0 and 1, so there are two slots. Count = 2 must equal
            ' that length, and each entry's Index must equal its own slot; for example, the "set"
            ' entry sits at Item(1) with Index 1.
            ReDim .Item(1)
            .Count = 2
            ' This flag is True here and on the File and FileSystemInfo menu lists. It is False on
            ' every argument list in this file that sets IsEndOfBranch.
            .ExtractDataOfSelectedItemOnly = True

            ' -1 lies outside the 0 to Count-1 range of Item, so no entry matches it when the list
            ' is first built.
            .CurrentlySelectedItem = -1

            .Item(0).NameText = "Query"
            .Item(0).Switch = "query"
            ' Every menu entry in this file gets SyntaxID 3. Argument entries in the leaf lists
            ' start at 4 and count up in Index order.
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0
            .Item(0).SubListviewItems = FSUtil_Dirty_Query.InitializeFSUtilDirtyQueryData()

            .Item(1).NameText = "Set"
            .Item(1).Switch = "set"
            .Item(1).SyntaxID = 3
            .Item(1).Index = 1
            .Item(1).SubListviewItems = FSUtil_Dirty_Set.InitializeFSUtilDirtySetData()

        End With
    End Function
End Module


Module FSUtil_File_CreateNew
    ''' <summary>
    ''' Builds the "createnew" argument list: a file name and a length, both required, followed by a
    ''' help entry.
    ''' </summary>
    Public Function InitializeFSUtilFileCreateNewData() As Form1.MyListviewItemsStruct
        InitializeFSUtilFileCreateNewData = Nothing
        With InitializeFSUtilFileCreateNewData
            .Count = 3
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False

            ' IsEndOfBranch marks a leaf list. None of its entries set SubListviewItems, unlike
            ' the entries of the menu lists.
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "FileName"
                ' SaveFileDialog is used here and for NewFileName in FSUtil_HardLinkCreate. Every
                ' other file entry in this file uses OpenFileDialog, and volume or directory
                ' entries use FolderBrowserDialog.
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .InputControlType = 1
                ' QuoteIfSpace is set on the path entries and on User. Length, ShortName,
                ' DataLength and Offset leave it False.
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                ' Length leaves Switch, BrowseDialogType and QuoteIfSpace at their defaults, so
                ' the only input it carries is what is typed into its control.
                .NameText = "Length"


                .InputControlType = 1


                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            With .Item(2)
                .Index = 2
                .NameText = "Help"
                ' Every leaf list in this file ends with a help entry like this one. It has the
                ' "/?" switch, ExecuteOnDBLClick, IsHelpItem and the help background colour, but
                ' not IsRequired. Its SyntaxID is one past the last argument's, here 6 after 4 and
                ' 5.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With

        End With
    End Function
End Module


Module FSUtil_File_FindBySID
    ''' <summary>
    ''' Builds the "findbysid" argument list: a required User value, a required directory chosen
    ''' with a folder browser, then help.
    ''' </summary>
    Public Function InitializeFSUtilFileFindBySIDData() As Form1.MyListviewItemsStruct
        InitializeFSUtilFileFindBySIDData = Nothing
        With InitializeFSUtilFileFindBySIDData
            .Count = 3
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                ' User has no browse dialog, unlike the Directory entry below, but it still sets
                ' QuoteIfSpace and IsRequired.
                .NameText = "User"


                .InputControlType = 1
                .QuoteIfSpace = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Directory"
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog

                .InputControlType = 1
                .QuoteIfSpace = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With

        End With
    End Function
End Module


Module FSUtil_File_QueryAllocRanges
    ''' <summary>
    ''' Builds the "queryallocranges" list of four entries in this order: Offset, Length, FileName
    ''' and Help, with SyntaxID 4, 5, 6 and 7.
    ''' </summary>
    Public Function InitializeFSUtilFileQueryAllocRangesData() As Form1.MyListviewItemsStruct
        InitializeFSUtilFileQueryAllocRangesData = Nothing
        With InitializeFSUtilFileQueryAllocRangesData
            .Count = 4
            ReDim .Item(3)
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "Offset"
                ' Offset and Length are the only entries in this file whose Switch ends in "=".
                ' They are also the only ones that set ConcatenateTextValueToPrevText, and the
                ' same pair appears again in FSUtil_File_SetZeroData.
                .Switch = "offset="


                .InputControlType = 1
                .ConcatenateTextValueToPrevText = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Length"
                .Switch = "length="


                .InputControlType = 1

                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            ' Here FileName comes after the two switch entries, at Index 2. In CreateNew,
            ' SetShortName and SetValidData it is the first entry.
            With .Item(2)
                .Index = 2
                .NameText = "FileName"
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog


                .InputControlType = 1

                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With


            ' Help sits at Item(3), so ReDim .Item(3) and Count = 4 above include it. Adding an
            ' argument means growing both and renumbering the help entry's Index and SyntaxID.
            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With

        End With
    End Function
End Module

Module FSUtil_File_SetShortName
    ''' <summary>
    ''' Builds the "setshortname" list: a required file picked with an open dialog, a required
    ''' ShortName typed as plain text, then help.
    ''' </summary>
    Public Function InitializeFSUtilFileSetShortNameData() As Form1.MyListviewItemsStruct
        InitializeFSUtilFileSetShortNameData = Nothing
        With InitializeFSUtilFileSetShortNameData
            .Count = 3
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "FileName"
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog

                .InputControlType = 1
                .QuoteIfSpace = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                ' ShortName sets no Switch, browse dialog or QuoteIfSpace; only its typed value
                ' identifies it.
                .NameText = "ShortName"

                .InputControlType = 1
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With

        End With
    End Function
End Module

Module FSUtil_File_SetValidData
    ''' <summary>
    ''' Builds the "setvaliddata" list. It has the same shape and flags as SetShortName: a file from
    ''' an open dialog, then a plain required value, then help.
    ''' </summary>
    Public Function InitializeFSUtilFileSetValidDataData() As Form1.MyListviewItemsStruct
        InitializeFSUtilFileSetValidDataData = Nothing
        With InitializeFSUtilFileSetValidDataData
            .Count = 3
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "FileName"
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog


                .InputControlType = 1
                .QuoteIfSpace = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                ' DataLength, like Length in CreateNew, is a required bare value with no switch,
                ' dialog or quoting.
                .NameText = "DataLength"


                .InputControlType = 1
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With

        End With
    End Function
End Module

Module FSUtil_File_SetZeroData
    ''' <summary>
    ''' The "setzerodata" list matches QueryAllocRanges entry for entry, with the same names,
    ''' switches, flags and SyntaxID 4 to 7. Only the verb that links to it differs.
    ''' </summary>
    Public Function InitializeFSUtilFileSetZeroDataData() As Form1.MyListviewItemsStruct
        InitializeFSUtilFileSetZeroDataData = Nothing
        With InitializeFSUtilFileSetZeroDataData
            .Count = 4
            ReDim .Item(3)
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            ' Offset, with its "offset=" switch and ConcatenateTextValueToPrevText, is first and
            ' must stay ahead of Length to keep Index and SyntaxID in step.
            With .Item(0)
                .Index = 0
                .NameText = "Offset"
                .Switch = "offset="

                .InputControlType = 1
                .ConcatenateTextValueToPrevText = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Length"
                .Switch = "length="


                .InputControlType = 1

                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            With .Item(2)
                .Index = 2
                .NameText = "FileName"
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog


                .InputControlType = 1

                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With


            ' The help entry again takes the slot after the last argument: Index 3 and SyntaxID 7.
            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With

        End With
    End Function
End Module


Module FSUtil_File
    ''' <summary>
    ''' Builds the six-verb File menu. Each entry's Switch is the lower-case form of its NameText,
    ''' for example "SetZeroData" becomes "setzerodata". Its sub-list comes from the matching
    ''' FSUtil_File_ function above, so one call builds all six leaf lists.
    ''' </summary>
    Public Function InitializeFSUtilFileData() As Form1.MyListviewItemsStruct
        InitializeFSUtilFileData = Nothing
        With InitializeFSUtilFileData
            ' ReDim .Item(5) gives six slots, matching Count = 6 and Index values 0 to 5.
            ReDim .Item(5)
            .Count = 6
            .ExtractDataOfSelectedItemOnly = True

            .CurrentlySelectedItem = -1

            .Item(0).NameText = "CreateNew"
            .Item(0).Switch = "createnew"
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0
            .Item(0).SubListviewItems = FSUtil_File_CreateNew.InitializeFSUtilFileCreateNewData()

            .Item(1).NameText = "FindBySID"
            .Item(1).Switch = "findbysid"
            .Item(1).SyntaxID = 3
            .Item(1).Index = 1
            .Item(1).SubListviewItems = FSUtil_File_FindBySID.InitializeFSUtilFileFindBySIDData()

            .Item(2).NameText = "QueryAllocRanges"
            .Item(2).Switch = "queryallocranges"
            .Item(2).SyntaxID = 3
            .Item(2).Index = 2
            .Item(2).SubListviewItems = FSUtil_File_QueryAllocRanges.InitializeFSUtilFileQueryAllocRangesData()

            .Item(3).NameText = "SetShortName"
            .Item(3).Switch = "setshortname"
            .Item(3).SyntaxID = 3
            .Item(3).Index = 3
            .Item(3).SubListviewItems = FSUtil_File_SetShortName.InitializeFSUtilFileSetShortNameData()

            .Item(4).NameText = "SetValidData"
            .Item(4).Switch = "setvaliddata"
            .Item(4).SyntaxID = 3
            .Item(4).Index = 4
            .Item(4).SubListviewItems = FSUtil_File_SetValidData.InitializeFSUtilFileSetValidDataData()

            .Item(5).NameText = "SetZeroData"
            .Item(5).Switch = "setzerodata"
            .Item(5).SyntaxID = 3
            .Item(5).Index = 5
            ' Item(5) is the last slot. Adding a verb would need ReDim .Item(6), Count = 7 and
            ' Index 6 on the new entry.
            .Item(5).SubListviewItems = FSUtil_File_SetZeroData.InitializeFSUtilFileSetZeroDataData()
        End With
    End Function
End Module

Module FSUtil_FileSystemInfo_DriveType
    ''' <summary>
    ''' Builds the "drivetype" list: one required volume or path chosen with a folder browser, then
    ''' help at SyntaxID 5.
    ''' </summary>
    Public Function InitializeFSUtilFileSystemInfoDriveTypeData() As Form1.MyListviewItemsStruct
        InitializeFSUtilFileSystemInfoDriveTypeData = Nothing
        With InitializeFSUtilFileSystemInfoDriveTypeData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                ' The DriveType, NTFSInfo, Statistics and VolumeInfo functions all build this same
                ' Volume/PathName entry with the same flags. Each function builds its own copy, so
                ' a change here must be repeated in the other three.
                .NameText = "Volume/PathName"
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog

                .InputControlType = 1
                .QuoteIfSpace = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 5
            End With

        End With
    End Function
End Module

Module FSUtil_FileSystemInfo_NTFSInfo
    ''' <summary>
    ''' Builds the "ntfsinfo" list, with the same two entries and flags as DriveType.
    ''' </summary>
    Public Function InitializeFSUtilFileSystemInfoNTFSInfoData() As Form1.MyListviewItemsStruct
        InitializeFSUtilFileSystemInfoNTFSInfoData = Nothing
        With InitializeFSUtilFileSystemInfoNTFSInfoData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "Volume/PathName"
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog

                .InputControlType = 1
                .QuoteIfSpace = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 5
            End With

        End With
    End Function
End Module

Module FSUtil_FileSystemInfo_Statistics
    ''' <summary>
    ''' Builds the "statistics" list, with the same two entries and flags as DriveType.
    ''' </summary>
    Public Function InitializeFSUtilFileSystemInfoStatisticsData() As Form1.MyListviewItemsStruct
        InitializeFSUtilFileSystemInfoStatisticsData = Nothing
        With InitializeFSUtilFileSystemInfoStatisticsData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "Volume/PathName"
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog

                .InputControlType = 1
                .QuoteIfSpace = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 5
            End With

        End With
    End Function
End Module

Module FSUtil_FileSystemInfo_VolumeInfo
    ''' <summary>
    ''' Builds the "volumeinfo" list, with the same two entries and flags as DriveType.
    ''' </summary>
    Public Function InitializeFSUtilFileSystemInfoVolumeInfoData() As Form1.MyListviewItemsStruct
        InitializeFSUtilFileSystemInfoVolumeInfoData = Nothing
        With InitializeFSUtilFileSystemInfoVolumeInfoData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "Volume/PathName"
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog

                .InputControlType = 1
                .QuoteIfSpace = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 5
            End With

        End With
    End Function
End Module

Module FSUtil_FileSystemInfo
    ''' <summary>
    ''' Builds the five-entry FileSystemInfo menu: Drives, plus four verbs whose sub-lists come from
    ''' the four functions above.
    ''' </summary>
    Public Function InitializeFSUtilFileSystemInfoData() As Form1.MyListviewItemsStruct
        InitializeFSUtilFileSystemInfoData = Nothing
        With InitializeFSUtilFileSystemInfoData
            ' ReDim .Item(4) gives five slots, matching Count = 5.
            ReDim .Item(4)
            .Count = 5
            .ExtractDataOfSelectedItemOnly = True

            .CurrentlySelectedItem = -1


            .Item(0).NameText = "Drives"
            .Item(0).Switch = "drives"
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0
            ' Drives is the only menu entry in this file without SubListviewItems. Instead it sets
            ' IsLeaf and ExecuteOnDBLClick; apart from Drives, only help entries set
            ' ExecuteOnDBLClick.
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).IsLeaf = True

            .Item(1).NameText = "DriveType"
            .Item(1).Switch = "drivetype"
            .Item(1).SyntaxID = 3
            .Item(1).Index = 1
            .Item(1).SubListviewItems = FSUtil_FileSystemInfo_DriveType.InitializeFSUtilFileSystemInfoDriveTypeData()

            .Item(2).NameText = "VolumeInfo"
            .Item(2).Switch = "volumeinfo"
            .Item(2).SyntaxID = 3
            .Item(2).Index = 2
            .Item(2).SubListviewItems = FSUtil_FileSystemInfo_VolumeInfo.InitializeFSUtilFileSystemInfoVolumeInfoData()

            .Item(3).NameText = "NTFSInfo"
            .Item(3).Switch = "ntfsinfo"
            .Item(3).SyntaxID = 3
            .Item(3).Index = 3
            .Item(3).SubListviewItems = FSUtil_FileSystemInfo_NTFSInfo.InitializeFSUtilFileSystemInfoNTFSInfoData()

            .Item(4).NameText = "Statistics"
            .Item(4).Switch = "statistics"
            .Item(4).SyntaxID = 3
            .Item(4).Index = 4
            .Item(4).SubListviewItems = FSUtil_FileSystemInfo_Statistics.InitializeFSUtilFileSystemInfoStatisticsData()
        End With
    End Function
End Module

Module FSUtil_HardLinkCreate
    ''' <summary>
    ''' Builds an argument list with a new file name from a save dialog and an existing file from an
    ''' open dialog, both required and quoted, then help.
    ''' </summary>
    Public Function InitializeFSUtilHardLinkCreateData() As Form1.MyListviewItemsStruct
        InitializeFSUtilHardLinkCreateData = Nothing
        With InitializeFSUtilHardLinkCreateData
            .Count = 3
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "NewFileName"
                ' NewFileName comes first at Index 0 and ExistingFileName second at Index 1. Their
                ' SyntaxID values, 4 and 5, follow the same order.
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog


                .InputControlType = 1
                .QuoteIfSpace = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                .NameText = "ExistingFileName"
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog

                .InputControlType = 1
                .QuoteIfSpace = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With
        End With
    End Function
End Module

Module FSUtil_ObjectID_Create
    ''' <summary>
    ''' Builds a two-entry argument list: one required file picked with an open dialog and quoted if
    ''' it contains spaces, then help.
    ''' </summary>
    Public Function InitializeFSUtilObjectIDCreateData() As Form1.MyListviewItemsStruct
        InitializeFSUtilObjectIDCreateData = Nothing
        With InitializeFSUtilObjectIDCreateData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "FileName"
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog

                .InputControlType = 1
                .QuoteIfSpace = True

                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            ' The help entry takes Index 1 and SyntaxID 5, one past the single argument, which is
            ' the same layout as the four FileSystemInfo leaf lists.
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 5
            End With

        End With
    End Function
End Module
