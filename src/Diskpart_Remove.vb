' Builds the four options of this list: DriveLetter and MountPoint take typed values, while All
' and Dismount are bare switches. The first three items each name the other two in ExclusiveList,
' forming one group. Dismount stands outside that group.
Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Remove
    Public Function InitializeDiskpartRemoveData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        ' Count = 4 gives a ReDim bound of 3, so Item(0) to Item(3) exist.
        myTmpListviewItems.Count = 4
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = False
        myTmpListviewItems.IsEndOfBranch = True
        myTmpListviewItems.CurrentlySelectedItem = -1

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 0
        myTmpListviewItem.NameText = "DriveLetter"
        myTmpListviewItem.Switch = "letter="
        myTmpListviewItem.ConcatenateTextValueToPrevText = True
        ' ExclusiveList joins the other group members' Switch texts, each followed by '-'. Here
        ' that is 'mount=' and 'all'; MountPoint lists 'letter=' and 'all', and All lists
        ' 'letter=' and 'mount='.
        myTmpListviewItem.ExclusiveList = "mount=-all-"
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.QuoteIfSpace = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 4
        myTmpListviewItems.Item(0) = myTmpListviewItem

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 1
        myTmpListviewItem.NameText = "MountPoint"
        myTmpListviewItem.Switch = "mount="
        myTmpListviewItem.ExclusiveList = "letter=-all-"
        myTmpListviewItem.ConcatenateTextValueToPrevText = True
        ' MountPoint is the only item in this list with a browse dialog, and it is set to folder
        ' browsing.
        myTmpListviewItem.BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.QuoteIfSpace = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 5
        myTmpListviewItems.Item(1) = myTmpListviewItem

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 2
        myTmpListviewItem.NameText = "All"
        myTmpListviewItem.Switch = "all"
        myTmpListviewItem.ExclusiveList = "letter=-mount=-"
        ' All and Dismount both use InputControlType 2 and leave the concatenate and QuoteIfSpace
        ' flags False. Their Switch texts carry no '='.
        myTmpListviewItem.InputControlType = 2
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 6
        myTmpListviewItems.Item(2) = myTmpListviewItem

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 3
        myTmpListviewItem.NameText = "Dismount"
        myTmpListviewItem.Switch = "dismount"
        ' Dismount sets no ExclusiveList, so the reset above leaves that field unset.
        myTmpListviewItem.InputControlType = 2
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 7
        myTmpListviewItems.Item(3) = myTmpListviewItem

        InitializeDiskpartRemoveData = myTmpListviewItems
    End Function
End Module
