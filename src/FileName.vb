Option Compare Text
Imports CommandXpress.Form1

''' <summary>
''' Fills the four Set entries in place, through a fixed path to entry 4 of the PortProxy list, so
''' that path must follow any reordering in PortProxy.
''' </summary>
Module PortProxy_Set
#Region "Initialization of Helper Data to be put in NetCommandsVirtualListviewTree_"
    ''' <summary>
    ''' presets the helper data for "Netsh Interface PortProxy Set"
    ''' </summary>
    Public Function InitializeNetshInterfacePortProxySetData() As MyListviewItemsStruct
        ''''''''''netsh int portproxy set ''''''''''
        'Netsh Interface PortProxy Set >> <PortProxySet>
        'Netsh Interface PortProxy Set v4tov4 >> <v4tov4>
        'Netsh Interface PortProxy Set v4tov6 >> <v4tov6>
        'Netsh Interface PortProxy Set v6tov4 >> <v6tov4>
        'Netsh Interface PortProxy Set v6tov6 >> <v6tov6>
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(4)
            ' ReDim takes the upper bound, so 3 gives four slots, 0 to 3, and Count below must
            ' stay equal to it. Without Preserve it drops whatever this list held before.
            ReDim .SubListviewItems.Item(3)
            .SubListviewItems.Count = 4
            .SubListviewItems.ExtractDataOfSelectedItemOnly = True
            ' -1 is no valid slot, so nothing starts selected.
            .SubListviewItems.CurrentlySelectedItem = -1
            .SubListviewItems.ParentName = "Netsh Interface PortProxy Set"
            '
            .SubListviewItems.Item(0).NameText = "v4tov4"
            .SubListviewItems.Item(0).Switch = "v4tov4"
            ' All Set and Show entries share SyntaxID 6; a new sibling should use the same value.
            .SubListviewItems.Item(0).SyntaxID = 6
            ' Index repeats the slot number; keep the two equal when entries move.
            .SubListviewItems.Item(0).Index = 0
            'SET, v4tov4
            PortProxy_Set_v4tov4.InitializeNetshInterfacePortProxySetv4tov4Data()
            '
            .SubListviewItems.Item(1).NameText = "v4tov6"
            .SubListviewItems.Item(1).Switch = "v4tov6"
            .SubListviewItems.Item(1).SyntaxID = 6
            .SubListviewItems.Item(1).Index = 1
            'SET, v4tov6
            PortProxy_Set_v4tov6.InitializeNetshInterfacePortProxySetv4tov6Data()
            '
            .SubListviewItems.Item(2).NameText = "v6tov4"
            .SubListviewItems.Item(2).Switch = "v6tov4"
            .SubListviewItems.Item(2).SyntaxID = 6
            .SubListviewItems.Item(2).Index = 2
            'SET, v6tov4
            PortProxy_Set_v6tov4.InitializeNetshInterfacePortProxySetv6tov4Data()
            '
            .SubListviewItems.Item(3).NameText = "v6tov6"
            .SubListviewItems.Item(3).Switch = "v6tov6"
            .SubListviewItems.Item(3).SyntaxID = 6
            .SubListviewItems.Item(3).Index = 3
            'SET, v6tov6
            PortProxy_Set_v6tov6.InitializeNetshInterfacePortProxySetv6tov6Data()
        End With
    End Function
#End Region

End Module

''' <summary>
''' Unlike Set, every Show entry is a leaf run on double click, so none calls a child initializer.
''' </summary>
Module PortProxy_Show

#Region "Initialization of Helper Data to be put in NetCommandsVirtualListviewTree_"
    ''' <summary>
    ''' presets the helper data for "Netsh Interface PortProxy Show"
    ''' </summary>
    Public Function InitializeNetshInterfacePortProxyShowData() As MyListviewItemsStruct
        ''''''''''netsh int portproxy show '''''''''''
        'Netsh Interface PortProxy Show >> <PortProxyShow>
        'Netsh Interface PortProxy Show All >> <All>
        'Netsh Interface PortProxy Show v4tov4 >> <v4tov4>
        'Netsh Interface PortProxy Show v4tov6 >> <v4tov6>
        'Netsh Interface PortProxy Show v6tov4 >> <v6tov4>
        'Netsh Interface PortProxy Show v6tov6 >> <v6tov6>
        '<PortProxyShow>
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(5)
            ' Upper bound 4 gives five slots, All plus the four protocol pairs, matching Count 5.
            ReDim .SubListviewItems.Item(4)
            .SubListviewItems.Count = 5
            .SubListviewItems.ExtractDataOfSelectedItemOnly = True
            .SubListviewItems.CurrentlySelectedItem = -1
            .SubListviewItems.ParentName = "Netsh Interface PortProxy Show"
            'Netsh Interface PortProxy Show All >> <All>
            .SubListviewItems.Item(0).NameText = "All"
            ' The shown name is capitalised while the switch put into the command stays lower
            ' case.
            .SubListviewItems.Item(0).Switch = "all"
            .SubListviewItems.Item(0).SyntaxID = 6
            .SubListviewItems.Item(0).Index = 0
            .SubListviewItems.Item(0).ExecuteOnDBLClick = True
            .SubListviewItems.Item(0).IsLeaf = True
            'Netsh Interface PortProxy Show v4tov4 >> <v4tov4>
            .SubListviewItems.Item(1).NameText = "v4tov4"
            .SubListviewItems.Item(1).Switch = "v4tov4"
            .SubListviewItems.Item(1).SyntaxID = 6
            .SubListviewItems.Item(1).Index = 1
            .SubListviewItems.Item(1).ExecuteOnDBLClick = True
            .SubListviewItems.Item(1).IsLeaf = True
            'Netsh Interface PortProxy Show v4tov6 >> <v4tov6>
            .SubListviewItems.Item(2).NameText = "v4tov6"
            .SubListviewItems.Item(2).Switch = "v4tov6"
            .SubListviewItems.Item(2).SyntaxID = 6
            .SubListviewItems.Item(2).Index = 2
            .SubListviewItems.Item(2).ExecuteOnDBLClick = True
            .SubListviewItems.Item(2).IsLeaf = True
            'Netsh Interface PortProxy Show v6tov4 >> <v6tov4>
            .SubListviewItems.Item(3).NameText = "v6tov4"
            .SubListviewItems.Item(3).Switch = "v6tov4"
            .SubListviewItems.Item(3).SyntaxID = 6
            .SubListviewItems.Item(3).Index = 3
            .SubListviewItems.Item(3).ExecuteOnDBLClick = True
            .SubListviewItems.Item(3).IsLeaf = True
            'Netsh Interface PortProxy Show v6tov6 >> <v6tov6>
            .SubListviewItems.Item(4).NameText = "v6tov6"
            .SubListviewItems.Item(4).Switch = "v6tov6"
            .SubListviewItems.Item(4).SyntaxID = 6
            .SubListviewItems.Item(4).Index = 4
            .SubListviewItems.Item(4).ExecuteOnDBLClick = True
            .SubListviewItems.Item(4).IsLeaf = True
        End With
    End Function
#End Region

End Module

''' <summary>
''' Set and Show reach their entries by fixed index, so Set must stay at slot 4 and Show at slot 5
''' here.
''' </summary>
Module PortProxy

#Region "Initialization of Helper Data to be put in NetCommandsVirtualListviewTree_"
    ''' <summary>
    ''' presets the helper data for "Netsh Interface PortProxy"
    ''' </summary>
    Public Function InitializeNetshInterfacePortProxyData() As MyListviewItemsStruct
        ''''''''''netsh int portproxy '''''''''''''''''''''''''''''''
        'Netsh Interface PortProxy Add >> <PortProxyAdd>
        'Netsh Interface PortProxy Delete >> <PortProxyDelete>
        'Netsh Interface PortProxy Dump >> <PortProxyDump>
        'Netsh Interface PortProxy Reset >> <PortProxyReset>
        'Netsh Interface PortProxy Set >> <PortProxySet>
        'Netsh Interface PortProxy Show >> <PortProxyShow>
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems
            ' This ReDim resets all six entries, so it must come before the Set and Show
            ' initializers, which write below Item(4) and Item(5) through the same path; run
            ' earlier, their entries would be wiped.
            ReDim .Item(5)
            .Count = 6
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh PortProxy"
            '
            .Item(0).NameText = "Add"
            .Item(0).Switch = "add"
            ' Entries at this level share SyntaxID 5; the Set and Show children use 6.
            .Item(0).SyntaxID = 5
            .Item(0).Index = 0
            '
            'ADD
            PortProxy_Add.InitializeNetshInterfacePortProxyAddData()
            '
            .Item(1).NameText = "Delete"
            .Item(1).Switch = "delete"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1
            'DELETE
            PortProxy_Delete.InitializeNetshInterfacePortProxyDeleteData()
            '
            .Item(2).NameText = "Dump"
            .Item(2).Switch = "dump"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            .Item(2).ExecuteOnDBLClick = True
            'DUMP
            .Item(2).SubListviewItems = PortProxy_Dump.InitializeNetshInterfacePortProxyDumpData()

            '
            .Item(3).NameText = "Reset"
            .Item(3).Switch = "reset"
            .Item(3).SyntaxID = 5
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True
            ' Reset gets no child list, so it is a leaf run straight from a double click.
            .Item(3).IsLeaf = True
            '
            .Item(4).NameText = "Set"
            .Item(4).Switch = "set"
            .Item(4).SyntaxID = 5
            .Item(4).Index = 4
            'SET
            PortProxy_Set.InitializeNetshInterfacePortProxySetData()
            '
            .Item(5).NameText = "Show"
            .Item(5).Switch = "show"
            .Item(5).SyntaxID = 5
            .Item(5).Index = 5
            'SHOW
            PortProxy_Show.InitializeNetshInterfacePortProxyShowData()
        End With

    End Function
#End Region

End Module
