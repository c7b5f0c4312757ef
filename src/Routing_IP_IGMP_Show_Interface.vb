Option Compare Text

''' <summary>
''' Switch-level list for show interface: one required interface name and help.
''' </summary>
Module Routing_IP_IGMP_Show_Interface

'=================================
'=====      netsh routing IP IGMP show interface data
'--------------------------------------------------------------------------------------------------------------
'<NETSH>routing <ROUTING>ip <IP>igmp <SHOW>show
'[ Parent level details go here ]
' 2) Has values set at the parent level , that are used even though this item isselected 
' 3) Optional Switch/value (whether non-selectable assumed to make sense (?)
'
'--------------------------------------------------------------------------------------------------------------
    Public Function InitializeNetshRoutingIPIGMPShowInterfaceData() As Form1.MyListviewItemsStruct
        ' Last level of this branch, with just one value switch.
        Dim myListviewItemsStructure As Form1.MyListviewItemsStruct
        '<NETSH>routing <ROUTING>ip <IP>igmp <SHOW>show
        myListviewItemsStructure.Item = New Form1.MyListviewItemStruct(1) {}    ' array of myListviewItemStruct...
        ' An upper bound of 1 gives two slots: the name in 0 and help in 1.
        myListviewItemsStructure.Count = 2                                        'sets the number of subitems at this level (parent)
        myListviewItemsStructure.ExtractDataOfSelectedItemOnly = False
        myListviewItemsStructure.IsEndOfBranch = True
        myListviewItemsStructure.CurrentlySelectedItem = -1
        myListviewItemsStructure.ParentName = "Netsh routing IGMP Show Interface"                   'also sets the parent name
        '-------------------------------------
        Dim myItem1, myHelpItem As Form1.MyListviewItemStruct
        ' '' Name of Switch
        myItem1 = New Form1.MyListviewItemStruct
        myItem1.Index = 0
        myItem1.NameText = "InterfaceName"
        myItem1.Switch = "name="
        myItem1.InputControlType = Form1.InputControlTypeEnum.TEXTBOX
        ' Interface names often contain spaces, and quoting keeps such a name as one argument.
        myItem1.QuoteIfSpace = True ' wants to quote it if it has space
        ' Required, since this level has no other switch to fill.
        myItem1.IsRequired = True
        ' Joined to "name=", the value gives e.g. name=LAN.
        myItem1.ConcatenateTextValueToPrevText = True
        myItem1.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myItem1.SyntaxID = 7
        '' '' ''  ##### HELP ITEM ####
        myHelpItem = New Form1.MyListviewItemStruct
        ' Help sits right after the single switch, in the last slot.
        myHelpItem.Index = 1
        myHelpItem.NameText = "Help"
        myHelpItem.Switch = "/?"
        myHelpItem.ExecuteOnDBLClick = True
        myHelpItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        myHelpItem.IsHelpItem = True
        myHelpItem.SyntaxID = 18     'some switches share sentence structures and syntaxes. 
        '' '' assign the switch item structure to the SWITCH LEVEL ITEMS overall structure
        myListviewItemsStructure.Item(0) = myItem1
        '  ##### HELP ITEM ####
        myListviewItemsStructure.Item(1) = myHelpItem
        Return (myListviewItemsStructure)                                 'that what the function returns                                   
    End Function
End Module
