' Builds the net continue option table once, caches it in two Static locals, and returns the
' cached copy on every call. The table has a required, space-quoted Service TextBox and a Help
' entry.
Option Compare Text
Option Strict On
Option Explicit On

Module Net_Continue
    Public Function InitializeNetContinueData() As Form1.MyListviewItemsStruct

        Static IsAlreadyInitialized As Boolean = False
        Static CachedNetContinueData As Form1.MyListviewItemsStruct

        ' Only the first call enters this block. After it the flag stays True and the table is
        ' never rebuilt, so the entries can change between calls only through the shared Item
        ' array.
        If Not IsAlreadyInitialized Then

            InitializeNetContinueData = Nothing
            InitializeNetContinueData.Count = 2
            ReDim InitializeNetContinueData.Item(InitializeNetContinueData.Count - 1)
            InitializeNetContinueData.ExtractDataOfSelectedItemOnly = False
            InitializeNetContinueData.IsEndOfBranch = True

            InitializeNetContinueData.CurrentlySelectedItem = -1

            InitializeNetContinueData.ParentName = "Net Continue"


            Dim TempListviewItem As Form1.MyListviewItemStruct = Nothing

            TempListviewItem.Index = 0
            TempListviewItem.NameText = "Service"
            TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
            ' Service is required and sets no Switch.
            TempListviewItem.IsRequired = True
            TempListviewItem.QuoteIfSpace = True
            TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempListviewItem.SyntaxID = 3
            InitializeNetContinueData.Item(0) = TempListviewItem

            TempListviewItem = Nothing
            TempListviewItem.Index = 1
            TempListviewItem.NameText = "Help"
            TempListviewItem.Switch = "help Continue"
            TempListviewItem.ExecuteOnDBLClick = True
            TempListviewItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            TempListviewItem.IsHelpItem = True
            TempListviewItem.SyntaxID = 2
            InitializeNetContinueData.Item(1) = TempListviewItem

            IsAlreadyInitialized = True
            CachedNetContinueData = InitializeNetContinueData

        End If

        ' Copies the cache into the result; the structure fields are copied, but Item still refers
        ' to the cached array.
        InitializeNetContinueData = CachedNetContinueData

    End Function
End Module
