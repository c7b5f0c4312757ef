Option Compare Text

''' <summary>
''' Holds the table for the DSMOD Group node: one entry per command-line parameter, plus a help
''' entry.
''' </summary>
Module DSMOD_Group_Declarations


    ''' <summary>
    ''' Fills the DSMOD Group node of the command tree with 15 entries in slots 0 to 14. Count, the
    ''' ReDim bound and the assignment block at the end must all change together when a parameter is
    ''' added or removed.
    ''' </summary>
    Function InitializeDSMODGroup() As Form1.MyListviewItemsStruct

        ' The path Item(1), Item(2), Item(2) selects this command's node. The same path is written
        ' out in full on every line below, so if the node moves in the tree, every copy in this
        ' function must change.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems

            ' Set value for .Count as it is referenced between routines.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Count = 15

            ' Preset 'ExtractDataOfSelectedItemOnly' since it may be referenced before being processed.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False

            ' This item has no child objects, thereby is not explorable also.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
            ' -1 lies outside the slot range 0 to 14, so the node starts with no entry selected.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1

            ' This is the parent's 'Text'.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.ParentName = "DSMOD Group"

            ' An upper bound of 14 gives 15 slots, which matches Count. ReDim without Preserve
            ' drops whatever the node held, so calling this again rebuilds the list instead of
            ' adding to it.
            ReDim ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(14)

        End With


        ' Each local is filled field by field and is stored into the node only in the block at the
        ' end.
        Dim addRemoveOrModMemberInputStruct As Form1.MyListviewItemStruct
        Dim helpListviewItemStruct As Form1.MyListviewItemStruct
        Dim objectDNListviewItemStruct As Form1.MyListviewItemStruct
        Dim objectSamNameListviewItemStruct As Form1.MyListviewItemStruct
        Dim descriptionListviewItemStruct As Form1.MyListviewItemStruct
        Dim securityGroupInputStruct As Form1.MyListviewItemStruct
        Dim scopeListviewItemStruct As Form1.MyListviewItemStruct
        Dim serverListviewItemStruct As Form1.MyListviewItemStruct
        Dim domainListviewItemStruct As Form1.MyListviewItemStruct
        Dim userNameListviewItemStruct As Form1.MyListviewItemStruct
        Dim passwordToListviewItemStruct As Form1.MyListviewItemStruct
        Dim continuousModeListviewItemStruct As Form1.MyListviewItemStruct
        Dim quietModeListviewItemStruct As Form1.MyListviewItemStruct
        Dim inputOutputFormatListviewItemStruct As Form1.MyListviewItemStruct
        Dim memberDNListviewItemStruct As Form1.MyListviewItemStruct

        ' From help: File <groupdn...>
        ' A required parameter for one or more distinguished names (DNs) or users. You can separate multiple DNs with a 
        ' space. If users are specified, -addmbr and -rmmbr still accept DNs automatically but -chmbr 
        ' requires the -uit option. 
        objectDNListviewItemStruct.NameText = "GroupDN(s)"
        ' The DN entry sets no Switch, so its value goes on the command line without a flag in
        ' front of it.
        objectDNListviewItemStruct.Index = 0
        objectDNListviewItemStruct.InputControlType = 1
        objectDNListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        objectDNListviewItemStruct.QuoteIfSpace = True
        ' SyntaxID runs from 3 to 17 in the same order as Index, one number per entry. A new entry
        ' needs its own number, and the entries after it shift.
        objectDNListviewItemStruct.SyntaxID = 3
        ' Only the DN entry is marked required. Every other entry may be left empty.
        objectDNListviewItemStruct.IsRequired = True

        ' From help: Example <new_group_name> -samid <sam_account_name>
        objectSamNameListviewItemStruct.NameText = "SamName"
        objectSamNameListviewItemStruct.Switch = "-samid"
        objectSamNameListviewItemStruct.Index = 1
        objectSamNameListviewItemStruct.InputControlType = 1
        objectSamNameListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        objectSamNameListviewItemStruct.QuoteIfSpace = True
        objectSamNameListviewItemStruct.SyntaxID = 4

        ' From help: Example <new_group_name> -desc <description>
        descriptionListviewItemStruct.NameText = "Description"
        descriptionListviewItemStruct.Switch = "-desc"
        descriptionListviewItemStruct.Index = 2
        descriptionListviewItemStruct.InputControlType = 1
        descriptionListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        descriptionListviewItemStruct.QuoteIfSpace = True
        descriptionListviewItemStruct.SyntaxID = 5

        ' From help: = yes_or_no example -secgrp <yes_or_no>
        securityGroupInputStruct.NameText = "SecurityGroup"
        securityGroupInputStruct.Switch = "-secgrp"
        securityGroupInputStruct.Index = 3
        ' InputControlType 4 appears in these files only on entries that also carry ComboBoxItems.
        securityGroupInputStruct.InputControlType = 4
        securityGroupInputStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        securityGroupInputStruct.QuoteIfSpace = True
        securityGroupInputStruct.SyntaxID = 6
        ' The yes/no choices come from a shared list in structures instead of being built here.
        securityGroupInputStruct.ComboBoxItems = structures.yesNoCombo_

        scopeListviewItemStruct.NameText = "Scope"
        scopeListviewItemStruct.Switch = "-scope"
        scopeListviewItemStruct.Index = 4
        scopeListviewItemStruct.InputControlType = 4
        scopeListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        scopeListviewItemStruct.QuoteIfSpace = True
        scopeListviewItemStruct.SyntaxID = 7
        ' An upper bound of 2 gives three choices, which is the number Count must state on the
        ' next line.
        ReDim scopeListviewItemStruct.ComboBoxItems.Item(2)
        scopeListviewItemStruct.ComboBoxItems.Count = 3
        scopeListviewItemStruct.ComboBoxItems.Item(0).NameText = "Domain Local"
        ' Switch holds the value written after -scope, which is l, g or u. NameText is only the
        ' label shown in the list.
        scopeListviewItemStruct.ComboBoxItems.Item(0).Switch = "l"
        scopeListviewItemStruct.ComboBoxItems.Item(1).NameText = "Global"
        scopeListviewItemStruct.ComboBoxItems.Item(1).Switch = "g"
        scopeListviewItemStruct.ComboBoxItems.Item(2).NameText = "Universal"
        scopeListviewItemStruct.ComboBoxItems.Item(2).Switch = "u"

        ' From help: Description -addmbr | -rmmbr |-chmbr <members...>
        ' Adds, removes, or changes members in a group.
        ' -addmbr: Adds one or more members to a group.
        ' -rmmbr: Removes one or more members to a group.
        ' -chmbr: Replaces the group members with the members specified in the command. Using this parameter can be 
        ' risky. If you use this parameter accidentally, you might accidentally remove more members than you 
        ' intend and prevent users from accessing network resources. We recommend that you use -addmbr 
        ' and -rmmbr instead.
        addRemoveOrModMemberInputStruct.NameText = "AddMbr/RemMbr/ChMbr"
        ' This entry sets no Switch. The flags -addmbr, -chmbr and -rmmbr sit on its combo entries
        ' instead.
        addRemoveOrModMemberInputStruct.Index = 5
        addRemoveOrModMemberInputStruct.InputControlType = 4
        ReDim addRemoveOrModMemberInputStruct.ComboBoxItems.Item(2)
        addRemoveOrModMemberInputStruct.ComboBoxItems.Count = 3
        addRemoveOrModMemberInputStruct.ComboBoxItems.Item(0).NameText = "Add member"
        addRemoveOrModMemberInputStruct.ComboBoxItems.Item(0).Switch = "-addmbr"
        addRemoveOrModMemberInputStruct.ComboBoxItems.Item(1).NameText = "Change member"
        addRemoveOrModMemberInputStruct.ComboBoxItems.Item(1).Switch = "-chmbr"
        addRemoveOrModMemberInputStruct.ComboBoxItems.Item(2).NameText = "Remove member"
        addRemoveOrModMemberInputStruct.ComboBoxItems.Item(2).Switch = "-rmmbr"
        ' Set together with an empty Switch and combo entries that hold whole flags. The
        ' input/output format entry uses the same pattern.
        addRemoveOrModMemberInputStruct.ForceTextValueAsSwitch = True
        ' Group 2 is shared only with Member(s) at index 6, which holds the members that the
        ' chosen flag applies to.
        addRemoveOrModMemberInputStruct.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        addRemoveOrModMemberInputStruct.SyntaxID = 8

        memberDNListviewItemStruct.NameText = "Member(s)"
        memberDNListviewItemStruct.Index = 6
        memberDNListviewItemStruct.InputControlType = 1
        memberDNListviewItemStruct.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        memberDNListviewItemStruct.QuoteIfSpace = True
        memberDNListviewItemStruct.SyntaxID = 9

        ' /s <server_name> Server to connect to. The server can be specified by its host name, IP address, or 
        ' domain name.
        ' Specifying a domain name connects to a domain controller (DC) in the domain. 
        ' If omitted, this parameter is au_user to the computer to which the user is logged on. 
        serverListviewItemStruct.NameText = "Server"
        serverListviewItemStruct.Switch = "-s"
        serverListviewItemStruct.Index = 7
        serverListviewItemStruct.InputControlType = 1
        ' Server lists -d and Domain lists -s, which matches the help text giving -s and -d as
        ' alternatives. The two lists must stay mirrored.
        serverListviewItemStruct.ExclusiveList = "-d-"
        serverListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        serverListviewItemStruct.QuoteIfSpace = True
        serverListviewItemStruct.SyntaxID = 10

        ' /d <domain_name> Domain to connect to. If omitted, this parameter is au_user to the domain of 
        ' the currently logged on computer.
        domainListviewItemStruct.NameText = "Domain"
        domainListviewItemStruct.Switch = "-d"
        domainListviewItemStruct.Index = 8
        domainListviewItemStruct.InputControlType = 1
        domainListviewItemStruct.ExclusiveList = "-s-"
        domainListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        domainListviewItemStruct.QuoteIfSpace = True
        domainListviewItemStruct.SyntaxID = 11

        ' /u <username> Username to authenticate by. If omitted, this parameter is au_user to 
        ' the currently logged on user. UPN is not supported.
        ' Instead, use one of the supported logon name formats: 
        ' LDAP distinguished name
        ' domain\user 
        userNameListviewItemStruct.NameText = "UserName"
        userNameListviewItemStruct.Switch = "-u"
        userNameListviewItemStruct.Index = 9
        userNameListviewItemStruct.InputControlType = 1
        userNameListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        userNameListviewItemStruct.QuoteIfSpace = True
        userNameListviewItemStruct.SyntaxID = 12

        ' /p {<password> | *} Password for the au_user name. If the au_user is specified and this 
        ' parameter is omitted or replaced with an asterisk, you are prompted for a password. 
        ' If you replace this parameter with an asterisk, you are prompted for the password 
        ' when you press ENTER. 
        passwordToListviewItemStruct.NameText = "Password"
        passwordToListviewItemStruct.Switch = "-p"
        passwordToListviewItemStruct.Index = 10
        passwordToListviewItemStruct.InputControlType = 1
        passwordToListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        passwordToListviewItemStruct.QuoteIfSpace = True
        passwordToListviewItemStruct.SyntaxID = 13
        ' *****************************************************************************************************************************
        ' ContinuousMode
        ' *****************************************************************************************************************************

        ' From help: The option specifies that the command is run continuously until an error occurs. 
        '            If the option is specified for a single object only and an error occurs also.. it is not executed.
        continuousModeListviewItemStruct.NameText = "ContinuousMode"
        continuousModeListviewItemStruct.Switch = "-c"
        continuousModeListviewItemStruct.Index = 11
        ' Type 2 is used only for -c and -q. Neither takes a value, and neither sets QuoteIfSpace.
        continuousModeListviewItemStruct.InputControlType = 2
        continuousModeListviewItemStruct.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
        continuousModeListviewItemStruct.SyntaxID = 14

        ' From help: NoOutput
        ' The output is suppressed unless an error occurs.
        quietModeListviewItemStruct.NameText = "QuietMode"
        quietModeListviewItemStruct.Switch = "-q"
        quietModeListviewItemStruct.Index = 12
        quietModeListviewItemStruct.InputControlType = 2
        quietModeListviewItemStruct.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
        quietModeListviewItemStruct.SyntaxID = 15

        ' From help: {-uc | -uco | -uci}
        ' Specifies the American National Standards Institute (ANSI) or Unicode format for input 
        ' and output.
        inputOutputFormatListviewItemStruct.NameText = "Input/OutputFormat"
        ' Switch is empty here. The flag that is written is one of -uc, -uco or -uci, taken from
        ' the combo entries below.
        inputOutputFormatListviewItemStruct.Switch = ""
        inputOutputFormatListviewItemStruct.Index = 13
        inputOutputFormatListviewItemStruct.InputControlType = 4
        inputOutputFormatListviewItemStruct.ForceTextValueAsSwitch = True
        inputOutputFormatListviewItemStruct.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
        inputOutputFormatListviewItemStruct.SyntaxID = 16
        ReDim inputOutputFormatListviewItemStruct.ComboBoxItems.Item(2)
        inputOutputFormatListviewItemStruct.ComboBoxItems.Count = 3
        inputOutputFormatListviewItemStruct.ComboBoxItems.Item(0).NameText = "UC"
        inputOutputFormatListviewItemStruct.ComboBoxItems.Item(0).Switch = "-uc"
        inputOutputFormatListviewItemStruct.ComboBoxItems.Item(1).NameText = "UCO"
        inputOutputFormatListviewItemStruct.ComboBoxItems.Item(1).Switch = "-uco"
        inputOutputFormatListviewItemStruct.ComboBoxItems.Item(2).NameText = "UCI"
        inputOutputFormatListviewItemStruct.ComboBoxItems.Item(2).Switch = "-uci"
        ' *****************************************************************************************************************************
        ' Help
        ' *****************************************************************************************************************************

        helpListviewItemStruct.NameText = "Help"
        helpListviewItemStruct.Switch = "/?"
        helpListviewItemStruct.Index = 14
        ' The help entry sets no InputControlType. Instead it is marked as the help item and set
        ' to execute on double-click.
        helpListviewItemStruct.ExecuteOnDBLClick = True
        helpListviewItemStruct.IsHelpItem = True
        helpListviewItemStruct.PermanentBgColor = globalHelpItemBackgroundColor_
        helpListviewItemStruct.SyntaxID = 17

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems

            ' Each slot number equals the Index set on its entry above. Storing an entry in a
            ' different slot would put the two out of step.
            .Item(0) = objectDNListviewItemStruct               ' GroupDN
            .Item(1) = objectSamNameListviewItemStruct          ' Sam Name
            .Item(2) = descriptionListviewItemStruct            ' Description
            .Item(3) = securityGroupInputStruct                 ' SecurityGroup
            .Item(4) = scopeListviewItemStruct                  ' Scope
            .Item(5) = addRemoveOrModMemberInputStruct          ' Add/Rm/Mod
            .Item(6) = memberDNListviewItemStruct               ' Members
            .Item(7) = serverListviewItemStruct
            .Item(8) = domainListviewItemStruct
            .Item(9) = userNameListviewItemStruct
            .Item(10) = passwordToListviewItemStruct
            .Item(11) = continuousModeListviewItemStruct
            .Item(12) = quietModeListviewItemStruct
            .Item(13) = inputOutputFormatListviewItemStruct
            .Item(14) = helpListviewItemStruct

        End With

    End Function     ' Initialize DSMODGroup


End Module
