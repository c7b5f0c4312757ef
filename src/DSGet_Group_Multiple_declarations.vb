' Fills the end-of-branch list reached through DSGET, Group and Multiple with the nineteen entries
' the user can pick to build the command line. Each entry is built in a local structure and then
' stored in the slot matching its Index, so the slot order decides the listed order, not the order
' of the Dim statements. Entries are tinted by group: the required group DN target, the display
' flags, the server and credential options, the output mode options, the partition and quota
' options, and the help item. SyntaxID runs from 4 in slot 0 up to 22 in slot 18, one per entry.
Option Compare Text


Imports CommandXpress.structures

Module DSGET_Group_Multiple_Declarations

    '   Name:               InitializeDSGETGroupMultiple
    '
    '   Description:        This function fills the DSGET Group Multiple branch of the command tree with
    '                       the switches of the command.
    '
    '   Parameters:
    '               Inputs:
    '                       N/A
    '
    '               Returns:
    '                       N/A
    '
    Public Function InitializeDSGETGroupMultiple() As Form1.MyListviewItemsStruct

        ' Count 19 matches the ReDim upper bound of 18 below (slots 0 to 18); both must change
        ' together, along with the Index of any entry that is added or moved.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Count = 19
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' This list is a leaf: IsEndOfBranch is True and, unlike the object-type and mode levels
        ' above it, ExtractDataOfSelectedItemOnly is False.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        ' ParentName uses the same text the Group mode level sets, so both levels carry one parent
        ' label.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.ParentName = "DSGET Group"

        ' ReDim discards whatever this list held, so rerunning the function rebuilds every entry
        ' from scratch.
        ReDim ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(18)

        ' Each local is filled field by field and stored into its slot once complete; fields left
        ' unset keep their default values.
        Dim _groupDN As Form1.MyListviewItemStruct
        Dim _dn As Form1.MyListviewItemStruct
        Dim _samid As Form1.MyListviewItemStruct
        Dim _sid As Form1.MyListviewItemStruct
        Dim _desc As Form1.MyListviewItemStruct
        Dim _secgrp As Form1.MyListviewItemStruct
        Dim _scope As Form1.MyListviewItemStruct
        Dim _cc As Form1.MyListviewItemStruct
        Dim _q As Form1.MyListviewItemStruct
        Dim _l As Form1.MyListviewItemStruct
        Dim _uc As Form1.MyListviewItemStruct
        Dim _qlimit As Form1.MyListviewItemStruct
        Dim _qused As Form1.MyListviewItemStruct
        Dim _part As Form1.MyListviewItemStruct
        Dim _d As Form1.MyListviewItemStruct
        Dim _s As Form1.MyListviewItemStruct
        Dim _u As Form1.MyListviewItemStruct
        Dim _p As Form1.MyListviewItemStruct
        Dim _in As Form1.MyListviewItemStruct


        ' The target entry has no Switch, unlike the flags after it, and it is the only entry in
        ' this list with IsRequired set.
        _groupDN.NameText = "GroupDN(s)"
        _groupDN.Index = 0
        ' Every entry with InputControlType 1 in this list also sets QuoteIfSpace, while the type
        ' 2 display flags set no quote rule.
        _groupDN.InputControlType = 1
        _groupDN.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        _groupDN.QuoteIfSpace = True
        _groupDN.SyntaxID = 4
        _groupDN.IsRequired = True
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0) = _groupDN

        ' Slots 1 to 6 are display flags that share the group 2 background colour and take
        ' consecutive SyntaxIDs 5 to 10.
        _dn.NameText = "DisplayDNs"
        _dn.Switch = "-dn"
        _dn.Index = 1
        _dn.InputControlType = 2
        _dn.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        _dn.SyntaxID = 5
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1) = _dn

        _samid.NameText = "DisplaySamIDs"
        _samid.Switch = "-samid"
        _samid.Index = 2
        _samid.InputControlType = 2
        _samid.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        _samid.SyntaxID = 6
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2) = _samid

        _sid.NameText = "DisplaySecurityIDs"
        _sid.Switch = "-sid"
        _sid.Index = 3
        _sid.InputControlType = 2
        _sid.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        _sid.SyntaxID = 7
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3) = _sid

        _desc.NameText = "DisplayDescriptions"
        _desc.Switch = "-desc"
        _desc.Index = 4
        _desc.InputControlType = 2
        _desc.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        _desc.SyntaxID = 8
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4) = _desc

        _secgrp.NameText = "DisplaySecurityGroup"
        _secgrp.Switch = "-secgrp"
        _secgrp.Index = 5
        _secgrp.InputControlType = 2
        _secgrp.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        _secgrp.SyntaxID = 9
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5) = _secgrp

        _scope.NameText = "DisplayScope"
        _scope.Switch = "-scope"
        _scope.Index = 6
        _scope.InputControlType = 2
        _scope.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        _scope.SyntaxID = 10
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6) = _scope

        _s.NameText = "Server"
        _s.Switch = "-s"
        _s.Index = 7
        _s.InputControlType = 1
        ' Server and Domain name each other in ExclusiveList (-d- here, -s- on Domain), with the
        ' switch wrapped in dashes; keep that pairing if either switch text changes.
        _s.ExclusiveList = "-d-"
        _s.PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
        _s.QuoteIfSpace = True
        _s.SyntaxID = 11
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7) = _s

        _d.NameText = "Domain"
        _d.Switch = "-d"
        _d.Index = 8
        _d.InputControlType = 1
        _d.ExclusiveList = "-s-"
        _d.PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
        _d.QuoteIfSpace = True
        _d.SyntaxID = 12
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8) = _d

        ' Slots 7 to 10 (server, domain, user name, password) share the group 4 colour, and each
        ' uses InputControlType 1 with QuoteIfSpace.
        _u.NameText = "RemoteUserName"
        _u.Switch = "-u"
        _u.Index = 9
        _u.InputControlType = 1
        _u.PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
        _u.QuoteIfSpace = True
        _u.SyntaxID = 13
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(9) = _u

        _p.NameText = "RemotePassword"
        _p.Switch = "-p"
        _p.Index = 10
        _p.InputControlType = 1
        _p.PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
        _p.QuoteIfSpace = True
        _p.SyntaxID = 14
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(10) = _p

        ' Slots 11 to 14 share the group 5 colour; the first three are InputControlType 2 flags.
        _cc.NameText = "ContinuousMode"
        _cc.Switch = "-c"
        _cc.Index = 11
        _cc.InputControlType = 2
        _cc.PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
        _cc.SyntaxID = 15
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(11) = _cc

        _q.NameText = "QuietMode"
        _q.Switch = "-q"
        _q.Index = 12
        _q.InputControlType = 2
        _q.PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
        _q.SyntaxID = 16
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(12) = _q

        _l.NameText = "ListOutput"
        _l.Switch = "-l"
        _l.Index = 13
        _l.InputControlType = 2
        _l.PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
        _l.SyntaxID = 17
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(13) = _l

        ' This entry's own Switch is empty and ForceTextValueAsSwitch is True, while each of the
        ' three combo items below carries its own switch text (-uc, -uco, -uci).
        _uc.NameText = "Input/OutputFormat"
        _uc.Switch = ""
        _uc.Index = 14
        _uc.InputControlType = 4
        _uc.ForceTextValueAsSwitch = True
        _uc.PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
        _uc.SyntaxID = 18
        ' ReDim bound 2 gives three combo items, matching the Count of 3 set next; both must
        ' change together.
        ReDim _uc.ComboBoxItems.Item(2)
        _uc.ComboBoxItems.Count = 3
        _uc.ComboBoxItems.Item(0).NameText = "UC"
        _uc.ComboBoxItems.Item(0).Switch = "-uc"
        _uc.ComboBoxItems.Item(1).NameText = "UCO"
        _uc.ComboBoxItems.Item(1).Switch = "-uco"
        _uc.ComboBoxItems.Item(2).NameText = "UCI"
        _uc.ComboBoxItems.Item(2).Switch = "-uci"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(14) = _uc

        ' Like the group DN target, PartitionDN has no Switch; it heads the group 3 block, with
        ' the two quota flags after it.
        _part.NameText = "PartitionDN"
        _part.Index = 15
        _part.InputControlType = 1
        _part.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
        _part.QuoteIfSpace = True
        _part.SyntaxID = 19
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(15) = _part

        _qlimit.NameText = "DisplayQuotaLimit"
        _qlimit.Switch = "-qlimit"
        _qlimit.Index = 16
        _qlimit.InputControlType = 2
        _qlimit.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
        _qlimit.SyntaxID = 20
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(16) = _qlimit

        _qused.NameText = "DisplayUsedQuota"
        _qused.Switch = "-qused"
        _qused.Index = 17
        _qused.InputControlType = 2
        _qused.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
        _qused.SyntaxID = 21
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(17) = _qused

        ' The help entry sets no InputControlType and is the only one in this list with
        ' ExecuteOnDBLClick and IsHelpItem; it uses the shared help colour instead of a group
        ' colour.
        _in.NameText = "Help"
        _in.Switch = "/?"
        _in.Index = 18
        _in.ExecuteOnDBLClick = True
        _in.IsHelpItem = True
        _in.PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
        ' 22 is the last SyntaxID in this list; an entry added after Help would take slot 19 and
        ' need Count 20 and ReDim bound 19.
        _in.SyntaxID = 22
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(18) = _in


    End Function
End Module
