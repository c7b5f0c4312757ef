' Builds the four-entry level under the add node of the DHCP server branch in the shared tree. It
' sizes the array, then labels each entry and gives it a switch and syntax id. It then hands off
' to one initializer per entry, which fills that entry's own child list. The tree is module-level
' state, so every initializer here writes into the same structure through a fixed index path. The
' outer levels of that path must already hold entries at indexes 7, 1, 2 and 0 before this runs.
Option Compare Text
Option Explicit On
Option Strict On

Module DHCP_Server_Server_Add

    ''' <summary>
    ''' Order matters. The ReDim just below has no Preserve, so it replaces the whole array with
    ''' fresh entries. It must therefore run before any entry is labelled and before the four child
    ''' initializers write into those entries; running it again later would discard their work.
    ''' </summary>
    Public Function InitializeNetshDHCPServerServerAddData() As Form1.MyListviewItemsStruct



        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0) = Server

        'netsh
        '     dhcp
        '             server
        '                     add
        '                               class <ClassName> <ClassComment> <Data> IsVendor=<0orIsBinary> B
        '                               mscope<MscopeName> <MscopeComment> <TimeToLive>
        '                               scope <ScopeAddress> <SubnetMask> <ScopeName> <ScopeComment>
        '                               Optiondef <OptionCode> <OptionName> <OptionDataType> IsArray=<ArrayCheckBoxItem> vendor=<VendorClass> comment=<OptionComment> <OptionTypeDefaultValue>
        '               <Help>

        'Data initialization for serveradd Command
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0 To 3)
        ' Count is kept by hand beside the array bounds. The bounds 0 To 3 give four slots, so
        ' Count is 4, and adding a fifth subcommand means changing both.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Count = 4
        ' True here, while every leaf list filled by the four child initializers sets this same
        ' flag False.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the valid 0 to 3 range, so the list starts with no entry selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1

        'Class
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).NameText = "Class"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).Switch = "Class"
        ' All four entries at this level share SyntaxID 5; the leaf items under them continue the
        ' numbering from 6.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SyntaxID = 5
        ' Index repeats the array slot, 0 here, so keep the two equal when reordering entries.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).Index = 0
        ' Must come after this entry's fields and after the ReDim above, since it fills
        ' Item(0).SubListviewItems of this same array.
        InitializeNetshDHCPServerServerAddClassData()

        'MScope
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).NameText = "MScope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).Switch = "MScope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).Index = 1
        InitializeNetshDHCPServerServerAddMScopeData()

        'Option Definition
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).NameText = "OptionDefinition"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).Switch = "OptionDef"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).Index = 2
        InitializeNetshDHCPServerServerAddOptionDefinitionData()

        'Scope
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).NameText = "Scope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).Switch = "Scope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).Index = 3
        InitializeNetshDHCPServerServerAddScopeData()


    End Function

End Module
