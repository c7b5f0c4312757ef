' Builds the row list for a form that pairs target choices with object fields. The five shared
' switch rows fill slots 0 to 4. The same five target rows as InitializeRepAdminShowTrustData
' follow in slots 5 to 9, using globalItemGroup_1_BackgroundColoR_. ObjectDN, AttributeName,
' ValueDN and NoCache take slots 10 to 13, using globalItemGroup_4_BackgroundColoR_. The 21-slot
' array is trimmed to 14 rows, and Count is set to 14.
Option Explicit On
Option Strict On


Module RepAdmin_Show_Value
    Function InitializeRepAdminShowValueData() As Form1.MyListviewItemsStruct


        Dim A_ListViewItem As Form1.MyListviewItemStruct
        Dim Result As New Form1.MyListviewItemsStruct


        ' The 21 slots leave room above the 14 rows used; SetValue at an index above 20 throws
        ' IndexOutOfRangeException.
        Result.Item = New Form1.MyListviewItemStruct(20) {}


        Result.ExtractDataOfSelectedItemOnly = False

        Result.CurrentlySelectedItem = -1 'DONT Highlight Any


        Result.IsEndOfBranch = True





        A_ListViewItem = New Form1.MyListviewItemStruct

        Dim C As Integer = -1


        ' GroupID starts at 2 and is incremented before each own row, so SyntaxIDs run from 3
        ' (DCName) to 11 (NoCache) and each own row gets a distinct one.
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
            .NameText = "DCName"
            ' The tokens name the other target rows by Switch where they have one (site:, gc:) and
            ' by NameText otherwise; DCName, SiteName and AllGCsInEnterprise exclude all four
            ' other target rows, while the four object rows set no ExclusiveList.
            .ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = GroupID
        End With
        Result.Item.SetValue(A_ListViewItem, C)

        A_ListViewItem = Form1.InitializeMylisviewItemStruct


        C += 1
        GroupID += 1
        With A_ListViewItem
            .Index = C
            .NameText = "SiteName"
            .Switch = "site:"
            .ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
            .ConcatenateTextValueToPrevText = True

            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = GroupID

        End With
        Result.Item.SetValue(A_ListViewItem, C)


        A_ListViewItem = Form1.InitializeMylisviewItemStruct


        C += 1
        GroupID += 1
        With A_ListViewItem
            .Index = C
            .NameText = "AllGCsInEnterprise"
            .Switch = "gc:"
            .ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = GroupID
        End With
        Result.Item.SetValue(A_ListViewItem, C)


        A_ListViewItem = Form1.InitializeMylisviewItemStruct


        C += 1
        GroupID += 1
        With A_ListViewItem
            .Index = C
            .NameText = "FSMOType"
            ' FSMOType leaves FSMO_DN/RDN out of its exclusions, so the role and its DN can be
            ' filled together.
            .ExclusiveList = "-DCName-site:-gc:-"

            ' Upper bound 5 gives six role entries, and Count 6 must stay in step with it; each
            ' entry pairs display text with a switch string, and ForceTextValueAsSwitch is set on
            ' this row.
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(5) {}
            .ComboBoxItems.Count = 6
            .ComboBoxItems.Item(0).NameText = "Domain Naming Master"
            .ComboBoxItems.Item(0).Switch = "fsmo_dnm:"
            .ComboBoxItems.Item(1).NameText = "Infrastructure Master"
            .ComboBoxItems.Item(1).Switch = "fsmo_im:"
            .ComboBoxItems.Item(2).NameText = "ISTG"
            .ComboBoxItems.Item(2).Switch = "fsmo_istg:"
            .ComboBoxItems.Item(3).NameText = "RID Master"
            .ComboBoxItems.Item(3).Switch = "fsmo_rid:"
            .ComboBoxItems.Item(4).NameText = "PDC Emulator"
            .ComboBoxItems.Item(4).Switch = "fsmo_pdc:"
            .ComboBoxItems.Item(5).NameText = "Schema Master"
            .ComboBoxItems.Item(5).Switch = "fsmo_schema:"
            .ForceTextValueAsSwitch = True

            .InputControlType = InputControlTypeEnum.ComboBox
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = GroupID

        End With
        Result.Item.SetValue(A_ListViewItem, C)

        A_ListViewItem = Form1.InitializeMylisviewItemStruct


        C += 1
        GroupID += 1
        With A_ListViewItem
            .Index = C
            .NameText = "FSMO_DN/RDN"
            .ExclusiveList = "-DCName-site:-gc:-"
            ' FSMO_DN/RDN has the same exclusions as FSMOType, follows it directly and is flagged
            ' to concatenate onto the previous text, so keep that order; QuoteIfSpace is set
            ' because a DN can contain spaces.
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True

            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = GroupID
        End With
        Result.Item.SetValue(A_ListViewItem, C)


        A_ListViewItem = Form1.InitializeMylisviewItemStruct


        C += 1
        GroupID += 1
        With A_ListViewItem
            .Index = C
            .NameText = "ObjectDN"
            .QuoteIfSpace = True
            ' ObjectDN is the one row this function marks IsRequired, and like ValueDN it sets
            ' QuoteIfSpace because distinguished names can contain spaces.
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
            ' Unlike ObjectDN and ValueDN, AttributeName sets neither QuoteIfSpace nor IsRequired.
            .NameText = "AttributeName"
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
            .NameText = "ValueDN"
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
            .NameText = "NoCache"
            ' This Switch text carries a leading slash, unlike the colon-suffixed target switches
            ' site: and gc:.
            .Switch = "/nocache"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .SyntaxID = GroupID

        End With
        Result.Item.SetValue(A_ListViewItem, C)





        ' C ends at 13, so elements 0 to 13 are kept and Count becomes 14.
        ReDim Preserve Result.Item(C)

        Result.Count = C + 1


        Return Result

    End Function
End Module
