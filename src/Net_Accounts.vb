' Builds the option table for net accounts once and serves it from a cache afterwards. Two Static
' locals hold the state: a flag that turns True after the first build, and the built
' Form1.MyListviewItemsStruct. Every call ends by returning the cached value. The table has five
' colon-terminated TextBox switches that set ConcatenateTextValueToPrevText, a Domain CheckBox,
' and a Help entry whose Switch is a help command rather than a flag.
Option Compare Text
Option Strict On
Option Explicit On

Module Net_Accounts
    Public Function InitializeNetAccountsData() As Form1.MyListviewItemsStruct

        ' Static locals keep their values between calls for the life of the program, so the block
        ' below runs only on the first call; later calls go straight to the final assignment.
        Static IsAlreadyInitialized As Boolean = False
        ' Each returned structure is a copy of this cache, but its Item array is a reference type,
        ' so every copy shares the same array. A caller that edits Item(n) changes what every
        ' later call returns, while editing Count or CurrentlySelectedItem on its own copy does
        ' not.
        Static CachedNetAccountsData As Form1.MyListviewItemsStruct

        If Not IsAlreadyInitialized Then

            InitializeNetAccountsData = Nothing
            InitializeNetAccountsData.Count = 7
            ReDim InitializeNetAccountsData.Item(InitializeNetAccountsData.Count - 1)
            InitializeNetAccountsData.ExtractDataOfSelectedItemOnly = False
            InitializeNetAccountsData.IsEndOfBranch = True

            ' -1 is stored in the cache once, and since each caller gets a copy of the structure,
            ' every call still returns -1 here whatever earlier callers did to their copies.
            InitializeNetAccountsData.CurrentlySelectedItem = -1

            InitializeNetAccountsData.ParentName = "Net Accounts"


            Dim TempListviewItem As Form1.MyListviewItemStruct = Nothing
            TempListviewItem.Index = 0
            TempListviewItem.NameText = "ForceLogOff"
            ' The switch ends in a colon and ConcatenateTextValueToPrevText is set, the pattern
            ' shared by entries 0 to 4.
            TempListviewItem.Switch = "/forcelogoff:"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
            TempListviewItem.QuoteIfSpace = True
            TempListviewItem.ConcatenateTextValueToPrevText = True
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempListviewItem.SyntaxID = 3
            InitializeNetAccountsData.Item(0) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 1
            TempListviewItem.NameText = "MinPwdLenth"
            TempListviewItem.Switch = "/minpwlen:"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
            TempListviewItem.QuoteIfSpace = True
            TempListviewItem.ConcatenateTextValueToPrevText = True
            ' Entries 1 to 4 use the group 2 colour, ForceLogOff uses group 1 and Domain uses
            ' group 3, so the colours split the list into three bands.
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempListviewItem.SyntaxID = 4
            InitializeNetAccountsData.Item(1) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 2
            TempListviewItem.NameText = "MaxPwdAge"
            TempListviewItem.Switch = "/maxpwage:"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
            TempListviewItem.QuoteIfSpace = True
            TempListviewItem.ConcatenateTextValueToPrevText = True
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempListviewItem.SyntaxID = 5
            InitializeNetAccountsData.Item(2) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 3
            TempListviewItem.NameText = "MinPwdAge"
            TempListviewItem.Switch = "/minpwage:"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
            TempListviewItem.QuoteIfSpace = True
            TempListviewItem.ConcatenateTextValueToPrevText = True
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempListviewItem.SyntaxID = 6
            InitializeNetAccountsData.Item(3) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 4
            TempListviewItem.NameText = "UniquePwd"
            TempListviewItem.Switch = "/uniquepw:"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
            TempListviewItem.QuoteIfSpace = True
            TempListviewItem.ConcatenateTextValueToPrevText = True
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempListviewItem.SyntaxID = 7
            InitializeNetAccountsData.Item(4) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 5
            TempListviewItem.NameText = "Domain"
            TempListviewItem.Switch = "/domain"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            TempListviewItem.SyntaxID = 8
            InitializeNetAccountsData.Item(5) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 6
            TempListviewItem.NameText = "Help"
            ' The Help Switch holds a two-word command. Its SyntaxID of 2 is lower than the 3 to 8
            ' of the entries before it, though it sits in the last slot.
            TempListviewItem.Switch = "help Accounts"
            TempListviewItem.ExecuteOnDBLClick = True
            TempListviewItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            TempListviewItem.IsHelpItem = True
            TempListviewItem.SyntaxID = 2
            InitializeNetAccountsData.Item(6) = TempListviewItem

            IsAlreadyInitialized = True
            ' Stores the finished table in the cache; the final assignment then copies it back, so
            ' the first call returns the same value as every later one.
            CachedNetAccountsData = InitializeNetAccountsData

        End If

        InitializeNetAccountsData = CachedNetAccountsData

    End Function
End Module
