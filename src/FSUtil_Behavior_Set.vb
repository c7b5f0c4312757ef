Option Compare Text

''' <summary>
''' Returns the "FSUtil Behavior Set" list of seven entries. Six of them are settings and the last
''' is Help, each with its own SyntaxID from 4 to 10. A setting takes its value from a No/Yes combo
''' box or from a text box, and the combo box sends the paired Switch. The list is an end of branch
''' with no sub-lists, and every setting shares one background colour while Help uses the help
''' colour. Nested With blocks fill each array element in place inside the returned structure.
''' </summary>
Module FSUtil_Behavior_Set


    ''' <summary>
    ''' Six settable behaviours plus help, and each setting is marked ExclusiveToAll.
    ''' </summary>
    Function InitializeFSUtilBehaviorSetData() As Form1.MyListviewItemsStruct


        ' With on the function name works on the return value, so each nested With .Item(n) below
        ' writes into that value's array elements.
        With InitializeFSUtilBehaviorSetData
            ' ReDim .Item(6) gives slots 0 to 6 for Count 7. Each two-entry combo uses ReDim
            ' .Item(1) in the same way.
            ReDim .Item(6)
            .Count = 7
            .ExtractDataOfSelectedItemOnly = False
            ' No entry here sets SubListviewItems, which matches the IsEndOfBranch flag.
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            ' Unlike the top Diskpart list, this one sets a ParentName label.
            .ParentName = "FSUtil Behavior Set"
            With .Item(0)
                .Index = 0
                .NameText = "Disable8dot3"
                .Switch = "disable8dot3"
                .ExclusiveToAll = True
                ' ComboBoxPairs shows No and Yes but sends the paired Switch, so choosing Yes
                ' yields disable8dot3 followed by 1.
                .InputControlType = InputControlTypeEnum.ComboBox
                ' Count is set before the ReDim, and ReDim does not reset it, so the two lines can
                ' come in either order as long as Count stays 2.
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "No"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Yes"
                .ComboBoxItems.Item(1).Switch = "1"
                ' All six settings take group-1 colouring, which sets them apart from the Help
                ' entry below.
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                .NameText = "AllowExtendedCharSet"
                .Switch = "allowextchar"
                .InputControlType = InputControlTypeEnum.ComboBox
                .ExclusiveToAll = True
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "No"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Yes"
                .ComboBoxItems.Item(1).Switch = "1"
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            With .Item(2)
                .Index = 2
                .NameText = "DisableLastAccess"
                .Switch = "disablelastaccess"
                .InputControlType = InputControlTypeEnum.ComboBox
                .ExclusiveToAll = True
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "No"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Yes"
                .ComboBoxItems.Item(1).Switch = "1"
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(3)
                .Index = 3
                .NameText = "QuotaNotify"
                .Switch = "quotanotify"
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveToAll = True
                ' Reads Item(2)'s list from the return value, so Item(2) must be filled before
                ' this line.
                .ComboBoxItems = InitializeFSUtilBehaviorSetData.Item(2).ComboBoxItems
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(4)
                .Index = 4
                .NameText = "MasterFileTableZone"
                ' No ComboBoxItems are set here, so the entry keeps the default list.
                .Switch = "mftzone"
                ' mftzone and memoryusage take a typed value rather than a No/Yes pair.
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveToAll = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(5)
                .Index = 5
                .NameText = "memoryusage"
                .Switch = "memoryusage"
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveToAll = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(6)
                .Index = 6
                .NameText = "Help"
                .Switch = "/?"
                ' Help is the only entry in this list that runs on double-click, and the six
                ' settings leave that flag False.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' Help is last, with SyntaxID 10.
                .SyntaxID = 10
            End With

        End With

    End Function


End Module
