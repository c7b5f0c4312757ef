Option Compare Text

''' <summary>
''' Holds the table for the DSMOD OU node.
''' </summary>
Module DSMOD_OU_Declarations

    ''' <summary>
    ''' Fills the DSMOD OU node with 10 entries in slots 0 to 9. Count, the ReDim bound and the
    ''' final assignments must change together.
    ''' </summary>
    Function InitializeDSMODOU() As Form1.MyListviewItemsStruct
        ' Item(3) at the last level selects the OU node. At the same level, the Group node is
        ' Item(2) and the Partition node is Item(7).
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems

            ' Set value for .Count as it is referenced between routines.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Count = 10

            ' Preset 'ExtractDataOfSelectedItemOnly' since it may be referenced before being processed.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False

            ' This item has no child objects, thereby is not explorable also.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
            ' -1 lies outside the range 0 to 9, so no entry is selected at the start.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1

            ' This is the parent's 'Text'.
            ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.ParentName = "DSMOD OU"

            ' An upper bound of 9 gives 10 slots. Without Preserve, a repeat call replaces the
            ' list instead of extending it.
            ReDim ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9)
        End With

        Dim objectDNListviewItemStruct As Form1.MyListviewItemStruct
        Dim descriptionListviewItemStruct As Form1.MyListviewItemStruct
        Dim serverListviewItemStruct As Form1.MyListviewItemStruct
        Dim domainListviewItemStruct As Form1.MyListviewItemStruct
        Dim userNameListviewItemStruct As Form1.MyListviewItemStruct
        Dim passwordToListviewItemStruct As Form1.MyListviewItemStruct
        Dim continuousModeListviewItemStruct As Form1.MyListviewItemStruct
        Dim quietModeListviewItemStruct As Form1.MyListviewItemStruct
        Dim inputOutputFormatListviewItemStruct As Form1.MyListviewItemStruct
        Dim helpListviewItemStruct As Form1.MyListviewItemStruct

        ' From help File <OUDN(s)...>
        ' A required parameter for one or more distinguished names (DNs). You can separate multiple DNs with a 
        ' space. If a DN is omitted or uses the format –, DSMOD OU reads OU DNs from standard input (stdin). 
        ' Multiple DNs can be piped to the standard input through the pipe symbol (|).
        objectDNListviewItemStruct.NameText = "OUDN(s)"
        ' No Switch is set, so the OU DNs are written positionally.
        objectDNListviewItemStruct.Index = 0
        objectDNListviewItemStruct.InputControlType = 1
        objectDNListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        objectDNListviewItemStruct.QuoteIfSpace = True
        ' SyntaxID runs from 3 to 12 in Index order. The numbering restarts for each command, so
        ' the same number in the Group file belongs to a different parameter.
        objectDNListviewItemStruct.SyntaxID = 3
        ' This is the only required entry in this command.
        objectDNListviewItemStruct.IsRequired = True
        ' *****************************************************************************************************************************
        ' Description
        ' *****************************************************************************************************************************
        ' From help: Example:  <OUDN(s)> -desc <description>
        ' OU Description
        descriptionListviewItemStruct.NameText = "Description"
        descriptionListviewItemStruct.Switch = "-desc"
        descriptionListviewItemStruct.Index = 1
        descriptionListviewItemStruct.InputControlType = 1
        descriptionListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        descriptionListviewItemStruct.QuoteIfSpace = True
        descriptionListviewItemStruct.SyntaxID = 4

        ' /s <server_name> Server to connect to. The server can be specified by its host name, IP address, or 
        ' domain name.
        ' Specifying a domain name connects to a domain controller (DC) in the domain. 
        ' If omitted, this parameter is au_user to the computer to which the user is logged on. 
        serverListviewItemStruct.NameText = "Server"
        serverListviewItemStruct.Switch = "-s"
        serverListviewItemStruct.Index = 2
        serverListviewItemStruct.InputControlType = 1
        ' Mirrors Domain's "-s-" list. Change both together.
        serverListviewItemStruct.ExclusiveList = "-d-"
        ' The connection entries use group 3 here and group 4 in the Group command. Color group
        ' numbers are chosen per file, not shared across commands.
        serverListviewItemStruct.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
        serverListviewItemStruct.QuoteIfSpace = True
        serverListviewItemStruct.SyntaxID = 5

        ' /d <domain_name> Domain to connect to. If omitted, this parameter is au_user to the domain of 
        ' the currently logged on computer.
        domainListviewItemStruct.NameText = "Domain"
        domainListviewItemStruct.Switch = "-d"
        domainListviewItemStruct.Index = 3
        domainListviewItemStruct.InputControlType = 1
        domainListviewItemStruct.ExclusiveList = "-s-"
        domainListviewItemStruct.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
        domainListviewItemStruct.QuoteIfSpace = True
        domainListviewItemStruct.SyntaxID = 6

        ' /u <username> Username to authenticate by. If omitted, this parameter is au_user to 
        ' the currently logged on user. UPN is not supported.
        ' Instead, use one of the supported logon name formats: 
        ' LDAP distinguished name
        ' domain\user 
        userNameListviewItemStruct.NameText = "UserName"
        userNameListviewItemStruct.Switch = "-u"
        userNameListviewItemStruct.Index = 4
        userNameListviewItemStruct.InputControlType = 1
        userNameListviewItemStruct.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
        userNameListviewItemStruct.QuoteIfSpace = True
        userNameListviewItemStruct.SyntaxID = 7

        ' /p {<password> | *} Password for the au_user name. If the au_user is specified and this 
        ' parameter is omitted or replaced with an asterisk, you are prompted for a password. 
        ' If you replace this parameter with an asterisk, you are prompted for the password 
        ' when you press ENTER. 
        passwordToListviewItemStruct.NameText = "Password"
        passwordToListviewItemStruct.Switch = "-p"
        passwordToListviewItemStruct.Index = 5
        passwordToListviewItemStruct.InputControlType = 1
        passwordToListviewItemStruct.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
        passwordToListviewItemStruct.QuoteIfSpace = True
        passwordToListviewItemStruct.SyntaxID = 8

        ' From help: The option specifies that the command is run continuously until an error occurs. 
        '            If the option is specified for a single object only and an error occurs also.. it is not executed.
        continuousModeListviewItemStruct.NameText = "ContinuousMode"
        continuousModeListviewItemStruct.Switch = "-c"
        continuousModeListviewItemStruct.Index = 6
        ' Type 2 with no QuoteIfSpace, as for -q: these switches take no value.
        continuousModeListviewItemStruct.InputControlType = 2
        continuousModeListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        continuousModeListviewItemStruct.SyntaxID = 9

        ' From help: NoOutput
        ' The output is suppressed unless an error occurs.
        quietModeListviewItemStruct.NameText = "QuietMode"
        quietModeListviewItemStruct.Switch = "-q"
        quietModeListviewItemStruct.Index = 7
        quietModeListviewItemStruct.InputControlType = 2
        quietModeListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        quietModeListviewItemStruct.SyntaxID = 10

        ' From help: {-uc | -uco | -uci}
        ' Specifies the American National Standards Institute (ANSI) or Unicode format for input 
        ' and output.
        inputOutputFormatListviewItemStruct.NameText = "Input/OutputFormat"
        ' Switch is empty. The written flag comes from the combo entry that is picked.
        inputOutputFormatListviewItemStruct.Switch = ""
        inputOutputFormatListviewItemStruct.Index = 8
        inputOutputFormatListviewItemStruct.InputControlType = 4
        inputOutputFormatListviewItemStruct.ForceTextValueAsSwitch = True
        inputOutputFormatListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        inputOutputFormatListviewItemStruct.SyntaxID = 11
        ' An upper bound of 2 gives the three choices that Count states on the next line.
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
        helpListviewItemStruct.Index = 9
        ' Help has no InputControlType. It is run by double-click instead.
        helpListviewItemStruct.ExecuteOnDBLClick = True
        helpListviewItemStruct.IsHelpItem = True
        helpListviewItemStruct.PermanentBgColor = globalHelpItemBackgroundColor_
        helpListviewItemStruct.SyntaxID = 12


        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems
            ' Each slot must equal the Index given to its entry above.
            .Item(0) = objectDNListviewItemStruct ' OUDN(s)
            .Item(1) = descriptionListviewItemStruct       ' Description
            .Item(2) = serverListviewItemStruct                            ' Server    
            .Item(3) = domainListviewItemStruct                            ' domain       
            .Item(4) = userNameListviewItemStruct                            ' username        
            .Item(5) = passwordToListviewItemStruct                 ' password             
            .Item(6) = continuousModeListviewItemStruct            ' ContinuousMode
            .Item(7) = quietModeListviewItemStruct                 ' QuietMode
            .Item(8) = inputOutputFormatListviewItemStruct                ' inputOutputFormat   
            .Item(9) = helpListviewItemStruct               ' help
        End With

    End Function  ' InitializeDSMODOU
    ' *****************************************************************************************************************************
End Module
