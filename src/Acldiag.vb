' Builds the whole nested menu data for the IIS command-line scripts in one eager chain of calls.
' IIS.InitializeIISData fills a nine-entry root list of tools, and each entry stores in
' SubListviewItems the list returned by that tool's own initializer. The WebSite and
' VirtualDirectory initializers add a subcommand level, and each subcommand points to a leaf
' parameter list marked IsEndOfBranch. Each leaf list starts with the three shared Server, User
' and Password items and ends with a Help item whose switch is the subcommand followed by /?.
' Every list keeps Count one above its ReDim upper bound, stores each entry's own array position
' in Index, and starts with CurrentlySelectedItem at -1.
Option Compare Text


Module IIS
    ''' <summary>
    ''' Returns the root list, where Switch holds the script name and IsCommandRoot marks an entry
    ''' as the start of a command. One call builds the entire tree below it, because each entry
    ''' calls its child initializer at once instead of on demand.
    ''' </summary>
    Public Function InitializeIISData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As Form1.MyListviewItemsStruct
        With MyListviewItems

            'SubCommands 
            ReDim .Item(8)
            ' Count must equal the ReDim upper bound plus one (8 + 1 = 9 here). Adding a tool
            ' means raising both numbers and giving the new entry the next Index.
            .Count = 9
            ' This flag is True on the root and on both subcommand lists, and False on every leaf
            ' parameter list in this file. That separates lists where one entry is chosen from
            ' lists whose items are all gathered.
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside the 0-based item range, so no entry starts selected. Every list
            ' built in this file begins this way.
            .CurrentlySelectedItem = -1

            With .Item(0)
                .NameText = "Application"
                .Switch = "Iisapp"
                .SyntaxID = 1
                .Index = 0
                ' Application and Reset are the only root entries that set ExecuteOnDBLClick. The
                ' other seven leave it at the structure's default.
                .ExecuteOnDBLClick = True
                .IsCommandRoot = True
                ' The child list comes from a separate initializer. Every root entry follows this
                ' pattern, so each tool's submenu is built before this function returns.
                .SubListviewItems = IIS_Application.InitializeIISApplicationData()
            End With

            With .Item(1)
                .NameText = "Backup"
                .Switch = "Iisback"
                .SyntaxID = 1
                .Index = 1
                .IsCommandRoot = True
                .SubListviewItems = IIS_Backup.InitializeIISBackupData()
            End With

            With .Item(2)
                .NameText = "Config"
                .Switch = "Iiscnfg"
                .SyntaxID = 1
                .Index = 2
                .IsCommandRoot = True
                .SubListviewItems = IIS_Config.InitializeIISConfigData()
            End With

            With .Item(3)
                .NameText = "Extensions"
                .Switch = "Iisext"
                .SyntaxID = 1
                .Index = 3
                .IsCommandRoot = True
                .SubListviewItems = IIS_Extensions.InitializeIISExtensionsData()
            End With

            With .Item(4)
                .NameText = "FTPSite"
                .Switch = "Iisftp"
                .SyntaxID = 1
                .Index = 4
                .IsCommandRoot = True
                .SubListviewItems = IIS_FTPSite.InitializeIISFTPSiteData()
            End With

            With .Item(5)
                .NameText = "FTPDirectory"
                .Switch = "Iisftpdr"
                .SyntaxID = 1
                .Index = 5
                .IsCommandRoot = True
                .SubListviewItems = IIS_FTPDirectory.InitializeIISFTPDirectoryData()
            End With

            With .Item(6)
                .NameText = "Reset"
                .Switch = "Iisreset"
                .SyntaxID = 1
                .Index = 6
                .IsCommandRoot = True
                ' Assignment order inside a With block has no effect. Reset gets the same
                ' double-click behaviour as Application even though its flag is set after
                ' IsCommandRoot.
                .ExecuteOnDBLClick = True
                .SubListviewItems = IIS_Reset.InitializeIISResetData()
            End With

            With .Item(7)
                .NameText = "VirtualDirectory"
                .Switch = "Iisvdir"
                .SyntaxID = 1
                .Index = 7
                .IsCommandRoot = True
                .SubListviewItems = IIS_VirtualDirectory.InitializeIISVirtualDirectoryData()
            End With

            With .Item(8)
                .NameText = "WebSite"
                .Switch = "Iisweb"
                .SyntaxID = 1
                .Index = 8
                .IsCommandRoot = True
                ' WebSite sits at upper bound 8, the last slot allowed by ReDim .Item(8), which
                ' matches Count = 9.
                .SubListviewItems = IIS_WebSite.InitializeIISWebSiteData()
            End With

            Return MyListviewItems
        End With
    End Function
End Module

Module IIS_WebSite
    ''' <summary>
    ''' Subcommand level for the Iisweb entry. Each of the six subcommands has SyntaxID 5 and a
    ''' Switch holding only the action flag, and each links to its own leaf parameter list.
    ''' </summary>
    Public Function InitializeIISWebSiteData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As Form1.MyListviewItemsStruct
        With MyListviewItems

            'SubCommands 
            ReDim .Item(5)
            ' Six entries for ReDim .Item(5); Count and the upper bound must move together.
            .Count = 6
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .NameText = "Create"
                .Switch = "/create"
                .SyntaxID = 5
                .Index = 0
                .SubListviewItems = IIS_WebSite_Create.InitializeIISWebSiteCreateData()
            End With

            With .Item(1)
                .NameText = "Delete"
                .Switch = "/delete"
                .SyntaxID = 5
                .Index = 1
                .SubListviewItems = IIS_WebSite_Delete.InitializeIISWebSiteDeleteData()
            End With

            With .Item(2)
                .NameText = "Pause"
                .Switch = "/pause"
                .SyntaxID = 5
                .Index = 2
                .SubListviewItems = IIS_WebSite_Pause.InitializeIISWebSitePauseData()
            End With

            With .Item(3)
                .NameText = "Query"
                .Switch = "/query"
                .SyntaxID = 5
                .Index = 3
                ' Query is the only web-site subcommand set to run on double-click. Its leaf list
                ' is also the only one here that leaves WebSite(s) unrequired.
                .ExecuteOnDBLClick = True
                .SubListviewItems = IIS_WebSite_Query.InitializeIISWebSiteQueryData()
            End With

            With .Item(4)
                .NameText = "Start"
                .Switch = "/start"
                .SyntaxID = 5
                .Index = 4
                .SubListviewItems = IIS_WebSite_Start.InitializeIISWebSiteStartData()
            End With

            With .Item(5)
                .NameText = "Stop"
                .Switch = "/stop"
                .SyntaxID = 5
                .Index = 5
                .SubListviewItems = IIS_WebSite_Stop.InitializeIISWebSiteStopData()
            End With

            Return MyListviewItems
        End With
    End Function
End Module

Module IIS_WebSite_Create
    ''' <summary>
    ''' Leaf list for /create. RootDirectory and Name are positional values with no Switch, while
    ''' HostName, Port and IPAddress are introduced by /d, /b and /i.
    ''' </summary>
    Public Function InitializeIISWebSiteCreateData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As Form1.MyListviewItemsStruct
        With MyListviewItems

            ReDim .Item(9)
            .Count = 10
            .ExtractDataOfSelectedItemOnly = False
            ' IsEndOfBranch marks a list with no deeper level. Together with
            ' ExtractDataOfSelectedItemOnly = False, the parameters here are collected as a group
            ' rather than picked one at a time.
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            ' Slots 0 to 2 come from the shared initializers, so the items defined locally start
            ' at index 3. In every leaf list of this file SyntaxID equals Index + 3, for example
            ' Index 3 gets 6 and the Help item at Index 9 gets 12.
            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData()
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData()
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData()

            With .Item(3)
                .Index = 3
                .NameText = "RootDirectory"
                ' Only the two directory-path items in this file offer a folder browser.
                ' RootDirectory is also required, and QuoteIfSpace applies to it.
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Name"
                .InputControlType = 1
                ' Name is required and quoted if it contains a space, like RootDirectory. The
                ' switched items that follow set neither flag.
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(5)
                .Index = 5
                .NameText = "HostName"
                ' HostName, Port and IPAddress are optional. Each value is preceded by its own
                ' switch instead of relying on position.
                .Switch = "/d"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(6)
                .Index = 6
                .NameText = "Port"
                .Switch = "/b"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(7)
                .Index = 7
                .NameText = "IPAddress"
                .Switch = "/i"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(8)
                .Index = 8
                .NameText = "DontSart"
                .Switch = "/dontstart"
                ' DontSart is the only item in this file with InputControlType 2. Every other
                ' value item uses 1, and Help items set none.
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With


            With .Item(9)
                .Index = 9
                .NameText = "Help"
                ' The help switch repeats the subcommand with /? and runs on double-click. This
                ' pattern recurs in every leaf list below.
                .Switch = "/create /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 12
            End With

            Return MyListviewItems
        End With
    End Function
End Module

Module IIS_WebSite_Delete
    ''' <summary>
    ''' Leaf list for /delete: the three shared items, one required WebSite(s) value, and Help.
    ''' Pause, Start and Stop build lists of exactly this shape, with only the help switch
    ''' differing.
    ''' </summary>
    Public Function InitializeIISWebSiteDeleteData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As Form1.MyListviewItemsStruct
        With MyListviewItems

            ReDim .Item(4)
            ' Five entries for ReDim .Item(4). The local items get Index 3 and 4 and SyntaxID 6
            ' and 7.
            .Count = 5
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData()
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData()
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData()

            With .Item(3)
                .Index = 3
                .NameText = "WebSite(s)"
                .InputControlType = 1
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/delete /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With

            Return MyListviewItems
        End With
    End Function
End Module

Module IIS_WebSite_Pause
    ''' <summary>
    ''' Same shape as the delete list; only the Help switch changes, to /pause /?.
    ''' </summary>
    Public Function InitializeIISWebSitePauseData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As Form1.MyListviewItemsStruct
        With MyListviewItems
            ReDim .Item(4)
            .Count = 5
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData()
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData()
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData()

            With .Item(3)
                .Index = 3
                .NameText = "WebSite(s)"
                .InputControlType = 1
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/pause /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With

            Return MyListviewItems
        End With
    End Function
End Module

Module IIS_WebSite_Query
    ''' <summary>
    ''' Same shape as the delete list, except WebSite(s) does not set IsRequired.
    ''' </summary>
    Public Function InitializeIISWebSiteQueryData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As Form1.MyListviewItemsStruct
        With MyListviewItems

            ReDim .Item(4)
            .Count = 5
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData()
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData()
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData()

            ' This WebSite(s) item omits IsRequired, unlike its counterparts under Delete, Pause,
            ' Start and Stop.
            With .Item(3)
                .Index = 3
                .NameText = "WebSite(s)"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/query /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With

            Return MyListviewItems
        End With
    End Function
End Module

Module IIS_WebSite_Start
    ''' <summary>
    ''' Same shape as the delete list; only the Help switch changes, to /start /?.
    ''' </summary>
    Public Function InitializeIISWebSiteStartData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As Form1.MyListviewItemsStruct
        With MyListviewItems

            ReDim .Item(4)
            .Count = 5
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData()
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData()
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData()

            With .Item(3)
                .Index = 3
                .NameText = "WebSite(s)"
                .InputControlType = 1
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/start /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With

            Return MyListviewItems
        End With
    End Function
End Module

Module IIS_WebSite_Stop
    ''' <summary>
    ''' Same shape as the delete list; only the Help switch changes, to /stop /?.
    ''' </summary>
    Public Function InitializeIISWebSiteStopData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As Form1.MyListviewItemsStruct
        With MyListviewItems

            ReDim .Item(4)
            .Count = 5
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData()
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData()
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData()

            With .Item(3)
                .Index = 3
                .NameText = "WebSite(s)"
                .InputControlType = 1
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/stop /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With

            Return MyListviewItems
        End With
    End Function
End Module

Module IIS_VirtualDirectory
    ''' <summary>
    ''' Subcommand level for Iisvdir with three entries. None of them sets ExecuteOnDBLClick, unlike
    ''' Query under WebSite.
    ''' </summary>
    Public Function InitializeIISVirtualDirectoryData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As Form1.MyListviewItemsStruct
        With MyListviewItems

            'SubCommands 
            ReDim .Item(2)
            .Count = 3
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .NameText = "Create"
                .Switch = "/create"
                .SyntaxID = 5
                .Index = 0
                .SubListviewItems = IIS_VirtualDirectory_Create.InitializeIISVirtualDirectoryCreateData()
            End With

            With .Item(1)
                .NameText = "Delete"
                .Switch = "/delete"
                .SyntaxID = 5
                .Index = 1
                .SubListviewItems = IIS_VirtualDirectory_Delete.InitializeIISVirtualDirectoryDeleteData()
            End With

            With .Item(2)
                .NameText = "Query"
                .Switch = "/query"
                .SyntaxID = 5
                .Index = 2
                .SubListviewItems = IIS_VirtualDirectory_Query.InitializeIISVirtualDirectoryQueryData()
            End With

            Return MyListviewItems
        End With
    End Function
End Module

Module IIS_VirtualDirectory_Create
    ''' <summary>
    ''' Leaf list for /create under Iisvdir: a required WebSite, an optional ParentVirtualPath, a
    ''' required VirtualDirectoryName, and a required physical path with a folder browser, then
    ''' Help.
    ''' </summary>
    Public Function InitializeIISVirtualDirectoryCreateData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As Form1.MyListviewItemsStruct
        With MyListviewItems

            ReDim .Item(7)
            .Count = 8
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData()
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData()
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData()

            With .Item(3)
                .Index = 3
                .NameText = "WebSite"
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "ParentVirtualPath"
                .InputControlType = 1
                ' ParentVirtualPath sets ConcatenateTextValueToPrevText in all three
                ' virtual-directory lists, so its value is tied to the text of the item before it
                ' (WebSite) rather than standing alone. It has no IsRequired.
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(5)
                .Index = 5
                .NameText = "VirtualDirectoryName"
                .InputControlType = 1
                ' In this create list VirtualDirectoryName is kept separate and quoted if it
                ' contains a space. The delete list joins it to the previous text instead.
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(6)
                .Index = 6
                .NameText = "VirutualDirPhysicalPath"
                ' Second of the two folder-browser items in this file. The physical path is
                ' required and quoted if it contains a space.
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                .InputControlType = 1
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With


            With .Item(7)
                .Index = 7
                .NameText = "Help"
                .Switch = "/create /?"
                ' Help sits at Index 7, so its SyntaxID is 7 + 3 = 10, and Count 8 matches ReDim
                ' .Item(7).
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 10
            End With

            Return MyListviewItems
        End With
    End Function
End Module

Module IIS_VirtualDirectory_Delete
    ''' <summary>
    ''' Leaf list for /delete under Iisvdir: WebSite, ParentVirtualPath and VirtualDirectoryName,
    ''' then Help at Index 6 with SyntaxID 9. It has no physical-path item.
    ''' </summary>
    Public Function InitializeIISVirtualDirectoryDeleteData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As Form1.MyListviewItemsStruct
        With MyListviewItems

            ReDim .Item(6)
            .Count = 7
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData()
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData()
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData()

            With .Item(3)
                .Index = 3
                .NameText = "WebSite"
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "ParentVirtualPath"
                .InputControlType = 1
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(5)
                .Index = 5
                .NameText = "VirtualDirectoryName"
                .InputControlType = 1
                .IsRequired = True
                ' Here VirtualDirectoryName is joined onto the previous text and has no
                ' QuoteIfSpace, whereas the create list quotes it and keeps it separate.
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(6)
                .Index = 6
                .NameText = "Help"
                .Switch = "/delete /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With

            Return MyListviewItems
        End With
    End Function
End Module

Module IIS_VirtualDirectory_Query
    ''' <summary>
    ''' Leaf list for /query under Iisvdir. It holds the shared items, a required WebSite and the
    ''' optional concatenated ParentVirtualPath, then Help at Index 5 with SyntaxID 8.
    ''' </summary>
    Public Function InitializeIISVirtualDirectoryQueryData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As Form1.MyListviewItemsStruct
        With MyListviewItems

            ReDim .Item(5)
            .Count = 6
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData()
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData()
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData()

            With .Item(3)
                .Index = 3
                .NameText = "WebSite"
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(4)
                .Index = 4
                .NameText = "ParentVirtualPath"
                .InputControlType = 1
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(5)
                .Index = 5
                .NameText = "Help"
                .Switch = "/query /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

            ' Six entries for ReDim .Item(5), the smallest virtual-directory leaf list.
            Return MyListviewItems
        End With
    End Function
End Module
