Option Compare Text


Module System_management_tools

    Public SysMgmtToolsVirtualListviewTrEE_ As Form1.MyListviewItemsStruct
    ''' <summary>
    ''' Fills the module-level SysMgmtToolsVirtualListviewTrEE_ field directly. It holds six tool
    ''' roots, each with SyntaxID 1 and IsCommandRoot set to True.
    ''' </summary>
    Public Function InitializeSysMgmtToolsVirtualListviewTrEE_Items() As Form1.MyListviewItemsStruct

        'Set the array size to be some number high enough so enough memory can be allocated
        'for all the objects you will add in this instance. It will be resized with exact
        'number later
        ReDim SysMgmtToolsVirtualListviewTrEE_.Item(5)

        ' The ReDim above has no Preserve, so a repeat call starts from empty slots. Count 6 must
        ' equal the upper bound 5 plus one.
        SysMgmtToolsVirtualListviewTrEE_.Count = 6
        SysMgmtToolsVirtualListviewTrEE_.ExtractDataOfSelectedItemOnly = True
        SysMgmtToolsVirtualListviewTrEE_.CurrentlySelectedItem = -1

        'Populate botcfg ListviewItem
        SysMgmtToolsVirtualListviewTrEE_.Item(0).NameText = "BootConfig"
        SysMgmtToolsVirtualListviewTrEE_.Item(0).SyntaxID = 1
        SysMgmtToolsVirtualListviewTrEE_.Item(0).Switch = "BootCfg"
        ' Index is set by hand to the slot number. Keep the two equal when reordering or inserting
        ' tools.
        SysMgmtToolsVirtualListviewTrEE_.Item(0).Index = 0
        SysMgmtToolsVirtualListviewTrEE_.Item(0).IsCommandRoot = True
        SysMgmtToolsVirtualListviewTrEE_.Item(0).SubListviewItems = BootConfig.InitializeBootConfigData()


        'Populate cscript ListviewItem
        SysMgmtToolsVirtualListviewTrEE_.Item(1).NameText = "Cscript"
        SysMgmtToolsVirtualListviewTrEE_.Item(1).SyntaxID = 1
        SysMgmtToolsVirtualListviewTrEE_.Item(1).Switch = "Cscript"
        SysMgmtToolsVirtualListviewTrEE_.Item(1).Index = 1
        SysMgmtToolsVirtualListviewTrEE_.Item(1).IsCommandRoot = True
        SysMgmtToolsVirtualListviewTrEE_.Item(1).SubListviewItems = Cscript.InitializeCscriptData()


        'Populate PageFileCfg ListviewItem
        SysMgmtToolsVirtualListviewTrEE_.Item(2).NameText = "PageFileConfig"
        SysMgmtToolsVirtualListviewTrEE_.Item(2).SyntaxID = 1
        SysMgmtToolsVirtualListviewTrEE_.Item(2).Switch = "PageFileConfig"
        SysMgmtToolsVirtualListviewTrEE_.Item(2).Index = 2
        SysMgmtToolsVirtualListviewTrEE_.Item(2).IsCommandRoot = True
        SysMgmtToolsVirtualListviewTrEE_.Item(2).SubListviewItems = PageFileConfig.InitializePageFileCfgData()


        'Populate ShutDown ListviewItem
        SysMgmtToolsVirtualListviewTrEE_.Item(3).NameText = "ShutDown"
        SysMgmtToolsVirtualListviewTrEE_.Item(3).SyntaxID = 1
        SysMgmtToolsVirtualListviewTrEE_.Item(3).Switch = "Shutdown"
        SysMgmtToolsVirtualListviewTrEE_.Item(3).Index = 3
        SysMgmtToolsVirtualListviewTrEE_.Item(3).IsCommandRoot = True
        ' ShutDown and SystemInfo are the only roots here that set ExecuteOnDBLClick.
        SysMgmtToolsVirtualListviewTrEE_.Item(3).ExecuteOnDBLClick = True
        ' InitializeShutDownData returns the list it stored on its first call, so repeated calls
        ' to this function reuse that list.
        SysMgmtToolsVirtualListviewTrEE_.Item(3).SubListviewItems = Shutdown.InitializeShutDownData()


        'Populate SystemInfo ListviewItem
        SysMgmtToolsVirtualListviewTrEE_.Item(4).NameText = "SystemInfo"
        SysMgmtToolsVirtualListviewTrEE_.Item(4).SyntaxID = 1
        SysMgmtToolsVirtualListviewTrEE_.Item(4).Switch = "Systeminfo"
        SysMgmtToolsVirtualListviewTrEE_.Item(4).Index = 4
        SysMgmtToolsVirtualListviewTrEE_.Item(4).ExecuteOnDBLClick = True
        SysMgmtToolsVirtualListviewTrEE_.Item(4).IsCommandRoot = True
        SysMgmtToolsVirtualListviewTrEE_.Item(4).SubListviewItems = SystemInfo.InitializeSystemInfoData()

        'Populate Wscript ListviewItem
        SysMgmtToolsVirtualListviewTrEE_.Item(5).NameText = "Wscript"
        SysMgmtToolsVirtualListviewTrEE_.Item(5).SyntaxID = 1
        SysMgmtToolsVirtualListviewTrEE_.Item(5).Switch = "Wscript"
        SysMgmtToolsVirtualListviewTrEE_.Item(5).Index = 5
        SysMgmtToolsVirtualListviewTrEE_.Item(5).IsCommandRoot = True
        SysMgmtToolsVirtualListviewTrEE_.Item(5).SubListviewItems = Wscript.InitializeWscriptData()

    End Function

End Module
