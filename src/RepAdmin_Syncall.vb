' Builds the row list for a form with the five shared switch rows in slots 0 to 4. Three TextBox
' rows, DC, NamingContext and Flags, follow in slots 5 to 7, all using
' globalItemGroup_4_BackgroundColoR_. No row set here has an ExclusiveList, a Switch or
' ComboBoxItems. The 21-slot array is trimmed to eight rows, and Count is set to 8.
Option Explicit On
Option Strict On


Module RepAdmin_Syncall
    Function InitializeRepAdminSyncallData() As Form1.MyListviewItemsStruct


        Dim A_ListViewItem As Form1.MyListviewItemStruct
        Dim Result As New Form1.MyListviewItemsStruct


        Result.Item = New Form1.MyListviewItemStruct(20) {}


        Result.ExtractDataOfSelectedItemOnly = False

        Result.CurrentlySelectedItem = -1 'DONT Highlight Any


        Result.IsEndOfBranch = True




        A_ListViewItem = New Form1.MyListviewItemStruct

        Dim C As Integer = -1


        ' GroupID starts at 2 and is incremented before each own row, so DC, NamingContext and
        ' Flags get SyntaxIDs 3, 4 and 5.
        Dim GroupID As Integer = 2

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
            .NameText = "DC"
            ' DC is the one row this function marks IsRequired; NamingContext after it is optional
            ' and sets QuoteIfSpace.
            .IsRequired = True

            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .SyntaxID = GroupID

        End With
        Result.Item.SetValue(A_ListViewItem, C)

        A_ListViewItem = Form1.InitializeMylisviewItemStruct


        C += 1
        GroupID += 1
        With A_ListViewItem
            .Index = C
            .NameText = "NamingContext"
            .QuoteIfSpace = True
            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .SyntaxID = GroupID
        End With
        Result.Item.SetValue(A_ListViewItem, C)

        A_ListViewItem = Form1.InitializeMylisviewItemStruct


        C += 1
        GroupID += 1
        With A_ListViewItem
            .Index = C
            ' Flags is a plain TextBox row with no Switch, ComboBoxItems or QuoteIfSpace set.
            .NameText = "Flags"
            .InputControlType = InputControlTypeEnum.TextBox

            .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .SyntaxID = GroupID

        End With
        Result.Item.SetValue(A_ListViewItem, C)


        ' C ends at 7, so elements 0 to 7 are kept and Count becomes 8.
        ReDim Preserve Result.Item(C)

        Result.Count = C + 1


        Return Result


    End Function
End Module
