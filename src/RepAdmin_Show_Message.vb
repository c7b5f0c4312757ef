' Builds the item table for a command that takes a Win32 error code or a directory-service event
' ID, placed after the five shared switches. Win32Error excludes both DSEventID and /NTDSMSG, and
' each of those excludes Win32Error. DSEventID and /NTDSMSG do not exclude each other, so the two
' can be combined. All three own items are marked required and share group 1's color. The work
' array is then trimmed to the eight items placed.
Option Compare Text

Friend Module RepAdmin_Show_Message
    Public Function InitializeRepAdminShowMessageData() As Form1.MyListviewItemsStruct
        Dim SubItemInitialization As Form1.MyListviewItemStruct
        Dim PopulateData As Form1.MyListviewItemsStruct

        With PopulateData
            .Item = New Form1.MyListviewItemStruct(20) {}
            .ExtractDataOfSelectedItemOnly = False
            .CurrentlySelectedItem = -1
            .IsEndOfBranch = True
        End With

        SubItemInitialization = New Form1.MyListviewItemStruct()



        Dim j As Integer = -1
        ' The counter is incremented before each use, so Win32Error, DSEventID and NTDSMSG receive
        ' SyntaxID 4, 5 and 6.
        Dim SyntaxID As Integer = 3

        ' Put Shared Switches at Beginning of Command Syntax
        j = j + 1
        PopulateData.Item(j) = _RepAdmin_User_Shared_Switch.InitializeRepAdminUserSharedSwitchData()
        j = j + 1
        PopulateData.Item(j) = _RepAdmin_Password_Shared_Switch.InitializeRepAdminPasswordSharedSwitchData()
        j = j + 1
        PopulateData.Item(j) = _RepAdmin_RPC_Shared_Switch.InitializeRepAdminRPCSharedSwitchData()
        j = j + 1
        PopulateData.Item(j) = _RepAdmin_LDAP_Shared_Switch.InitializeRepAdminLDAPSharedSwitchData()
        j = j + 1
        PopulateData.Item(j) = _RepAdmin_CSV_Shared_Switch.InitializeRepAdminCSVSharedSwitchData()

        ' Get Structure Defaults from Main Module
        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "Win32Error"
        ' The tokens use NameText for DSEventID and the Switch /NTDSMSG for the checkbox, because
        ' that item has a switch. A rename on either side has to be mirrored here.
        SubItemInitialization.ExclusiveList = "-DSEventID-/NTDSMSG-"
        SubItemInitialization.IsRequired = True
        SubItemInitialization.InputControlType = InputControlTypeEnum.TextBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "DSEventID"
        SubItemInitialization.ExclusiveList = "-Win32Error-"
        SubItemInitialization.IsRequired = True
        SubItemInitialization.InputControlType = InputControlTypeEnum.TextBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "NTDSMSG"
        ' This is the only own item with a switch; the two text boxes hold bare values.
        SubItemInitialization.Switch = "/NTDSMSG"
        SubItemInitialization.ExclusiveList = "-Win32Error-"
        SubItemInitialization.IsRequired = True
        SubItemInitialization.InputControlType = InputControlTypeEnum.CheckBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        ' j ends at 7, which leaves eight entries (0 to 7) and a Count of 8.
        ReDim Preserve PopulateData.Item(j)
        PopulateData.Count = j + 1

        InitializeRepAdminShowMessageData = PopulateData
    End Function
End Module
