Option Compare Text
Option Explicit On
Option Strict On

Module Net_Share_Delete
    ''' <summary>
    ''' Option list for deleting a share: the share, device or path to remove, a fixed /delete
    ''' switch, and help.
    ''' </summary>
    Public Function InitializeNetShareDeleteData() As Form1.MyListviewItemsStruct
        ' The result is filled through the function's implicit return variable, so each call
        ' builds the whole list anew.
        With InitializeNetShareDeleteData
            .Count = 3
            ' Count is set before the ReDim because the array is sized from it: Count 3 gives
            ' Item(0) through Item(2), so adding an item means raising Count as well.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' A value of -1 stands for no item being selected when the list is first built.
            .CurrentlySelectedItem = -1
            .ParentName = "Net Share"
            With .Item(0)
                ' Each Index equals the item's position in the array.
                .Index = 0
                .NameText = "Share/device/Path"
                .InputControlType = InputControlTypeEnum.TextBox
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetShare_11_SWITCH_TextBox
            End With
            With .Item(1)
                .Index = 1
                .NameText = "Delete"
                .Switch = "/delete"
                ' This item starts checked, is read-only and is required, because this list only
                ' builds delete commands.
                .IsCheckedInListview = True
                .IsChecked = True
                .InputControlType = InputControlTypeEnum.CheckBox
                .IsReadOnly = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetShare_12_SWITCH_Checkbox
            End With
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "help Share"
                .ExecuteOnDBLClick = True
                ' The help item takes the help background rather than the group colour that items
                ' 0 and 1 share, which sets it apart from the options.
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = enumSyntaxTypeID.StandardHelpSwitch_1
            End With
        End With
    End Function
End Module
