' Fills one fixed branch of the shared ADCommandsVirtualListviewTree_ with fifteen option entries
' for DSQUERY Contact. That branch is the third-level list reached through Item(1), then Item(4),
' then Item(1). The function first sets the list's header fields and allocates its entry array. It
' then builds each entry in a local variable and stores it in the slot matching its Index. The
' outer levels of the tree must already be allocated, or the indexing throws.
Option Compare Text

Imports CommandXpress.Form1

Module DSQUERY_Contact_Declarations
    ''' <summary>
    ''' Every write goes through the same three-level path, so moving this branch within the tree
    ''' means changing every path expression below together.
    ''' </summary>
    Public Function InitializeDSQUERYContact() As Form1.MyListviewItemsStruct


        ' Count must equal the array length allocated below: MyListviewItemStruct(14) gives slots
        ' 0 through 14, which is 15 entries, so adding an option means raising both numbers.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Count = 15 'fill with actualparams first for perf
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside the valid slot range 0 to 14, so it matches no entry.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.ParentName = "DSQUERY Contact"
        ' Assigning a new array replaces whatever this branch held before, so calling the function
        ' again discards previously stored entries.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item = New MyListviewItemStruct(14) {}

        '0
        Dim StartNode As New Form1.MyListviewItemStruct
        ' StartNode sets no switch of its own, and its combo choices carry bare keywords; Count
        ' repeats the size of MyComboBoxItemStruct(1), which holds two slots.
        StartNode.NameText = "StartNode"
        StartNode.Index = 0
        StartNode.InputControlType = InputControlTypeEnum.ComboBox
        StartNode.ComboBoxItems.Item = New MyComboBoxItemStruct(1) {}
        StartNode.ComboBoxItems.Count = 2
        StartNode.ComboBoxItems.Item(0).NameText = "Domain root"
        StartNode.ComboBoxItems.Item(0).Switch = "domainroot"
        StartNode.ComboBoxItems.Item(1).NameText = "Forest root"
        StartNode.ComboBoxItems.Item(1).Switch = "forestroot"
        StartNode.QuoteIfSpace = True
        StartNode.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        ' In every entry here SyntaxID is Index plus 3, e.g. Index 0 gives 3 and Help at Index 14
        ' gives 17.
        StartNode.SyntaxID = 3
        ' Each entry is stored at the slot equal to its Index, so moving an entry means changing
        ' both the slot and the Index value.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0) = StartNode

        '1
        Dim OutputFormat As New Form1.MyListviewItemStruct
        OutputFormat.NameText = "OutputFormat"
        OutputFormat.Switch = "-o"
        OutputFormat.Index = 1
        ' Unlike StartNode, this entry pairs a fixed -o switch with combo values given as bare
        ' words, and its combo is the editable kind.
        OutputFormat.InputControlType = InputControlTypeEnum.EditableComboBox
        OutputFormat.QuoteIfSpace = True
        OutputFormat.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        OutputFormat.SyntaxID = 4
        OutputFormat.ComboBoxItems.Item = New MyComboBoxItemStruct(1) {}
        OutputFormat.ComboBoxItems.Count = 2
        OutputFormat.ComboBoxItems.Item(0).NameText = "Distinguished Name"
        OutputFormat.ComboBoxItems.Item(0).Switch = "dn"
        OutputFormat.ComboBoxItems.Item(1).NameText = "Relative Distinguished Name"
        OutputFormat.ComboBoxItems.Item(1).Switch = "rdn"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1) = OutputFormat


        '2
        Dim SearchScope As New Form1.MyListviewItemStruct
        SearchScope.NameText = "SearchScope"
        SearchScope.Switch = "-scope"
        SearchScope.Index = 2
        SearchScope.InputControlType = InputControlTypeEnum.EditableComboBox
        SearchScope.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        SearchScope.QuoteIfSpace = True
        SearchScope.SyntaxID = 5
        ' Three choices need MyComboBoxItemStruct(2), because the bound is the last index rather
        ' than the length, and Count is set to 3 to match.
        SearchScope.ComboBoxItems.Item = New MyComboBoxItemStruct(2) {}
        SearchScope.ComboBoxItems.Count = 3
        SearchScope.ComboBoxItems.Item(0).NameText = "Subtree"
        SearchScope.ComboBoxItems.Item(0).Switch = "subtree"
        SearchScope.ComboBoxItems.Item(1).NameText = "One Level"
        SearchScope.ComboBoxItems.Item(1).Switch = "onelevel"
        SearchScope.ComboBoxItems.Item(2).NameText = "Base"
        SearchScope.ComboBoxItems.Item(2).Switch = "base"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2) = SearchScope


        '3
        Dim Name As New Form1.MyListviewItemStruct
        Name.NameText = "Name"
        Name.Switch = "-name"
        Name.Index = 3
        Name.InputControlType = InputControlTypeEnum.TextBox
        Name.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        Name.QuoteIfSpace = True
        Name.SyntaxID = 6
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3) = Name

        '4
        Dim Description As New Form1.MyListviewItemStruct
        Description.NameText = "Description"
        Description.Switch = "-desc"
        Description.Index = 4
        Description.InputControlType = InputControlTypeEnum.TextBox
        Description.QuoteIfSpace = True
        Description.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        Description.SyntaxID = 7
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4) = Description

        '----------end items without abbreviated syntax-----

        '5------------------------------
        Dim Server As New Form1.MyListviewItemStruct
        ' Entries 5 through 8 share the second colour group; entries 0 to 4 all use the first.
        Server.NameText = "Server"
        Server.Switch = "-s"
        Server.Index = 5
        Server.InputControlType = InputControlTypeEnum.TextBox
        ' Server's ExclusiveList holds Domain's -d switch and Domain's holds Server's -s, each
        ' followed by a hyphen, so the two entries name each other and renaming either switch
        ' means updating the other entry's list.
        Server.ExclusiveList = "-d-"
        Server.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        Server.QuoteIfSpace = True
        Server.SyntaxID = 8
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(5) = Server

        '6 --------------------
        Dim Domain As New Form1.MyListviewItemStruct
        Domain.NameText = "Domain"
        Domain.Switch = "-d"
        Domain.Index = 6
        Domain.InputControlType = InputControlTypeEnum.TextBox
        Domain.ExclusiveList = "-s-"
        Domain.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        Domain.QuoteIfSpace = True
        Domain.SyntaxID = 9
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(6) = Domain

        '7-------------------
        Dim RemoteUserName As New Form1.MyListviewItemStruct
        RemoteUserName.NameText = "RemoteUserName"
        RemoteUserName.Switch = "-u"
        RemoteUserName.Index = 7
        RemoteUserName.InputControlType = InputControlTypeEnum.TextBox
        RemoteUserName.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        RemoteUserName.QuoteIfSpace = True
        RemoteUserName.SyntaxID = 10
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(7) = RemoteUserName

        '8
        Dim RemotePassword As New Form1.MyListviewItemStruct
        RemotePassword.NameText = "RemotePassword"
        RemotePassword.Switch = "-p"
        RemotePassword.Index = 8
        RemotePassword.InputControlType = InputControlTypeEnum.TextBox
        RemotePassword.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        RemotePassword.QuoteIfSpace = True
        RemotePassword.SyntaxID = 11
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(8) = RemotePassword

        '9
        Dim QuietMode As New Form1.MyListviewItemStruct
        QuietMode.NameText = "QuietMode"
        QuietMode.Switch = "-q"
        QuietMode.Index = 9
        ' The three CheckBox entries, 9 to 11, leave QuoteIfSpace unset and share the third colour
        ' group.
        QuietMode.InputControlType = InputControlTypeEnum.CheckBox
        QuietMode.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
        QuietMode.SyntaxID = 12
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(9) = QuietMode

        '10
        Dim Recursion As New Form1.MyListviewItemStruct
        Recursion.NameText = "UseRecursion/Referrals"
        Recursion.Switch = "-r"
        Recursion.Index = 10
        Recursion.InputControlType = InputControlTypeEnum.CheckBox
        Recursion.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
        Recursion.SyntaxID = 13
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(10) = Recursion

        '11
        Dim GlobalCatalog As New Form1.MyListviewItemStruct
        GlobalCatalog.NameText = "UseGlobalCatalog"
        GlobalCatalog.Switch = "-gc"
        GlobalCatalog.Index = 11
        GlobalCatalog.InputControlType = InputControlTypeEnum.CheckBox
        GlobalCatalog.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
        GlobalCatalog.SyntaxID = 14
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(11) = GlobalCatalog

        '12
        Dim ResultLimit As New Form1.MyListviewItemStruct
        ResultLimit.NameText = "ResultLimit"
        ResultLimit.Switch = "-limit"
        ResultLimit.Index = 12
        ' A TextBox rather than a numeric control, so this declaration puts no range on the limit
        ' value; it is the only entry in the fourth colour group.
        ResultLimit.InputControlType = InputControlTypeEnum.TextBox
        ResultLimit.PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
        ResultLimit.QuoteIfSpace = True
        ResultLimit.SyntaxID = 15
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(12) = ResultLimit


        '13---
        Dim listandcsv As New Form1.MyListviewItemStruct
        listandcsv.NameText = "Input/OutputFormat"
        ' The entry's own switch is empty and ForceTextValueAsSwitch is set, while each combo
        ' value carries its full hyphenated flag such as -uc, in contrast to OutputFormat where
        ' flag and value are separate.
        listandcsv.Switch = ""
        listandcsv.Index = 13
        listandcsv.InputControlType = InputControlTypeEnum.EditableComboBox
        listandcsv.ForceTextValueAsSwitch = True
        listandcsv.PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
        listandcsv.SyntaxID = 16
        listandcsv.ComboBoxItems.Item = New MyComboBoxItemStruct(2) {}
        listandcsv.ComboBoxItems.Count = 3
        listandcsv.ComboBoxItems.Item(0).NameText = "UC"
        listandcsv.ComboBoxItems.Item(0).Switch = "-uc"
        listandcsv.ComboBoxItems.Item(1).NameText = "UCO"
        listandcsv.ComboBoxItems.Item(1).Switch = "-uco"
        listandcsv.ComboBoxItems.Item(2).NameText = "UCI"
        listandcsv.ComboBoxItems.Item(2).Switch = "-uci"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(13) = listandcsv


        '14
        Dim Help As New Form1.MyListviewItemStruct
        Help.NameText = "Help"
        Help.Switch = "/?"
        Help.Index = 14
        ' Help sets no InputControlType and is flagged both to execute on double click and as a
        ' help item, using the help background colour instead of a numbered group.
        Help.ExecuteOnDBLClick = True
        Help.IsHelpItem = True
        Help.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        Help.SyntaxID = 17
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(14) = Help

    End Function

End Module
