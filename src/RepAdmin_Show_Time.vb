' Builds the row list for one command form. The five shared switch rows come from their own
' initializers and fill slots 0 to 4. One TextBox row, DSTimeValue, is then added at slot 5. The
' 21-slot working array is trimmed to the rows used and Count is set to match, so callers get six
' rows.
Option Explicit On
Option Strict On


Module RepAdmin_Show_Time
    Function InitializeRepAdminShowTimeData() As Form1.MyListviewItemsStruct


        Dim A_ListViewItem As Form1.MyListviewItemStruct
        Dim Result As New Form1.MyListviewItemsStruct


        Result.Item = New Form1.MyListviewItemStruct(20) {}


        Result.ExtractDataOfSelectedItemOnly = False

        Result.CurrentlySelectedItem = -1 'DONT Highlight Any



        Result.IsEndOfBranch = True





        A_ListViewItem = New Form1.MyListviewItemStruct

        Dim C As Integer = -1


        ' GroupID starts at 3 here and is incremented before use, so DSTimeValue gets SyntaxID 4.
        Dim GroupID As Integer = 3

        'Shared Switches
        C += 1
        Result.Item.SetValue(_RepAdmin_User_Shared_Switch.InitializeRepAdminUserSharedSwitchData, C)
        C += 1
        Result.Item.SetValue(_RepAdmin_Password_Shared_Switch.InitializeRepAdminPasswordSharedSwitchData, C)
        C += 1
        Result.Item.SetValue(_RepAdmin_RPC_Shared_Switch.InitializeRepAdminRPCSharedSwitchData, C)
        C += 1
        Result.Item.SetValue(_RepAdmin_LDAP_Shared_Switch.InitializeRepAdminLDAPSharedSwitchData, C)
        C += 1
        Result.Item.SetValue(_RepAdmin_CSV_Shared_Switch.InitializeRepAdminCSVSharedSwitchData, C)

        A_ListViewItem = Form1.InitializeMylisviewItemStruct


        C += 1
        GroupID += 1
        With A_ListViewItem
            .Index = C
            .NameText = "DSTimeValue"
            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = GroupID
        End With
        Result.Item.SetValue(A_ListViewItem, C)



        ' C holds the last filled index, 5, so ReDim Preserve keeps elements 0 to 5 and drops the
        ' 15 unused slots, and Count becomes 6.
        ReDim Preserve Result.Item(C)

        Result.Count = C + 1


        Return Result

    End Function
End Module
