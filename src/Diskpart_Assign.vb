Option Strict On

Module Diskpart_Assign
    ''' <summary>
    ''' Two optional items, drive letter and mount point, which exclude each other so at most one
    ''' reaches the line.
    ''' </summary>
    Public Function InitializeDiskpartAssignData() As Form1.MyListviewItemsStruct
        Dim MyListview As New Form1.MyListviewItemsStruct

        With MyListview
            .Count = 2 '<--- Number of items in listview
            ReDim .item(.Count - 1) 'zero is the first array so - 1
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            'Drive Letter
            Dim DriveLetter As New Form1.MyListviewItemStruct
            With DriveLetter
                .Index = 0
                .NameText = "DriveLetter"
                ' The value follows "letter=" directly, for example "letter=E".
                .Switch = "letter="
                .ConcatenateTextValueToPrevText = True
                .ExclusiveList = "mount=-"
                .InputControlType = 1  ' this item has a textbox below it.
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            .item(0) = DriveLetter

            'Mount Point
            Dim MountPoint As New Form1.MyListviewItemStruct
            With MountPoint
                .Index = 1
                .NameText = "MountPoint"
                .Switch = "mount="
                .ExclusiveList = "letter=-" 'Allow only one of these 2 commands, not both.
                .ConcatenateTextValueToPrevText = True
                ' The folder browser picks the mount point folder.
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                .InputControlType = 1  ' this item has a textbox below it.
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            .item(1) = MountPoint
        End With

        Return MyListview
    End Function
End Module
