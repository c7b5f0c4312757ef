' Builds the 13-entry option list for DNSCMD /EnumRecords. Slot 0 is copied from
' InitializeDNSCMDServerSharedSwitchData. Slots 1 and 2 are the zone and node names, both required
' and without a switch of their own, and slot 3 is /type with five preset record types. Slots 4 to
' 11 are switches shown as check boxes, except /startchild, which takes text, and slot 12 is /?
' help. The background colour groups the switches: /authority, /glue and /additional share group
' 2, and /node, /child and /startchild share group 3. No ExclusiveList is set, so unlike the
' built-in partitions list, no entry here names another as exclusive.
Option Compare Text
Imports CommandXpress.Form1

Module DNSCMDEnumRecords

#Region "DNSCMDEnumRecords Listview Value"

    Public Function InitializeDNSCMDEnumRecordsData() As MyListviewItemsStruct

        InitializeDNSCMDEnumRecordsData.Count = 13
        ' An upper bound of Count - 1 = 12 gives slots 0 to 12, and every With block below indexes
        ' within that range.
        InitializeDNSCMDEnumRecordsData.Item = New MyListviewItemStruct(InitializeDNSCMDEnumRecordsData.Count - 1) {}    'Reset Listview data array to accommodate 13 items
        InitializeDNSCMDEnumRecordsData.ExtractDataOfSelectedItemOnly = False
        ' A leaf list: none of the 13 entries sets SubListviewItems.
        InitializeDNSCMDEnumRecordsData.IsEndOfBranch = True
        InitializeDNSCMDEnumRecordsData.CurrentlySelectedItem = -1


        InitializeDNSCMDEnumRecordsData.ParentName = "DNSCMD /EnumRecords"

        ' ======================================================================================================
        ' ITEM 0 = Shared Parent
        ' ------------------------------------------------------------------------------------------------------    

        'Inherits the parent commands/switches
        InitializeDNSCMDEnumRecordsData.Item(0) = InitializeDNSCMDServerSharedSwitchData()


        ' ======================================================================================================
        ' ITEM 1: ZoneName      dnscmd <ServerName> /EnumRecords <ZoneName>
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDEnumRecordsData.Item(1)
            .Index = 1
            ' No Switch is set on this entry, so it carries only its name and the chosen or typed
            ' value.
            .NameText = "ZoneName"
            ' An editable combo box: a zone name can be typed, and the two presets carry
            ' /roothints and /cache as their Switch strings. These are the only preset values in
            ' this list that begin with a slash.
            .InputControlType = InputControlTypeEnum.EditableComboBox
            .ComboBoxItems.Count = 2
            ' Two slots, 0 and 1, one for each preset below.
            ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
            .ComboBoxItems.Item(0).NameText = "RootHints enumeration."
            .ComboBoxItems.Item(0).Switch = "/roothints"
            .ComboBoxItems.Item(1).NameText = "Cache enumeration."
            .ComboBoxItems.Item(1).Switch = "/cache"
            ' QuoteIfSpace is set on all three value entries, slots 1 to 3.
            .QuoteIfSpace = True
            ' Slots 1 and 2 are the only required entries here; /type in slot 3 is not marked.
            .IsRequired = True          'Default
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With


        ' ======================================================================================================
        ' ITEM 2: NodeName            dnscmd <ServerName> /EnumRecords <ZoneName> <NodeName>
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDEnumRecordsData.Item(2)
            .Index = 2
            .NameText = "NodeName"
            ' Also editable, with a single preset, so Count is 1 and the ReDim bound is 0.
            .InputControlType = InputControlTypeEnum.EditableComboBox
            .ComboBoxItems.Count = 1
            ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
            .ComboBoxItems.Item(0).NameText = "ZoneRoot"
            ' The one preset pairs the label ZoneRoot with the string @.
            .ComboBoxItems.Item(0).Switch = "@"
            .QuoteIfSpace = True
            .IsRequired = True          'Default
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
        End With


        ' ======================================================================================================
        ' ITEM 3: Type                 dnscmd <ServerName> /EnumRecords <ZoneName> <NodeName> [{/Additional | /Authority /Glue} | /Node]
        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDEnumRecordsData.Item(3)
            .Index = 3
            .NameText = "ResourceRecordType"
            ' Unlike the two name entries, /type has its own Switch, and its preset values are
            ' bare record type names such as MX.
            .Switch = "/type"

            .InputControlType = InputControlTypeEnum.EditableComboBox

            ' Five presets, at indices 0 to 4. Count must match the number of assignments below:
            ' set lower, the last assignments index past the end; set higher, the extra slots stay
            ' empty.
            .ComboBoxItems.Count = 5
            ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
            .ComboBoxItems.Item(0).NameText = "Host (A)"
            .ComboBoxItems.Item(0).Switch = "A"
            .ComboBoxItems.Item(1).NameText = "Mail Exchange (MX)"
            .ComboBoxItems.Item(1).Switch = "MX"
            .ComboBoxItems.Item(2).NameText = "Name Server (NS)"
            .ComboBoxItems.Item(2).Switch = "NS"
            .ComboBoxItems.Item(3).NameText = "Alias (CNAME)"
            .ComboBoxItems.Item(3).Switch = "CNAME"
            .ComboBoxItems.Item(4).NameText = "Start of Authority (SOA)"
            .ComboBoxItems.Item(4).Switch = "SOA"
            .QuoteIfSpace = True          'Default
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        ' ======================================================================================================
        ' ITEM 4: IncludeAuthoritativeData     dnscmd <ServerName> /EnumRecords <ZoneName> <NodeName> [{/Additional | /Authority /Glue} | /Node]
        ' ------------------------------------------------------------------------------------------------------    
        With InitializeDNSCMDEnumRecordsData.Item(4)
            .Index = 4
            .NameText = "IncludeAuthoritativeData"
            .Switch = "/authority"
            .InputControlType = InputControlTypeEnum.CheckBox
            ' The group 2 colour is shared only with /glue and /additional.
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 8
        End With

        ' ======================================================================================================
        ' Item 5: IncludeGlueData
        '  dnscmd <ServerName> /EnumRecords <ZoneName> <NodeName> [{/Additional | /Authority /Glue} | /Node]

        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDEnumRecordsData.Item(5)
            .Index = 5
            .NameText = "IncludeGlueData"
            .Switch = "/glue"
            .InputControlType = InputControlTypeEnum.CheckBox
            ' Group 2, the same colour as /authority and /additional.
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 9
        End With

        ' ======================================================================================================
        ' Item 6: IncludeAllAdditionalRecordData
        '  dnscmd <ServerName> /EnumRecords <ZoneName> <NodeName> [{/Additional | /Authority /Glue} | /Node]

        ' ------------------------------------------------------------------------------------------------------    

        With InitializeDNSCMDEnumRecordsData.Item(6)
            .Index = 6
            .NameText = "IncludeAllAdditionalRecordData"
            .Switch = "/additional"
            .InputControlType = InputControlTypeEnum.CheckBox
            ' Last of the three group 2 check boxes.
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 10
        End With

        ' ======================================================================================================
        ' Item 7: ListOnlySpecifiedNodeRecords
        '  dnscmd <ServerName> /EnumRecords <ZoneName> <NodeName> [{/Additional | /Authority /Glue} | /Node]

        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDEnumRecordsData.Item(7)
            .Index = 7
            .NameText = "ListOnlySpecifiedNodeRecords"
            .Switch = "/node"
            .InputControlType = InputControlTypeEnum.CheckBox
            ' The group 3 colour is shared with /child and /startchild.
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 11
        End With


        ' ======================================================================================================
        ' Item 8:  /Child 

        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDEnumRecordsData.Item(8)
            .Index = 8
            .NameText = "ListOnlyRecordsOfChildrenOfSpecifiedNode"
            .Switch = "/child"
            .InputControlType = InputControlTypeEnum.CheckBox
            ' Group 3, beside /node and /startchild.
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 12
        End With


        ' ======================================================================================================
        ' Item 9:  /StartChild
        ' dnscmd <ServerName> /enumrecords <ZoneName> <NodeName> [/Child [/StartChild <starting_child_name>]]

        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDEnumRecordsData.Item(9)
            .Index = 9
            .NameText = "StartListingAfterChild"
            .Switch = "/startchild"
            ' The only TextBox among slots 4 to 11, in line with the header's syntax line, where
            ' /StartChild is followed by a child name.
            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 13
        End With


        ' ======================================================================================================
        ' Item 10:  /Continue            
        ' dnscmd <ServerName> /enumrecords <ZoneName> <NodeName >[/Continue]

        ' ------------------------------------------------------------------------------------------------------   

        With InitializeDNSCMDEnumRecordsData.Item(10)
            .Index = 10
            .NameText = "ContinueEnumerationUntilEndOfRecords"
            .Switch = "/continue"
            .InputControlType = InputControlTypeEnum.CheckBox
            ' /continue and /detail go back to group 1, the colour of the name and type entries.
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 14
        End With

        ' ======================================================================================================
        ' Item 11:  Detail             
        ' dnscmd <ServerName> /enumrecords <ZoneName> <NodeName>  [/Detail]
        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDEnumRecordsData.Item(11)
            .Index = 11
            .NameText = "PrintDetailedRecordNodeInformation"
            ' The same /detail switch as in the partition info list, here under a longer NameText.
            .Switch = "/detail"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 15
        End With


        ' ======================================================================================================
        ' Item 12: Help
        ' ------------------------------------------------------------------------------------------------------  

        With InitializeDNSCMDEnumRecordsData.Item(12)
            .Index = 12
            .NameText = "Help"
            .Switch = "/?"
            ' Help fills the last slot, 12, and sets ExecuteOnDBLClick and IsHelpItem instead of
            ' an input control type.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' SyntaxID 16 ends the run that starts at 5 for ZoneName and rises by one per slot.
            .SyntaxID = 16
        End With

    End Function


#End Region ' DNSCMDEnumRecords Listview Value

End Module
