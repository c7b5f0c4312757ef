Option Compare Text


Module System_management_tools

    Public SysMgmtToolsVirtualListviewTree_ As Form1.MyListviewItemsStruct
    ''' <summary>
    ''' Fills the module-level SysMgmtToolsVirtualListviewTree_ field directly. It holds six tool
    ''' roots, each with SyntaxID 1 and IsCommandRoot set to True.
    ''' </summary>
    Public Function InitializeSysMgmtToolsVirtualListviewTree_Items() As Form1.MyListviewItemsStruct

        'Set the array size to be some number high enough so enough memory can be allocated
        'for all the objects you will add in this instance. It will be resized with exact
        'number later
        ReDim SysMgmtToolsVirtualListviewTree_.Item(5)

        ' The ReDim above has no Preserve, so a repeat call starts from empty slots. Count 6 must
        ' equal the upper bound 5 plus one.
        SysMgmtToolsVirtualListviewTree_.Count = 6
        SysMgmtToolsVirtualListviewTree_.ExtractDataOfSelectedItemOnly = True
        SysMgmtToolsVirtualListviewTree_.CurrentlySelectedItem = -1

        'Populate botcfg ListviewItem
        SysMgmtToolsVirtualListviewTree_.Item(0).NameText = "BootConfig"
        SysMgmtToolsVirtualListviewTree_.Item(0).SyntaxID = 1
        SysMgmtToolsVirtualListviewTree_.Item(0).Switch = "BootCfg"
        ' Index is set by hand to the slot number. Keep the two equal when reordering or inserting
        ' tools.
        SysMgmtToolsVirtualListviewTree_.Item(0).Index = 0
        SysMgmtToolsVirtualListviewTree_.Item(0).IsCommandRoot = True
        SysMgmtToolsVirtualListviewTree_.Item(0).SubListviewItems = BootConfig.InitializeBootConfigData()


        'Populate cscript ListviewItem
        SysMgmtToolsVirtualListviewTree_.Item(1).NameText = "Cscript"
        SysMgmtToolsVirtualListviewTree_.Item(1).SyntaxID = 1
        SysMgmtToolsVirtualListviewTree_.Item(1).Switch = "Cscript"
        SysMgmtToolsVirtualListviewTree_.Item(1).Index = 1
        SysMgmtToolsVirtualListviewTree_.Item(1).IsCommandRoot = True
        SysMgmtToolsVirtualListviewTree_.Item(1).SubListviewItems = Cscript.InitializeCscriptData()


        'Populate PageFileCfg ListviewItem
        SysMgmtToolsVirtualListviewTree_.Item(2).NameText = "PageFileConfig"
        SysMgmtToolsVirtualListviewTree_.Item(2).SyntaxID = 1
        SysMgmtToolsVirtualListviewTree_.Item(2).Switch = "PageFileConfig"
        SysMgmtToolsVirtualListviewTree_.Item(2).Index = 2
        SysMgmtToolsVirtualListviewTree_.Item(2).IsCommandRoot = True
        SysMgmtToolsVirtualListviewTree_.Item(2).SubListviewItems = PageFileConfig.InitializePageFileCfgData()


        'Populate ShutDown ListviewItem
        SysMgmtToolsVirtualListviewTree_.Item(3).NameText = "ShutDown"
        SysMgmtToolsVirtualListviewTree_.Item(3).SyntaxID = 1
        SysMgmtToolsVirtualListviewTree_.Item(3).Switch = "Shutdown"
        SysMgmtToolsVirtualListviewTree_.Item(3).Index = 3
        SysMgmtToolsVirtualListviewTree_.Item(3).IsCommandRoot = True
        ' ShutDown and SystemInfo are the only roots here that set ExecuteOnDBLClick.
        SysMgmtToolsVirtualListviewTree_.Item(3).ExecuteOnDBLClick = True
        ' InitializeShutDownData returns the list it stored on its first call, so repeated calls
        ' to this function reuse that list.
        SysMgmtToolsVirtualListviewTree_.Item(3).SubListviewItems = Shutdown.InitializeShutDownData()


        'Populate SystemInfo ListviewItem
        SysMgmtToolsVirtualListviewTree_.Item(4).NameText = "SystemInfo"
        SysMgmtToolsVirtualListviewTree_.Item(4).SyntaxID = 1
        SysMgmtToolsVirtualListviewTree_.Item(4).Switch = "Systeminfo"
        SysMgmtToolsVirtualListviewTree_.Item(4).Index = 4
        SysMgmtToolsVirtualListviewTree_.Item(4).ExecuteOnDBLClick = True
        SysMgmtToolsVirtualListviewTree_.Item(4).IsCommandRoot = True
        SysMgmtToolsVirtualListviewTree_.Item(4).SubListviewItems = SystemInfo.InitializeSystemInfoData()

        'Populate Wscript ListviewItem
        SysMgmtToolsVirtualListviewTree_.Item(5).NameText = "Wscript"
        SysMgmtToolsVirtualListviewTree_.Item(5).SyntaxID = 1
        SysMgmtToolsVirtualListviewTree_.Item(5).Switch = "Wscript"
        SysMgmtToolsVirtualListviewTree_.Item(5).Index = 5
        SysMgmtToolsVirtualListviewTree_.Item(5).IsCommandRoot = True
        SysMgmtToolsVirtualListviewTree_.Item(5).SubListviewItems = Wscript.InitializeWscriptData()

    End Function

End Module
