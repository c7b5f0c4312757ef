' Builds the option list for the DNSCMD Config zone branch and returns it from
' InitializeDNSCMDConfigZoneData as one MyListviewItemsStruct with 11 entries. Slot 0 is copied
' from InitializeDNSCMDServerSharedSwitchData. Slot 1 is the zone name and has no switch of its
' own. Slots 2 to 9 each carry one zone setting switch, such as /aging or /allowupdate. Slot 10 is
' the /? help entry. No state is kept between calls, because each call fills a fresh return
' structure and allocates a new Item array with ReDim.
Option Compare Text
Imports CommandXpress.Form1

Module DNSCMDConfigZone

#Region "DNSCMDConfigZone Listview Data"

    ''' <summary>
    ''' Builds the result from literals alone, apart from three outside reads: the shared switch
    ''' data for slot 0, and the global colour values used by PermanentBgColor.
    ''' </summary>
    Public Function InitializeDNSCMDConfigZoneData() As MyListviewItemsStruct
        'Add 11 items
        InitializeDNSCMDConfigZoneData.Count = 11
        ' ReDim to Count - 1 gives indices 0 to 10, so the array length always equals Count. To
        ' add an entry, raise Count first, or the new With block indexes past the end and throws
        ' IndexOutOfRangeException.
        ReDim InitializeDNSCMDConfigZoneData.Item(InitializeDNSCMDConfigZoneData.Count - 1)
        ' False here, unlike the DNSCMD Create list, which sets it True and hangs further lists
        ' under its entries.
        InitializeDNSCMDConfigZoneData.ExtractDataOfSelectedItemOnly = False
        ' This list is a leaf: no entry below sets SubListviewItems, whereas both entries of the
        ' Create list point to another list.
        InitializeDNSCMDConfigZoneData.IsEndOfBranch = True
        ' -1 lies outside the valid slot range of 0 to 10, so no entry starts out as the selected
        ' one.
        InitializeDNSCMDConfigZoneData.CurrentlySelectedItem = -1

        InitializeDNSCMDConfigZoneData.ParentName = "DNSCMD Config"


        ' ======================================================================================================
        ' ITEM 0 = Shared Parent
        ' ------------------------------------------------------------------------------------------------------    

        'Inherits the parent commands/switches
        InitializeDNSCMDConfigZoneData.Item(0) = InitializeDNSCMDServerSharedSwitchData()


        ' ======================================================================================================
        ' ITEM 1: ZoneName   
        ' ------------------------------------------------------------------------------------------------------   

        With InitializeDNSCMDConfigZoneData.Item(1)
            ' Index repeats the array slot. Every entry set in this list keeps Index equal to its
            ' position, so moving a block means renumbering both the slot and Index.
            .Index = 1
            ' No Switch is set here. Among slots 1 to 10, this is the only entry that carries just
            ' a name and a typed value.
            .NameText = "ZoneName"
            .InputControlType = InputControlTypeEnum.TextBox          'Default
            .IsRequired = True          'Default
            ' This is the only entry with ExemptFromExclusiveToAll. Slots 2 to 9 all set
            ' ExclusiveToAll, so the zone name is the one option kept apart from that group.
            .ExemptFromExclusiveToAll = True
            ' The group 3 colour sets the zone name apart from the group 1 colour shared by slots
            ' 2 to 9.
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            ' SyntaxID rises by one per slot, from 5 here to 14 on the Help entry.
            .SyntaxID = 5
        End With

        ' ======================================================================================================
        ' ITEM 2: Aging
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDConfigZoneData.Item(2)
            .Index = 2
            .NameText = "Aging"
            .Switch = "/aging"
            ' Aging and AllowUpdate are the only entries in this list with preset choices, and
            ' only Aging uses the editable kind of combo box.
            .InputControlType = InputControlTypeEnum.EditableComboBox
            .ComboBoxItems.Count = 2
            ' ReDim to Count - 1 gives two slots, 0 and 1, one for each pair assigned below.
            ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
            ' Each preset pairs a NameText label with a Switch string, and the leading digit of
            ' the label is the Switch value. For example, 0-Disable goes with 0 and 1-Enable with
            ' 1.
            .ComboBoxItems.Item(0).NameText = "0-Disable"
            .ComboBoxItems.Item(0).Switch = "0"
            .ComboBoxItems.Item(1).NameText = "1-Enable"
            .ComboBoxItems.Item(1).Switch = "1"
            ' ExclusiveToAll appears on all eight setting entries, slots 2 to 9.
            .ExclusiveToAll = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
        End With

        ' ======================================================================================================
        ' ITEM 3: AllowNSRecordsAutoCreation
        ' ------------------------------------------------------------------------------------------------------   

        With InitializeDNSCMDConfigZoneData.Item(3)
            .Index = 3
            .NameText = "AllowNSRecordsAutoCreation"
            .Switch = "/allownsrecordsautocreation"
            ' A free text box with no presets, like slots 5 to 9.
            .InputControlType = InputControlTypeEnum.TextBox
            .ExclusiveToAll = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        ' ======================================================================================================
        ' ITEM 4: AllowUpdate
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDConfigZoneData.Item(4)
            .Index = 4
            .NameText = "AllowUpdate"
            .Switch = "/allowupdate"
            ' A plain ComboBox, unlike Aging's editable one. It is the only entry of this type in
            ' the list.
            .InputControlType = InputControlTypeEnum.ComboBox
            .ComboBoxItems.Count = 3
            ' Three slots, 0 to 2, for the three update modes listed below.
            ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
            .ComboBoxItems.Item(0).NameText = "0-No updates."
            .ComboBoxItems.Item(0).Switch = "0"
            .ComboBoxItems.Item(1).NameText = "1-Allow unsecure updates."
            .ComboBoxItems.Item(1).Switch = "1"
            ' As with the other presets, the label starts with the Switch value: 2-Secure updates
            ' only carries 2.
            .ComboBoxItems.Item(2).NameText = "2-Secure updates only."
            .ComboBoxItems.Item(2).Switch = "2"
            .ExclusiveToAll = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 8 follows Aging's 7, keeping the run of one per slot.
            .SyntaxID = 8
        End With

        ' ======================================================================================================
        ' ITEM 5: ForwarderSlave
        ' ------------------------------------------------------------------------------------------------------   

        With InitializeDNSCMDConfigZoneData.Item(5)
            .Index = 5
            .NameText = "ForwarderSlave"
            .Switch = "/forwarderslave"
            ' The remaining setting entries, /forwarderslave through /securesecondaries, are all
            ' plain text boxes in group 1.
            .InputControlType = InputControlTypeEnum.TextBox
            .ExclusiveToAll = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With

        ' ======================================================================================================
        ' ITEM 6: ForwarderTimeout
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDConfigZoneData.Item(6)
            .Index = 6
            .NameText = "ForwarderTimeout"
            .Switch = "/forwardertimeout"
            .InputControlType = InputControlTypeEnum.TextBox
            .ExclusiveToAll = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With

        ' ======================================================================================================
        ' ITEM 7: NoRefreshInterval
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDConfigZoneData.Item(7)
            .Index = 7
            .NameText = "NoRefreshInterval"
            .Switch = "/norefreshinterval"
            .InputControlType = InputControlTypeEnum.TextBox
            .ExclusiveToAll = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 11 continues the run; slot 8 takes 12 and slot 9 takes 13.
            .SyntaxID = 11
        End With

        ' ======================================================================================================
        ' ITEM 8: RefreshInterval
        ' ------------------------------------------------------------------------------------------------------ 

        With InitializeDNSCMDConfigZoneData.Item(8)
            .Index = 8
            .NameText = "RefreshInterval"
            .Switch = "/refreshinterval"
            .InputControlType = InputControlTypeEnum.TextBox
            .ExclusiveToAll = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 12
        End With

        ' ======================================================================================================
        ' ITEM 9: SecureSecondaries    
        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDConfigZoneData.Item(9)
            .Index = 9
            .NameText = "SecureSecondaries"
            .Switch = "/securesecondaries"
            .InputControlType = InputControlTypeEnum.TextBox
            .ExclusiveToAll = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 13
        End With

        ' ======================================================================================================
        ' ITEM 10: Help 
        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDConfigZoneData.Item(10)
            .Index = 10
            .NameText = "Help"
            ' Every list in these files uses /? for its last entry, which is the help entry.
            .Switch = "/?"
            ' Help sets no InputControlType, so it keeps the structure's default for that field.
            ' It is the only entry in this list with ExecuteOnDBLClick.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            ' IsHelpItem is set on this entry alone, and the entry gets its own help colour
            ' instead of a group colour.
            .IsHelpItem = True
            .SyntaxID = 14
        End With

    End Function


#End Region ' DNSCMDConfigZone Listview Data

End Module
