Option Compare Text

''' <summary>
''' Holds the table for the DSMOD Partition node.
''' </summary>
Module DSMOD_Partition_Declarations

    ''' <summary>
    ''' Fills the DSMOD Partition node with 11 entries in slots 0 to 10. Count, the ReDim bound and
    ''' the assignment block must change together.
    ''' </summary>
    Function InitializeDSMODPartition() As Form1.MyListviewItemsStruct

        ' Item(7) at the last level selects the Partition node. The same path is repeated below
        ' and at the end of the function.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems
            ' Set value for .Count as it is referenced between routines.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Count = 11
            ' Preset 'ExtractDataOfSelectedItemOnly' since it may be referenced before being processed.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.ExtractDataOfSelectedItemOnly = False
            ' This item has no child objects, thereby is not explorable also.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.IsEndOfBranch = True
            ' -1 lies outside the range 0 to 10, so no entry starts out selected.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.CurrentlySelectedItem = -1
            ' This is the parent's 'Text'.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.ParentName = "DSMOD Partition"
            ' An upper bound of 10 gives 11 slots. ReDim without Preserve clears any earlier
            ' contents.
            ReDim ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(10)
        End With

        Dim objectDNListviewItemStruct As Form1.MyListviewItemStruct
        Dim quotaDefaultListviewItemStruct As Form1.MyListviewItemStruct
        Dim quotaTmbstnWtListviewItemStruct As Form1.MyListviewItemStruct
        Dim serverListviewItemStruct As Form1.MyListviewItemStruct
        Dim domainListviewItemStruct As Form1.MyListviewItemStruct
        Dim userNameListviewItemStruct As Form1.MyListviewItemStruct
        Dim passwordToListviewItemStruct As Form1.MyListviewItemStruct
        Dim continuousModeListviewItemStruct As Form1.MyListviewItemStruct
        Dim quietModeListviewItemStruct As Form1.MyListviewItemStruct
        Dim inputOutputFormatListviewItemStruct As Form1.MyListviewItemStruct
        Dim helpListviewItemStruct As Form1.MyListviewItemStruct
        ' dsmod partition "<partitionDN>" [-qdefault <defaultQuota>]  [-desc <description>] [-qtmbstnwt <TombstoneWeight>]  [{-s <server> | -d <domain>}] [-u <UserName>] [-p {<Password> | *}] [-c] [-q] [{-uc | -uco | -uci}]
        ' dsmod partition "<partitionDN>" 
        ' *****************************************************************************************************************************
        ' <partitionDN> Required. <partitionDN> specifies the distinguished name of the partition that you want to modify.
        ' *****************************************************************************************************************************
        ' From help <partitionDN>
        ' A<partitionDN> specifies the distinguished name of the partition that you want to modify. 
        ' Do not use this parameter with a value other than –, for example an empty string ("") or a value of "?".
        objectDNListviewItemStruct.NameText = "PartitionDN(s)"
        ' No Switch is set, so the partition DN is written without a flag.
        objectDNListviewItemStruct.Index = 0
        objectDNListviewItemStruct.InputControlType = 1
        objectDNListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        objectDNListviewItemStruct.QuoteIfSpace = True
        ' SyntaxID runs from 3 to 13 in Index order, one per entry.
        objectDNListviewItemStruct.SyntaxID = 3
        ' Only the DN entry is required. Both quota entries may be left empty.
        objectDNListviewItemStruct.IsRequired = True
        ' *****************************************************************************************************************************
        ' Quota Default
        ' *****************************************************************************************************************************
        ' From help [-qdefault <defaultQuota>]
        ' From help:  <defaultQuota> specifies the default quota for the partition. 
        ' If you do not make an entry, the default partition quota will be used. 
        quotaDefaultListviewItemStruct.NameText = "QuotaDefault"
        ' The value typed here follows -qdefault and is quoted if it contains a space.
        quotaDefaultListviewItemStruct.Switch = "-qdefault"
        quotaDefaultListviewItemStruct.Index = 1
        quotaDefaultListviewItemStruct.InputControlType = 1
        quotaDefaultListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        quotaDefaultListviewItemStruct.QuoteIfSpace = True
        quotaDefaultListviewItemStruct.SyntaxID = 4
        ' *****************************************************************************************************************************
        ' Tombstone Quota Factor
        ' *****************************************************************************************************************************
        ' From help [-qtmbstnwt <TombstoneWeight>]
        ' <TombstoneWeight> specifies a value for the tombstone weight 
        ' for the partition. If you do not make an entry, the default tombstone weight will be used.
        ' *****************************************************************************************************************************
        quotaTmbstnWtListviewItemStruct.NameText = "QuotaTmbstnWt"
        ' The value typed here follows -qtmbstnwt. It is set up the same way as the default quota
        ' entry.
        quotaTmbstnWtListviewItemStruct.Switch = "-qtmbstnwt"
        quotaTmbstnWtListviewItemStruct.Index = 2
        quotaTmbstnWtListviewItemStruct.InputControlType = 1
        quotaTmbstnWtListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        quotaTmbstnWtListviewItemStruct.QuoteIfSpace = True
        quotaTmbstnWtListviewItemStruct.SyntaxID = 5

        ' from help <server_name> Server to connect to. The server can be specified by its host name, IP address, or 
        ' domain name.
        ' Specifying a domain name connects to a domain controller (DC) in the domain. 
        ' If omitted, this parameter is au_user to the computer to which the user is logged on. 
        serverListviewItemStruct.NameText = "Server"
        serverListviewItemStruct.Switch = "-s"
        serverListviewItemStruct.Index = 3
        serverListviewItemStruct.InputControlType = 1
        ' Mirrors Domain's "-s-" list. The two must name each other.
        serverListviewItemStruct.ExclusiveList = "-d-"
        ' Group 4 here marks the connection entries, 3 to 6.
        serverListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        serverListviewItemStruct.QuoteIfSpace = True
        serverListviewItemStruct.SyntaxID = 6

        ' from helpDomain to connect to. If omitted, this parameter is au_user to the domain of 
        ' the currently logged on computer.
        domainListviewItemStruct.NameText = "Domain"
        domainListviewItemStruct.Switch = "-d"
        domainListviewItemStruct.Index = 4
        domainListviewItemStruct.InputControlType = 1
        domainListviewItemStruct.ExclusiveList = "-s-"
        domainListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        domainListviewItemStruct.QuoteIfSpace = True
        domainListviewItemStruct.SyntaxID = 7

        ' <username> Username to authenticate by. If omitted, this parameter is au_user to au_user currently logged on user. UPN is not supported.
        ' Instead, use one of the supported logon name formats: 
        ' LDAP distinguished name
        ' domain\user 
        userNameListviewItemStruct.NameText = "RemoteUserName"
        ' The label differs from the other DSMOD commands, but the switch is still -u.
        userNameListviewItemStruct.Switch = "-u"
        userNameListviewItemStruct.Index = 5
        userNameListviewItemStruct.InputControlType = 1
        userNameListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        userNameListviewItemStruct.QuoteIfSpace = True
        userNameListviewItemStruct.SyntaxID = 8

        ' <password> Password for the au_user name. If the au_user is specified and this 
        ' parameter is omitted or replaced with an asterisk, you are prompted for a password. 
        ' If you replace this parameter with an asterisk, you are prompted for the password 
        ' when you press ENTER. 
        passwordToListviewItemStruct.NameText = "RemotePassword"
        ' The label differs from the other DSMOD commands, but the switch is still -p.
        passwordToListviewItemStruct.Switch = "-p"
        passwordToListviewItemStruct.Index = 6
        passwordToListviewItemStruct.InputControlType = 1
        passwordToListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        passwordToListviewItemStruct.QuoteIfSpace = True
        passwordToListviewItemStruct.SyntaxID = 9

        ' From help:  This Option specifies that the makes in this command to be run multiple times. Should the command 
        '             Fail (not exit code Anyway.
        continuousModeListviewItemStruct.NameText = "ContinuousMode"
        continuousModeListviewItemStruct.Switch = "-c"
        continuousModeListviewItemStruct.Index = 7
        continuousModeListviewItemStruct.InputControlType = 2
        ' Group 2 here marks the run-mode entries. In the Group command, group 2 marks the
        ' membership entries instead.
        continuousModeListviewItemStruct.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        continuousModeListviewItemStruct.SyntaxID = 10

        ' From help:  The output is suppressed unless an Error occurs.
        quietModeListviewItemStruct.NameText = "QuietMode"
        quietModeListviewItemStruct.Switch = "-q"
        quietModeListviewItemStruct.Index = 8
        quietModeListviewItemStruct.InputControlType = 2
        quietModeListviewItemStruct.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        quietModeListviewItemStruct.SyntaxID = 11

        ' {-uc | -uco | -uci} Specifies the American National Standards Institute (ANSI) 
        ' or Unicode International Format for Input and Output.
        inputOutputFormatListviewItemStruct.NameText = "Input/OutputFormat"
        ' Switch is empty. The flag comes from the chosen combo entry, -uc, -uco or -uci.
        inputOutputFormatListviewItemStruct.Switch = ""
        inputOutputFormatListviewItemStruct.Index = 9
        inputOutputFormatListviewItemStruct.InputControlType = 4
        inputOutputFormatListviewItemStruct.ForceTextValueAsSwitch = True
        inputOutputFormatListviewItemStruct.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        inputOutputFormatListviewItemStruct.SyntaxID = 12
        ' An upper bound of 2 gives three choices, which matches Count on the next line.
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
        helpListviewItemStruct.Index = 10
        ' Help sets no InputControlType and runs on double-click.
        helpListviewItemStruct.ExecuteOnDBLClick = True
        helpListviewItemStruct.IsHelpItem = True
        helpListviewItemStruct.PermanentBgColor = globalHelpItemBackgroundColor_
        helpListviewItemStruct.SyntaxID = 13

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems
            ' Each slot must equal the Index set on its entry above, and 11 entries must match
            ' Count.
            .Item(0) = objectDNListviewItemStruct ' PartitionDN
            .Item(1) = quotaDefaultListviewItemStruct ' Quota Default
            .Item(2) = quotaTmbstnWtListviewItemStruct ' Tombstone Quota Factor
            .Item(3) = serverListviewItemStruct                            ' Server    
            .Item(4) = domainListviewItemStruct                            ' domain       
            .Item(5) = userNameListviewItemStruct                            ' username        
            .Item(6) = passwordToListviewItemStruct                 ' password             
            .Item(7) = continuousModeListviewItemStruct            ' ContinuousMode
            .Item(8) = quietModeListviewItemStruct                 ' QuietMode
            .Item(9) = inputOutputFormatListviewItemStruct                ' inputOutputFormat  
            .Item(10) = helpListviewItemStruct
        End With


    End Function  ' Initialize DSMOD partition menu items

End Module
