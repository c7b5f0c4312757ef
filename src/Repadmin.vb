' Builds the input tables for three repadmin subcommands (replicate, replsingleobj and
' replsummary), one function per module, each returning a MyListviewItemsStruct whose entries
' describe a control type, switch text, grouping colour and exclusions. Each function fills a
' 21-slot array in a fixed order: first the five entries from the
' InitializeRepAdmin...SharedSwitchData helpers, then the five target-DC alternatives, then the
' subcommand's own options, and last it trims the array and sets Count. The counter i gives both
' the array slot and each entry's Index, while SyntaxID starts at 2 and rises only for entries
' built here. Option Compare Text makes any = or Like string comparison in this file
' case-insensitive.
Option Compare Text

Imports CommandXpress.structures
Imports CommandXpress.globalModule
Imports CommandXpress.Form1

''' <summary>
''' Table for the replicate subcommand: the target-DC group, then either a source DC or AllSources,
''' a naming context, and five optional flag checkboxes.
''' </summary>
Module RepAdmin_Replicate

  ''' <summary>
  ''' Returns 18 entries in slots 0 to 17: five shared entries, then thirteen built here with
  ''' SyntaxID 3 to 15. Because of the final ReDim Preserve, the array's upper bound is always Count
  ''' - 1.
  ''' </summary>
  Public Function InitializeRepAdminReplicateData() As MyListviewItemsStruct

    'Structures
    Dim MyListviewItem As MyListviewItemStruct
    Dim MyListviewItems As MyListviewItemsStruct

    'Variables
    Dim i As Integer
    Dim SyntaxID As Integer

    'Body

    MyListviewItems = Nothing
    ' Assigning Nothing first resets every field of the result to its default. ReDim Item(20) then
    ' gives 21 slots. Filling more than 21 entries would throw IndexOutOfRangeException at the
    ' assignment, before the trim at the end is reached.
    ReDim MyListviewItems.Item(20)
    MyListviewItems.ExtractDataOfSelectedItemOnly = False
    ' -1 leaves no entry selected, since no valid slot index is negative.
    MyListviewItems.CurrentlySelectedItem = -1
    MyListviewItems.IsEndOfBranch = True

    MyListviewItem = Nothing

    ' i starts one below slot 0, and each pre-increment moves to the next free slot, so the shared
    ' entries take slots 0 to 4. SyntaxID is not advanced for them, so DCName lands at Index 5
    ' with SyntaxID 3. For every entry built here, SyntaxID equals Index minus 2.
    i = -1
    SyntaxID = 2

    i += 1
    ' The shared helpers return complete entries: their Index and SyntaxID come from those
    ' helpers, not from i or SyntaxID here, since neither value is passed to them.
    MyListviewItems.Item(i) = InitializeRepAdminUserSharedSwitchData()

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminPasswordSharedSwitchData()

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminRPCSharedSwitchData()

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminLDAPSharedSwitchData()

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminCSVSharedSwitchData()

    'Targeting DC
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "DCName"
    ' ExclusiveList is a dash-delimited string naming the other target alternatives. It uses an
    ' alternative's switch where it has one (site:, gc:) and its NameText where it has none
    ' (FSMOType, FSMO_DN/RDN). Each target entry lists the others in the same form, so renaming an
    ' entry or changing its switch means editing every list that mentions it.
    MyListviewItem.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"

    MyListviewItem.IsRequired = True
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Sitename
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "SiteName"
    MyListviewItem.Switch = "site:"
    MyListviewItem.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
    MyListviewItem.IsRequired = True
    ' ConcatenateTextValueToPrevText is set on entries whose switch ends in a colon (site: here,
    ' /sort: in the summary table) and on FSMO_DN/RDN, which follows FSMOType, whose combo
    ' switches also end in a colon.
    MyListviewItem.ConcatenateTextValueToPrevText = True
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Global Catalog
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "AllGCsInEnterprise"
    MyListviewItem.Switch = "gc:"
    MyListviewItem.ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
    MyListviewItem.IsRequired = True
    ' gc: is a CheckBox, so unlike site: it carries no typed value and has no concatenation flag.
    ' It is still marked required like the other target alternatives.
    MyListviewItem.InputControlType = InputControlTypeEnum.CheckBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'FSMO Type
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "FSMOType"
    ' FSMOType and FSMO_DN/RDN leave each other out of their lists, while DCName, site: and gc:
    ' list both. That makes these two the only target entries whose lists allow them together.
    MyListviewItem.ExclusiveList = "-DCName-site:-gc:-"
    ' ReDim Item(5) allocates six combo entries, and Count must stay at 6 to match. Adding or
    ' removing a role means changing both numbers and the Item assignments below.
    ReDim MyListviewItem.ComboBoxItems.Item(5)
    MyListviewItem.ComboBoxItems.Count = 6
    MyListviewItem.ComboBoxItems.Item(0).NameText = "Domain Naming Master"
    MyListviewItem.ComboBoxItems.Item(0).Switch = "fsmo_dnm:"
    MyListviewItem.ComboBoxItems.Item(1).NameText = "Infrastructure Master"
    MyListviewItem.ComboBoxItems.Item(1).Switch = "fsmo_im:"
    MyListviewItem.ComboBoxItems.Item(2).NameText = "ISTG"
    MyListviewItem.ComboBoxItems.Item(2).Switch = "fsmo_istg:"
    MyListviewItem.ComboBoxItems.Item(3).NameText = "RID Master"
    MyListviewItem.ComboBoxItems.Item(3).Switch = "fsmo_rid:"
    MyListviewItem.ComboBoxItems.Item(4).NameText = "PDC Emulator"
    MyListviewItem.ComboBoxItems.Item(4).Switch = "fsmo_pdc:"
    MyListviewItem.ComboBoxItems.Item(5).NameText = "Schema Master"
    MyListviewItem.ComboBoxItems.Item(5).Switch = "fsmo_schema:"
    ' FSMOType has no Switch of its own. ForceTextValueAsSwitch is set instead, and the switch
    ' strings live in the six combo entries, each ending in a colon.
    MyListviewItem.ForceTextValueAsSwitch = True
    MyListviewItem.IsRequired = True
    MyListviewItem.InputControlType = InputControlTypeEnum.ComboBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'FSMO Object DN
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "FSMO_DN/RDN"
    MyListviewItem.ExclusiveList = "-DCName-site:-gc:-"
    MyListviewItem.IsRequired = True
    MyListviewItem.ConcatenateTextValueToPrevText = True
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Source DC
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "SourceDCName"
    ' Names AllSources by its switch. AllSources names this entry by NameText in its own
    ' ExclusiveList, since this entry has no switch, so the two reference each other in the same
    ' switch-else-name form used by the target group.
    MyListviewItem.ExclusiveList = "/allsources-"
    MyListviewItem.QuoteIfSpace = True
    MyListviewItem.IsRequired = True
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    ' The group 4 colour is used for every entry after the target group in all three tables. The
    ' five target alternatives use the group 1 colour.
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Naming Context
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "NamingContext"
    MyListviewItem.QuoteIfSpace = True
    MyListviewItem.IsRequired = True
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'All Sources
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "AllSources"
    MyListviewItem.Switch = "/allsources"
    MyListviewItem.ExclusiveList = "-SourceDCName-"
    MyListviewItem.IsRequired = True
    MyListviewItem.InputControlType = InputControlTypeEnum.CheckBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Force
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    ' Force, Asynchronous, FullReplication, AddRef and ReadOnly are the only entries built in this
    ' function without IsRequired. Each is a CheckBox with a fixed switch and no ExclusiveList.
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "Force"
    MyListviewItem.Switch = "/force"
    MyListviewItem.InputControlType = InputControlTypeEnum.CheckBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Asynchronous
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "Asynchronous"
    MyListviewItem.Switch = "/async"
    MyListviewItem.InputControlType = InputControlTypeEnum.CheckBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Full Replication
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "FullReplication"
    MyListviewItem.Switch = "/full"
    MyListviewItem.InputControlType = InputControlTypeEnum.CheckBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Add Reference
    'http://technet.microsoft.com/en-us/library/cc786908(WS.10).aspx
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "AddRef"
    MyListviewItem.Switch = "/addref"
    MyListviewItem.InputControlType = InputControlTypeEnum.CheckBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Writeable (ReadOnly) destination DC
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "ReadOnly"
    MyListviewItem.Switch = "/readonly"
    MyListviewItem.InputControlType = InputControlTypeEnum.CheckBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    ' Shrinks the array to the filled slots 0 to 17, so its length matches Count. With i at 17,
    ' Count becomes 18.
    ReDim Preserve MyListviewItems.Item(i)
    MyListviewItems.Count = i + 1

    Return MyListviewItems

  End Function
End Module

''' <summary>
''' Table for the replsingleobj subcommand: the same target-DC group, followed by a source DSA GUID
''' and an object DN, with every entry built here marked required.
''' </summary>
Module RepAdmin_ReplSingleObj

  ''' <summary>
  ''' Returns 12 entries in slots 0 to 11: five shared entries, then seven built here with SyntaxID
  ''' 3 to 9.
  ''' </summary>
  Public Function InitializeRepAdminReplSingleObjData() As MyListviewItemsStruct

    'Structures
    Dim MyListviewItem As MyListviewItemStruct
    Dim MyListviewItems As MyListviewItemsStruct

    'Variables
    Dim i As Integer
    Dim SyntaxID As Integer

    'Body

    MyListviewItems = Nothing
    ' Same reset and 21-slot allocation as the replicate table. Only 12 slots are filled before
    ' the trim.
    ReDim MyListviewItems.Item(20)
    MyListviewItems.ExtractDataOfSelectedItemOnly = False
    MyListviewItems.CurrentlySelectedItem = -1
    MyListviewItems.IsEndOfBranch = True

    MyListviewItem = Nothing

    ' Same numbering start as the replicate table: shared entries take slots 0 to 4, and DCName
    ' gets Index 5 and SyntaxID 3.
    i = -1
    SyntaxID = 2

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminUserSharedSwitchData()

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminPasswordSharedSwitchData()

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminRPCSharedSwitchData()

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminLDAPSharedSwitchData()

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminCSVSharedSwitchData()

    'Targeting DC
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "DCName"
    ' The target group is rebuilt separately in each function with identical ExclusiveList
    ' strings. A change to one alternative has to be copied into all three tables to keep the
    ' lists consistent.
    MyListviewItem.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.IsRequired = True
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Sitename
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "SiteName"
    MyListviewItem.Switch = "site:"
    MyListviewItem.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
    MyListviewItem.ConcatenateTextValueToPrevText = True
    MyListviewItem.IsRequired = True
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Global Catalog
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "AllGCsInEnterprise"
    MyListviewItem.Switch = "gc:"
    MyListviewItem.ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
    MyListviewItem.IsRequired = True
    MyListviewItem.InputControlType = InputControlTypeEnum.CheckBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'FSMO Type
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "FSMOType"
    MyListviewItem.ExclusiveList = "-DCName-site:-gc:-"
    ReDim MyListviewItem.ComboBoxItems.Item(5)
    MyListviewItem.ComboBoxItems.Count = 6
    MyListviewItem.ComboBoxItems.Item(0).NameText = "Domain Naming Master"
    MyListviewItem.ComboBoxItems.Item(0).Switch = "fsmo_dnm:"
    MyListviewItem.ComboBoxItems.Item(1).NameText = "Infrastructure Master"
    MyListviewItem.ComboBoxItems.Item(1).Switch = "fsmo_im:"
    MyListviewItem.ComboBoxItems.Item(2).NameText = "ISTG"
    MyListviewItem.ComboBoxItems.Item(2).Switch = "fsmo_istg:"
    MyListviewItem.ComboBoxItems.Item(3).NameText = "RID Master"
    MyListviewItem.ComboBoxItems.Item(3).Switch = "fsmo_rid:"
    MyListviewItem.ComboBoxItems.Item(4).NameText = "PDC Emulator"
    MyListviewItem.ComboBoxItems.Item(4).Switch = "fsmo_pdc:"
    MyListviewItem.ComboBoxItems.Item(5).NameText = "Schema Master"
    MyListviewItem.ComboBoxItems.Item(5).Switch = "fsmo_schema:"
    MyListviewItem.ForceTextValueAsSwitch = True
    MyListviewItem.IsRequired = True
    MyListviewItem.InputControlType = InputControlTypeEnum.ComboBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'FSMO Object DN
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "FSMO_DN/RDN"
    MyListviewItem.ExclusiveList = "-DCName-site:-gc:-"
    MyListviewItem.IsRequired = True
    ' Here FSMO_DN/RDN also sets QuoteIfSpace, as ObjectDN does below. In the replicate and
    ' summary tables this entry does not set it.
    MyListviewItem.QuoteIfSpace = True
    MyListviewItem.ConcatenateTextValueToPrevText = True
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'DSA Source GUID
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    ' DSASourceGUID has no switch, no ExclusiveList and no QuoteIfSpace. It is a plain required
    ' text box.
    MyListviewItem.NameText = "DSASourceGUID"
    MyListviewItem.IsRequired = True
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem


    'Object DN
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "ObjectDN"
    MyListviewItem.IsRequired = True
    MyListviewItem.QuoteIfSpace = True
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    ' Shrinks the array to slots 0 to 11, so Count becomes 12.
    ReDim Preserve MyListviewItems.Item(i)
    MyListviewItems.Count = i + 1

    Return MyListviewItems

  End Function
End Module

''' <summary>
''' Table for the replsummary subcommand: the target-DC group, three report checkboxes and a
''' sort-order combo.
''' </summary>
Module RepAdmin_ReplSummary

  ''' <summary>
  ''' Returns 14 entries in slots 0 to 13: five shared entries, then nine built here with SyntaxID 3
  ''' to 11. None of the nine sets IsRequired, unlike the matching target entries in the other two
  ''' tables.
  ''' </summary>
  Public Function InitializeRepAdminReplSummaryData() As MyListviewItemsStruct

    'Structures
    Dim MyListviewItem As MyListviewItemStruct
    Dim MyListviewItems As MyListviewItemsStruct

    'Variables
    Dim i As Integer
    Dim SyntaxID As Integer

    'Body

    MyListviewItems = Nothing
    ' Same reset and 21-slot allocation as the other tables. Fourteen slots are filled before the
    ' trim.
    ReDim MyListviewItems.Item(20)
    MyListviewItems.ExtractDataOfSelectedItemOnly = False
    MyListviewItems.CurrentlySelectedItem = -1
    MyListviewItems.IsEndOfBranch = True

    MyListviewItem = Nothing

    ' Same numbering start: shared entries in slots 0 to 4, and DCName at Index 5 with SyntaxID 3.
    i = -1
    SyntaxID = 2
    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminUserSharedSwitchData()

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminPasswordSharedSwitchData()

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminRPCSharedSwitchData()

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminLDAPSharedSwitchData()

    i += 1
    MyListviewItems.Item(i) = InitializeRepAdminCSVSharedSwitchData()

    'Targeting DC
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "DCName"
    ' The five target alternatives keep the same ExclusiveList strings as in the other tables, but
    ' none is marked required here.
    MyListviewItem.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Sitename
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "SiteName"
    MyListviewItem.Switch = "site:"
    MyListviewItem.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
    MyListviewItem.ConcatenateTextValueToPrevText = True
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Global Catalog
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "AllGCsInEnterprise"
    MyListviewItem.Switch = "gc:"
    MyListviewItem.ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
    MyListviewItem.InputControlType = InputControlTypeEnum.CheckBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'FSMO Type
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "FSMOType"
    MyListviewItem.ExclusiveList = "-DCName-site:-gc:-"
    ReDim MyListviewItem.ComboBoxItems.Item(5)
    MyListviewItem.ComboBoxItems.Count = 6
    MyListviewItem.ComboBoxItems.Item(0).NameText = "Domain Naming Master"
    MyListviewItem.ComboBoxItems.Item(0).Switch = "fsmo_dnm:"
    MyListviewItem.ComboBoxItems.Item(1).NameText = "Infrastructure Master"
    MyListviewItem.ComboBoxItems.Item(1).Switch = "fsmo_im:"
    MyListviewItem.ComboBoxItems.Item(2).NameText = "ISTG"
    MyListviewItem.ComboBoxItems.Item(2).Switch = "fsmo_istg:"
    MyListviewItem.ComboBoxItems.Item(3).NameText = "RID Master"
    MyListviewItem.ComboBoxItems.Item(3).Switch = "fsmo_rid:"
    MyListviewItem.ComboBoxItems.Item(4).NameText = "PDC Emulator"
    MyListviewItem.ComboBoxItems.Item(4).Switch = "fsmo_pdc:"
    MyListviewItem.ComboBoxItems.Item(5).NameText = "Schema Master"
    MyListviewItem.ComboBoxItems.Item(5).Switch = "fsmo_schema:"
    MyListviewItem.ForceTextValueAsSwitch = True
    MyListviewItem.InputControlType = InputControlTypeEnum.ComboBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'FSMO Object DN
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "FSMO_DN/RDN"
    MyListviewItem.ExclusiveList = "-DCName-site:-gc:-"
    MyListviewItem.ConcatenateTextValueToPrevText = True
    MyListviewItem.InputControlType = InputControlTypeEnum.TextBox
    MyListviewItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'By Source
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    ' BySource, ByDestination and ErrorsOnly carry only a fixed switch and no ExclusiveList, so
    ' nothing in this table stops them being chosen together.
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "BySource"
    MyListviewItem.Switch = "/bysrc"
    MyListviewItem.InputControlType = InputControlTypeEnum.CheckBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'By Destination
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "ByDestination"
    MyListviewItem.Switch = "/bydest"
    MyListviewItem.InputControlType = InputControlTypeEnum.CheckBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Errors Only
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "ErrorsOnly"
    MyListviewItem.Switch = "/errorsonly"
    MyListviewItem.InputControlType = InputControlTypeEnum.CheckBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    'Sort
    MyListviewItem = Form1.InitializeMylisviewItemStruct
    ' Unlike FSMOType, Sort has its own switch /sort: and does not set ForceTextValueAsSwitch. Its
    ' combo entries hold the lower-case keys, and ConcatenateTextValueToPrevText is set, matching
    ' the other entries whose switch ends in a colon.
    i += 1
    SyntaxID += 1
    MyListviewItem.Index = i
    MyListviewItem.NameText = "Sort"
    MyListviewItem.Switch = "/sort:"
    ' Six sort keys: ReDim Item(5) and Count 6 have to change together when a key is added or
    ' removed.
    ReDim MyListviewItem.ComboBoxItems.Item(5)
    MyListviewItem.ComboBoxItems.Count = 6
    MyListviewItem.ComboBoxItems.Item(0).NameText = "Delta"
    MyListviewItem.ComboBoxItems.Item(0).Switch = "delta"
    MyListviewItem.ComboBoxItems.Item(1).NameText = "Failures"
    MyListviewItem.ComboBoxItems.Item(1).Switch = "failures"
    MyListviewItem.ComboBoxItems.Item(2).NameText = "Error"
    MyListviewItem.ComboBoxItems.Item(2).Switch = "error"
    MyListviewItem.ComboBoxItems.Item(3).NameText = "Partners"
    MyListviewItem.ComboBoxItems.Item(3).Switch = "partners"
    MyListviewItem.ComboBoxItems.Item(4).NameText = "Percent"
    MyListviewItem.ComboBoxItems.Item(4).Switch = "percent"
    MyListviewItem.ComboBoxItems.Item(5).NameText = "Unresponsive"
    MyListviewItem.ComboBoxItems.Item(5).Switch = "unresponsive"
    MyListviewItem.ConcatenateTextValueToPrevText = True
    MyListviewItem.InputControlType = InputControlTypeEnum.ComboBox
    MyListviewItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
    MyListviewItem.SyntaxID = SyntaxID
    MyListviewItems.Item(i) = MyListviewItem

    ' Shrinks the array to slots 0 to 13, so Count becomes 14.
    ReDim Preserve MyListviewItems.Item(i)
    MyListviewItems.Count = i + 1

    Return MyListviewItems

  End Function

End Module
