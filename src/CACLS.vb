' Builds the fixed option list for the CACLS command: a required file name, the /T, /E and /C
' switches, the /G, /R, /P and /D user-rights switches, and a help entry. Each entry is written
' straight into a fixed slot of a nine-slot array. Nothing is trimmed afterwards, so the Count and
' the array size are both set by hand at the top. The list is marked IsEndOfBranch and starts with
' CurrentlySelectedItem at -1, as the other option-list builders do.
Option Compare Text

Module CACLS

    Public Function InitializeCACLSData() As Form1.MyListviewItemsStruct

        Dim InitializeCACLS As New Form1.MyListviewItemsStruct
        With InitializeCACLS
            ' Count must equal the array length: upper bound 8 gives slots 0 to 8 for the nine
            ' entries.
            .Count = 9
            .Item = New Form1.MyListviewItemStruct(8) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

        End With
        
        Dim mInitializeCACLS As Form1.MyListviewItemsStruct

        Dim mItem As Form1.MyListviewItemStruct
        mItem = New Form1.MyListviewItemStruct
        ' Each entry's Index equals the slot it is stored in. SyntaxID runs from 2 at slot 0 up to
        ' 10 at the help entry in slot 8.
        mItem.Index = 0
        mItem.NameText = "FileName"
        mItem.InputControlType = 1
        mItem.QuoteIfSpace = True
        ' The file name is the only entry here with a browse dialog, IsRequired and QuoteIfSpace,
        ' and the only one in colour group 4.
        mItem.BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
        mItem.IsRequired = True
        mItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        mItem.SyntaxID = 2
       
        InitializeCACLS.Item(0) = mItem

        ' The variable suffixes run one behind the slots, so mItem0 fills slot 1 and mItem7 fills
        ' slot 8. Fields not set here stay as New leaves them.
        Dim mItem0 As New Form1.MyListviewItemStruct
        mItem0.Index = 1
        mItem0.NameText = "ChangeCurrentDirectory&AllSubdirectories"
        mItem0.Switch = "/T"
        ' /T, /E and /C share InputControlType 2 and colour group 1. The file name and the four
        ' user-rights switches use type 1.
        mItem0.InputControlType = 2
        mItem0.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        mItem0.SyntaxID = 3

        InitializeCACLS.Item(1) = mItem0

        Dim mItem1 As New Form1.MyListviewItemStruct
        mItem1.Index = 2
        mItem1.NameText = "EditInsteadOfReplace"
        mItem1.Switch = "/E"
        mItem1.InputControlType = 2
        mItem1.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        mItem1.SyntaxID = 4

        InitializeCACLS.Item(2) = mItem1

        Dim mItem2 As New Form1.MyListviewItemStruct
        mItem2.Index = 3
        mItem2.NameText = "ContinueOnAccessDenied"
        mItem2.Switch = "/C"
        mItem2.InputControlType = 2
        mItem2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        mItem2.SyntaxID = 5

        InitializeCACLS.Item(3) = mItem2

        Dim mItem3 As New Form1.MyListviewItemStruct
        mItem3.Index = 4
        mItem3.NameText = "GrantAccessRightsToUser"
        mItem3.Switch = "/G"
        mItem3.InputControlType = 1
        mItem3.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        mItem3.SyntaxID = 6

        InitializeCACLS.Item(4) = mItem3

        Dim mItem4 As New Form1.MyListviewItemStruct
        mItem4.Index = 5
        mItem4.NameText = "RevokeAccessRightsOfUser(s)"
        mItem4.Switch = "/R"
        mItem4.InputControlType = 1
        mItem4.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        mItem4.SyntaxID = 7
        InitializeCACLS.Item(5) = mItem4

        Dim mItem5 As New Form1.MyListviewItemStruct
        mItem5.Index = 6
        mItem5.NameText = "ReplaceAccessRightsOfUser(s)"
        mItem5.Switch = "/P"
        mItem5.InputControlType = 1
        mItem5.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        mItem5.SyntaxID = 8
        InitializeCACLS.Item(6) = mItem5

        Dim mItem6 As New Form1.MyListviewItemStruct
        mItem6.Index = 7
        mItem6.NameText = "DenyAccessRightsToUser(s)"
        mItem6.Switch = "/D"
        mItem6.InputControlType = 1
        mItem6.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        mItem6.SyntaxID = 9
        InitializeCACLS.Item(7) = mItem6


        ' The help entry sets no InputControlType. It is the only entry here with
        ' ExecuteOnDBLClick and IsHelpItem.
        Dim mItem7 As New Form1.MyListviewItemStruct
        mItem7.Index = 8
        mItem7.NameText = "Help"
        mItem7.Switch = "/?"
        mItem7.ExecuteOnDBLClick = True
        mItem7.PermanentBgColor = globalHelpItemBackgroundColor_
        mItem7.IsHelpItem = True
        mItem7.SyntaxID = 10
        InitializeCACLS.Item(8) = mItem7
       
        mInitializeCACLS = InitializeCACLS
        Return mInitializeCACLS


    End Function
End Module
