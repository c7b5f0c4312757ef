Option Compare Text

''' <summary>
''' Switch-level list for show rasgrouptable: a required index, an optional refresh rate and help.
''' </summary>
Module Routing_IP_IGMP_Show_RASGroupTable

'=================================
'=====      netsh routing IP IGMP show RASGroupTable data
'--------------------------------------------------------------------------------------------------------------
'<NETSH>routing <ROUTING>ip <IP>igmp <SHOW>show
'[ Parent level details go here ]
' 2) Has values set at the parent level , that are used even though this item isselected 
' 3) Optional Switch/value (whether non-selectable assumed to make sense (?)
'
'--------------------------------------------------------------------------------------------------------------
    Public Function InitializeNetshRoutingIPIGMPShowRASGroupTableData() As Form1.MyListviewItemsStruct
        ' Last level of this branch. Its items take typed values or run help, with no lower level.
        Dim myListviewItemsStructure As Form1.MyListviewItemsStruct
        '<NETSH>routing <ROUTING>ip <IP>igmp <SHOW>show
        myListviewItemsStructure.Item = New Form1.MyListviewItemStruct(2) {}    ' array of myListviewItemStruct...
        ' An upper bound of 2 gives three slots: two switches, then help in slot 2.
        myListviewItemsStructure.Count = 3                                        'sets the number of subitems at this level (parent)
        ' False because index and refresh rate can be combined in one command.
        myListviewItemsStructure.ExtractDataOfSelectedItemOnly = False
        myListviewItemsStructure.IsEndOfBranch = True
        myListviewItemsStructure.CurrentlySelectedItem = -1
        myListviewItemsStructure.ParentName = "Netsh routing IP IGMP Show RASGroupTable"                   'also sets the parent name
        '-------------------------------------
        Dim myItem1, myHelpItem As Form1.MyListviewItemStruct
        ' '' Name of Switch
        '
        myItem1 = New Form1.MyListviewItemStruct
        myItem1.Index = 0
        myItem1.NameText = "Index"
        myItem1.Switch = "index="
        myItem1.InputControlType = Form1.InputControlTypeEnum.TEXTBOX
        ' Quoting keeps a value containing spaces together as one argument.
        myItem1.QuoteIfSpace = True ' wants to quote it if it has space

        ' Only the index is required; RefreshRate keeps the default of False.
        myItem1.IsRequired = True
        ' Joined to "index=", the value gives e.g. index=2.
        myItem1.ConcatenateTextValueToPrevText = True
        myItem1.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myItem1.SyntaxID = 7
        '
        Dim myItem2 As Form1.MyListviewItemStruct
        myItem2 = New Form1.MyListviewItemStruct
        myItem2.Index = 1
        myItem2.NameText = "RefreshRate"
        myItem2.Switch = "rr="
        myItem2.InputControlType = Form1.InputControlTypeEnum.TEXTBOX
        myItem2.QuoteIfSpace = True
        myItem2.ConcatenateTextValueToPrevText = True
        myItem2.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        ' Syntax numbers count up in slot order on this level, and help takes the next one, 9.
        myItem2.SyntaxID = 8
        '' '' ''  ##### HELP ITEM ####
        myHelpItem = New Form1.MyListviewItemStruct
        myHelpItem.Index = 2
        myHelpItem.NameText = "Help"
        myHelpItem.Switch = "/?"
        myHelpItem.ExecuteOnDBLClick = True
        myHelpItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        myHelpItem.IsHelpItem = True
        myHelpItem.SyntaxID = 9
        '
        ' '' assign the switch item structure to the SWITCH LEVEL ITEMS overall structure
        myListviewItemsStructure.Item(0) = myItem1
        myListviewItemsStructure.Item(1) = myItem2
        '
        '  ##### HELP ITEM ####
        myListviewItemsStructure.Item(2) = myHelpItem
        Return (myListviewItemsStructure)                                 'that what the function returns                                   
    End Function
End Module
