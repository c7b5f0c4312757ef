' Builds the item table for a command whose own options are a free-text TransportDN and a /verbose
' checkbox, placed after the five shared switches. Neither item is required or listed as
' exclusive, so both are optional and independent of each other. The 21-slot work array is cut
' down to the seven items used, and Count is set to match.
Option Compare Text

Friend Module RepAdmin_Show_ISM
    Public Function InitializeRepAdminShowISMData() As Form1.MyListviewItemsStruct
        Dim SubItemInitialization As Form1.MyListviewItemStruct
        Dim PopulateData As Form1.MyListviewItemsStruct

        With PopulateData
            ' Bounds 0 to 20 leave spare room; only slots 0 to 6 are filled.
            .Item = New Form1.MyListviewItemStruct(20) {}
            .ExtractDataOfSelectedItemOnly = False
            .CurrentlySelectedItem = -1
            .IsEndOfBranch = True
        End With

        SubItemInitialization = New Form1.MyListviewItemStruct()



        Dim j As Integer = -1
        ' The counter is incremented before each use, so TransportDN gets SyntaxID 4 and Verbose
        ' gets 5.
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
        ' Unlike Verbose, TransportDN has no Switch, so only its typed value identifies it.
        SubItemInitialization.NameText = "TransportDN"
        SubItemInitialization.InputControlType = InputControlTypeEnum.TextBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        SubItemInitialization = Form1.InitializeMylisviewItemStruct()
        j = j + 1
        SyntaxID = SyntaxID + 1
        SubItemInitialization.Index = j
        SubItemInitialization.NameText = "Verbose"
        SubItemInitialization.Switch = "/verbose"
        SubItemInitialization.InputControlType = InputControlTypeEnum.CheckBox
        SubItemInitialization.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
        SubItemInitialization.SyntaxID = SyntaxID
        PopulateData.Item(j) = SubItemInitialization

        ' j is 6 here, so seven items remain and Count becomes 7.
        ReDim Preserve PopulateData.Item(j)
        PopulateData.Count = j + 1

        InitializeRepAdminShowISMData = PopulateData
    End Function
End Module
