' Builds the net group option table once and returns the cached copy afterwards, through a Static
' flag and a Static cache. It has seven entries: GroupName and UserName(s) text boxes without
' switches, a colon-terminated Comment switch, Add and Delete check boxes that name each other, a
' Domain check box and a Help entry. The Item array is shared between the cache and every returned
' copy.
Option Compare Text
Option Strict On
Option Explicit On

Module Net_Group
    Public Function InitializeNetGroupData() As Form1.MyListviewItemsStruct

        Static IsAlreadyInitialized As Boolean = False
        Static CachedNetGroupData As Form1.MyListviewItemsStruct

        If Not IsAlreadyInitialized Then

            InitializeNetGroupData = Nothing
            InitializeNetGroupData.Count = 7
            ReDim InitializeNetGroupData.Item(InitializeNetGroupData.Count - 1)
            InitializeNetGroupData.ExtractDataOfSelectedItemOnly = False
            InitializeNetGroupData.IsEndOfBranch = True
            InitializeNetGroupData.CurrentlySelectedItem = -1
            InitializeNetGroupData.ParentName = "Net Group"

            Dim TempListviewItem As Form1.MyListviewItemStruct = Nothing

            TempListviewItem.Index = 0
            TempListviewItem.NameText = "GroupName"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
            TempListviewItem.QuoteIfSpace = True
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempListviewItem.SyntaxID = 3
            InitializeNetGroupData.Item(0) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 1
            ' UserName(s) sets no QuoteIfSpace, unlike GroupName and Comment, so it keeps the
            ' default from the reset.
            TempListviewItem.NameText = "UserName(s)"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempListviewItem.SyntaxID = 4
            InitializeNetGroupData.Item(1) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 2
            TempListviewItem.NameText = "Comment"
            TempListviewItem.Switch = "/comment:"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
            TempListviewItem.QuoteIfSpace = True
            ' Comment pairs a colon-ending switch with ConcatenateTextValueToPrevText, like
            ' entries 0 to 4 in Net_Accounts.
            TempListviewItem.ConcatenateTextValueToPrevText = True
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' SyntaxID does not follow slot order here: Comment in slot 2 has 6 while Add in slot
            ' 3 has 5, so SyntaxID order and array order differ.
            TempListviewItem.SyntaxID = 6
            InitializeNetGroupData.Item(2) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 3
            TempListviewItem.NameText = "Add"
            TempListviewItem.Switch = "/add"
            ' Add and Delete each name the other's switch in ExclusiveList, with a trailing "-".
            ' Changing either switch text leaves the pair out of step unless the other entry's
            ' ExclusiveList changes too.
            TempListviewItem.ExclusiveList = "/delete-"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempListviewItem.SyntaxID = 5
            InitializeNetGroupData.Item(3) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 4
            TempListviewItem.NameText = "Delete"
            TempListviewItem.Switch = "/delete"
            TempListviewItem.ExclusiveList = "/add-"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempListviewItem.SyntaxID = 7
            InitializeNetGroupData.Item(4) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 5
            TempListviewItem.NameText = "Domain"
            TempListviewItem.Switch = "/domain"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
            ' Domain alone takes the group 3 colour, as in Net_Accounts, while Add and Delete form
            ' group 2.
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            TempListviewItem.SyntaxID = 8
            InitializeNetGroupData.Item(5) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 6
            TempListviewItem.NameText = "Help"
            TempListviewItem.Switch = "help Group"
            TempListviewItem.ExecuteOnDBLClick = True
            TempListviewItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            TempListviewItem.IsHelpItem = True
            TempListviewItem.SyntaxID = 2
            InitializeNetGroupData.Item(6) = TempListviewItem

            IsAlreadyInitialized = True
            ' Fills the cache on the first call; from then on the flag set just above keeps the
            ' build block from running again.
            CachedNetGroupData = InitializeNetGroupData

        End If

        InitializeNetGroupData = CachedNetGroupData

    End Function

End Module
