''' <summary>
''' Fills the sibling node reached through Item(1), Item(4), Item(3) of
''' ADCommandsVirtualListviewTree_ with fifteen option entries under the parent name "DSQUERY OU".
''' InitializeDSQUERYOU follows the same steps as the group function above. It sets Count and the
''' list flags, allocates the item array, then builds each option in a local and stores it in the
''' slot equal to its Index. The option set matches the group list except that it has no SamName
''' entry and OutputFormat offers only two values. As a result, every Index and SyntaxID from Server
''' onward sits one lower than in the group list.
''' </summary>
Module DSQUERY_OU_Declarations

    ''' <summary>
    ''' Writes directly into the shared tree, so a repeat call replaces this node's array and
    ''' rebuilds all fifteen entries.
    ''' </summary>
    Public Function InitializeDSQUERYOU() As Form1.MyListviewItemsStruct
        ' Count 15 pairs with the array bound 14 below, giving slots 0 through 14 for the entries
        ' from StartNode to Help; all three must move together if an option is added.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Count = 15
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        ' -1 is outside the slot range 0 to 14, so no entry starts marked as selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.ParentName = "DSQUERY OU"
        ' A new array replaces anything previously stored in this node, and each slot is then
        ' assigned exactly once below.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item = New Form1.MyListviewItemStruct(14) {}

        Dim comMandParams As New Form1.MyListviewItemsStruct
        Dim StartNode As New Form1.MyListviewItemStruct
        Dim OutputFormat As New Form1.MyListviewItemStruct
        Dim SearchScope As New Form1.MyListviewItemStruct
        Dim Name As New Form1.MyListviewItemStruct
        Dim Desc_ As New Form1.MyListviewItemStruct
        Dim Server As New Form1.MyListviewItemStruct
        Dim Domain As New Form1.MyListviewItemStruct
        Dim RemoteUserName As New Form1.MyListviewItemStruct
        Dim RemotePassword As New Form1.MyListviewItemStruct
        Dim QuietMode As New Form1.MyListviewItemStruct
        Dim UseRecursion As New Form1.MyListviewItemStruct
        Dim UseGC As New Form1.MyListviewItemStruct
        Dim ResultLimit As New Form1.MyListviewItemStruct
        Dim IOFormat As New Form1.MyListviewItemStruct
        Dim Help_ As New Form1.MyListviewItemStruct

        'StartNode
        StartNode.NameText = "StartNode"
        StartNode.Index = 0
        StartNode.InputControlType = InputControlTypeEnum.EditableComboBox
        ' Bound 1 yields two combo entries, agreeing with Count = 2; StartNode has no Switch and
        ' offers only the bare values domainroot and forestroot.
        StartNode.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
        StartNode.ComboBoxItems.Count = 2
        StartNode.ComboBoxItems.Item(0).NameText = "Domain root"
        StartNode.ComboBoxItems.Item(0).Switch = "domainroot"
        StartNode.ComboBoxItems.Item(1).NameText = "Forest root"
        StartNode.ComboBoxItems.Item(1).Switch = "forestroot"
        StartNode.QuoteIfSpace = True
        StartNode.PermanentBgColor = Structures.GlobalItemGroup_1_BackgroundColoR_
        ' SyntaxID counts up by one per slot, from 3 on StartNode to 17 on Help.
        StartNode.SyntaxID = 3
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(0) = StartNode

        'OutputFormat
        OutputFormat.NameText = "OutputFormat"
        OutputFormat.Switch = "-" & "o"
        OutputFormat.Index = 1
        OutputFormat.InputControlType = InputControlTypeEnum.ComboBox
        OutputFormat.QuoteIfSpace = True
        OutputFormat.PermanentBgColor = Structures.GlobalItemGroup_1_BackgroundColoR_
        OutputFormat.SyntaxID = 4
        ' Only two output values here, dn and rdn, so the bound is 1 and Count is 2; the group
        ' list uses bound 2 and Count 3 to add samid.
        OutputFormat.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
        OutputFormat.ComboBoxItems.Count = 2
        OutputFormat.ComboBoxItems.Item(0).NameText = "Distinguished Name"
        OutputFormat.ComboBoxItems.Item(0).Switch = "dn"
        OutputFormat.ComboBoxItems.Item(1).NameText = "Relative Distinguished Name"
        OutputFormat.ComboBoxItems.Item(1).Switch = "rdn"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(1) = OutputFormat

        'SearchScope
        SearchScope.NameText = "SearchScope"
        SearchScope.Switch = "-scope"
        SearchScope.Index = 2
        SearchScope.InputControlType = InputControlTypeEnum.ComboBox
        SearchScope.PermanentBgColor = Structures.GlobalItemGroup_1_BackgroundColoR_
        SearchScope.QuoteIfSpace = True
        SearchScope.SyntaxID = 5
        ' Same three scope values as the group list, with bound 2 and Count 3.
        SearchScope.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
        SearchScope.ComboBoxItems.Count = 3
        SearchScope.ComboBoxItems.Item(0).NameText = "Subtree"
        SearchScope.ComboBoxItems.Item(0).Switch = "subtree"
        SearchScope.ComboBoxItems.Item(1).NameText = "One Level"
        SearchScope.ComboBoxItems.Item(1).Switch = "onelevel"
        SearchScope.ComboBoxItems.Item(2).NameText = "Base"
        SearchScope.ComboBoxItems.Item(2).Switch = "base"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(2) = SearchScope

        'Name
        Name.NameText = "Name"
        Name.Switch = "-name"
        Name.Index = 3
        Name.InputControlType = InputControlTypeEnum.TextBox
        ' Name and Description keep colour group 1 with the query options above; group 2 begins at
        ' Server.
        Name.PermanentBgColor = Structures.GlobalItemGroup_1_BackgroundColoR_
        Name.QuoteIfSpace = True
        Name.SyntaxID = 6
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(3) = Name
        'Desc_
        Desc_.NameText = "Description"
        Desc_.Switch = "-desc"
        Desc_.Index = 4
        Desc_.InputControlType = InputControlTypeEnum.TextBox
        Desc_.QuoteIfSpace = True
        Desc_.PermanentBgColor = Structures.GlobalItemGroup_1_BackgroundColoR_
        Desc_.SyntaxID = 7
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(4) = Desc_

        'Server
        Server.NameText = "Server"
        Server.Switch = "-s"
        ' Server takes Index 5 and SyntaxID 8 because no SamName precedes it; in the group list
        ' the same option is Index 6 with SyntaxID 9.
        Server.Index = 5
        Server.InputControlType = InputControlTypeEnum.TextBox
        ' Server lists the Domain switch and Domain lists the Server switch, each wrapped in
        ' dashes, so the pair is recorded from both sides.
        Server.ExclusiveList = "-d-"
        Server.PermanentBgColor = Structures.GlobalItemGroup_2_BackgroundColoR_
        Server.QuoteIfSpace = True
        Server.SyntaxID = 8
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(5) = Server

        'Domain
        Domain.NameText = "Domain"
        Domain.Switch = "-d"
        Domain.Index = 6
        Domain.InputControlType = InputControlTypeEnum.TextBox
        Domain.ExclusiveList = "-s-"
        Domain.PermanentBgColor = Structures.GlobalItemGroup_2_BackgroundColoR_
        Domain.QuoteIfSpace = True
        Domain.SyntaxID = 9
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(6) = Domain

        'RemoteUserName
        RemoteUserName.NameText = "RemoteUserName"
        RemoteUserName.Switch = "-u"
        RemoteUserName.Index = 7
        RemoteUserName.InputControlType = InputControlTypeEnum.TextBox
        ' The credential entries share colour group 2 with Server and Domain and are free text
        ' with QuoteIfSpace set.
        RemoteUserName.PermanentBgColor = Structures.GlobalItemGroup_2_BackgroundColoR_
        RemoteUserName.QuoteIfSpace = True
        RemoteUserName.SyntaxID = 10
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(7) = RemoteUserName

        'RemotePassword
        RemotePassword.NameText = "RemotePassword"
        RemotePassword.Switch = "-p"
        RemotePassword.Index = 8
        RemotePassword.InputControlType = InputControlTypeEnum.TextBox
        RemotePassword.PermanentBgColor = Structures.GlobalItemGroup_2_BackgroundColoR_
        RemotePassword.QuoteIfSpace = True
        RemotePassword.SyntaxID = 11
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(8) = RemotePassword

        'QuietMode
        QuietMode.NameText = "QuietMode"
        QuietMode.Switch = "-q"
        QuietMode.Index = 9
        ' CheckBox options omit QuoteIfSpace and combo entries; they differ only in their switches
        ' -q, -r and -gc.
        QuietMode.InputControlType = InputControlTypeEnum.CheckBox
        QuietMode.PermanentBgColor = Structures.GlobalItemGroup_3_BackgroundColoR_
        QuietMode.SyntaxID = 12
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(9) = QuietMode

        'UseRecursion
        UseRecursion.NameText = "UseRecursion/Referrals"
        UseRecursion.Switch = "-r"
        UseRecursion.Index = 10
        UseRecursion.InputControlType = InputControlTypeEnum.CheckBox
        UseRecursion.PermanentBgColor = Structures.GlobalItemGroup_3_BackgroundColoR_
        UseRecursion.SyntaxID = 13
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(10) = UseRecursion

        'UseGlobalCatalog
        UseGC.NameText = "UseGlobalCatalog"
        UseGC.Switch = "-gc"
        UseGC.Index = 11
        UseGC.InputControlType = InputControlTypeEnum.CheckBox
        UseGC.PermanentBgColor = Structures.GlobalItemGroup_3_BackgroundColoR_
        UseGC.SyntaxID = 14
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(11) = UseGC

        'ResultLimit
        ResultLimit.NameText = "ResultLimit"
        ResultLimit.Switch = "-limit"
        ResultLimit.Index = 12
        ResultLimit.InputControlType = InputControlTypeEnum.TextBox
        ' ResultLimit alone uses colour group 4.
        ResultLimit.PermanentBgColor = Structures.GlobalItemGroup_4_BackgroundColoR_
        ResultLimit.QuoteIfSpace = True
        ResultLimit.SyntaxID = 15
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(12) = ResultLimit

        'Input/OutputFormat
        IOFormat.NameText = "Input/OutputFormat"
        ' As in the group list, IOFormat has no switch of its own, and its entries hold
        ' dash-prefixed values (-uc, -uco, -uci) with ForceTextValueAsSwitch set.
        IOFormat.Switch = ""
        IOFormat.Index = 13
        IOFormat.InputControlType = InputControlTypeEnum.ComboBox
        IOFormat.ForceTextValueAsSwitch = True
        IOFormat.PermanentBgColor = Structures.GlobalItemGroup_5_BackgroundColoR_
        IOFormat.SyntaxID = 16
        IOFormat.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
        IOFormat.ComboBoxItems.Count = 3
        IOFormat.ComboBoxItems.Item(0).NameText = "UC"
        IOFormat.ComboBoxItems.Item(0).Switch = "-uc"
        IOFormat.ComboBoxItems.Item(1).NameText = "UCO"
        IOFormat.ComboBoxItems.Item(1).Switch = "-uco"
        IOFormat.ComboBoxItems.Item(2).NameText = "UCI"
        IOFormat.ComboBoxItems.Item(2).Switch = "-uci"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(13) = IOFormat

        'Help
        Help_.NameText = "Help"
        Help_.Switch = "/?"
        ' Help fills the last slot, 14, and sets no InputControlType; it is a help item run on
        ' double-click with /? and drawn in the help background colour.
        Help_.Index = 14
        Help_.ExecuteOnDBLClick = True
        Help_.IsHelpItem = True
        Help_.PermanentBgColor = Structures.globalHelpItemBackgroundColor_
        Help_.SyntaxID = 17
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(14) = Help_
        Return comMandParams
    End Function
End Module
