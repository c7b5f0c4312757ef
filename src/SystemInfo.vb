' Builds the seven listview rows for SystemInfo as one Form1.MyListviewItemsStruct. The data is
' built on the first call only. It is then kept in Static locals, so every later call returns the
' stored data without building it again. Each row carries its switch text, an input control type
' code, a background colour group and a SyntaxID. Only the OutputFormat row fills a combo list.
Option Compare Text
Module SystemInfo

#Region "SystemInfo Dynamic Data Applied to Listview"

    Function InitializeSystemInfoData() As Form1.MyListviewItemsStruct

        ' Both locals are Static, so they live across calls. The flag is set only after
        ' SystemInfoData has been assigned, so if building throws, the flag stays False and the
        ' next call starts over.
        Static b_AlreadyInitialized As Boolean = False
        Static SystemInfoData As Form1.MyListviewItemsStruct


        If Not b_AlreadyInitialized = True Then
            Dim AppData As New Form1.MyListviewItemsStruct
            Dim tempItem As Form1.MyListviewItemStruct

            With AppData
                ' 7 - 1 + 1 gives a Count of 7, and ReDim to Count - 1 sizes Item to slots 0
                ' through 6, one per row below. Adding a row means raising the 7 and filling the
                ' new slot.
                .Count = 7 - 1 + 1
                ReDim .Item(.Count - 1)
                .ExtractDataOfSelectedItemOnly = False  'Meaning True = Suppress extraction of data of items with blank ParentName/GroupName if not selected in Listview. ParentName, if applicable is mandatory
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1
                .ParentName = "SystemInfo"

                ' Each row starts from a New struct so that fields set on an earlier row, such as
                ' ComboBoxItems or BrowseDialogType, do not carry into it. Index matches the array
                ' slot, and SyntaxID runs two above Index in every row here.
                tempitem = New Form1.MyListviewItemStruct
                With tempitem
                    .Index = 0
                    .NameText = "RemoteSystem"
                    .Switch = "/S"
                    .InputControlType = 1
                    .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                    .SyntaxID = 2
                End With
                .Item(0) = tempitem


    

                tempitem = New Form1.MyListviewItemStruct
                With tempitem
                    .Index = 1
                    .NameText = "User"
                    .Switch = "/U"
                    .InputControlType = 1
                    .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                    .SyntaxID = 3
                End With
                .Item(1) = tempitem

                tempitem = New Form1.MyListviewItemStruct
                With tempitem
                    .Index = 2
                    .NameText = "Password"
                    .Switch = "/P"
                    .InputControlType = 1
                    .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                    .SyntaxID = 4
                End With
                .Item(2) = tempitem

                tempitem = New Form1.MyListviewItemStruct
                With tempitem
                    .Index = 3
                    .NameText = "OutputFormat"
                    .Switch = "/FO"
                    .InputControlType = 4
                    ' A Count of 3 with ReDim to 2 gives combo slots 0 to 2. Each entry pairs the
                    ' text shown in NameText with a lowercase Switch value.
                    .ComboBoxItems.Count = 3
                    ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                    .ComboBoxItems.Item(0).NameText = "Table"
                    .ComboBoxItems.Item(0).Switch = "table"

                    .ComboBoxItems.Item(1).NameText = "List"
                    .ComboBoxItems.Item(1).Switch = "list"

                    .ComboBoxItems.Item(2).NameText = "CSV"
                    .ComboBoxItems.Item(2).Switch = "csv"
                    .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                    .SyntaxID = 5
                End With
                .Item(3) = tempitem

                tempitem = New Form1.MyListviewItemStruct
                With tempitem
                    .Index = 4
                    .NameText = "NoColumnHeader"
                    .Switch = "/NH"
                    .InputControlType = 2
                    .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                    .SyntaxID = 6
                End With
                .Item(4) = tempitem

                tempitem = New Form1.MyListviewItemStruct
                With tempitem
                    .Index = 5
                    .NameText = "OutputToFile"
                    ' The switch is the redirection character rather than a slash option. A save
                    ' dialog supplies the path, and QuoteIfSpace marks it for quoting when it
                    ' contains spaces.
                    .Switch = ">"
                    .InputControlType = 1
                    .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                    .QuoteIfSpace = True
                    .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                    .SyntaxID = 7
                End With
                .Item(5) = tempitem

                tempitem = New Form1.MyListviewItemStruct
                With tempitem
                    ' Help sets no InputControlType and is the only row marked IsHelpItem and
                    ' ExecuteOnDBLClick. It takes the help colour instead of a group colour.
                    .Index = 6
                    .NameText = "Help"
                    .Switch = "/?"
                    .ExecuteOnDBLClick = True
                    .PermanentBgColor = globalHelpItemBackgroundColor_
                    .IsHelpItem = True
                    .SyntaxID = 8
                End With
                .Item(6) = tempitem

            End With

            SystemInfoData = AppData
            b_AlreadyInitialized = True
        End If

            Return SystemInfoData
    End Function

#End Region

End Module
