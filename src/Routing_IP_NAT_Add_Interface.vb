Option Compare Text

''' <summary>
''' Switch-level list for nat add interface: a required interface name, an optional mode and help.
''' </summary>
Module Routing_IP_NAT_Add_Interface

'=================================
'=====      netsh routing IP NAT Add Interface data
'--------------------------------------------------------------------------------------------------------------
'<NETSH>routing <ROUTING>ip <IP>nat Add Interface
'[ Parent level details go here ]
'2) Has values set at the parent level , that are used even though this item is selected 
' 3) Optional Switch/value (whether non-selectable assumed to make sense (?)
'
'--------------------------------------------------------------------------------------------------------------
    Public Function InitializeNetshRoutingIPNATAddInterfaceData() As Form1.MyListviewItemsStruct
        ' Last level of this branch. Mode is the only item that builds its own choice list here.
        Dim myListviewItemsStructure As Form1.MyListviewItemsStruct
        '<NETSH>routing <ROUTING>ip <IP>nat Add
        myListviewItemsStructure.Item = New Form1.MyListviewItemStruct(2) {}    ' array of myListviewItemStruct...
        ' An upper bound of 2 gives three slots: name, mode, then help.
        myListviewItemsStructure.Count = 3                                        'sets the number of subitems at this level (parent)
        ' False because the name and the mode go into one command together.
        myListviewItemsStructure.ExtractDataOfSelectedItemOnly = False
        myListviewItemsStructure.IsEndOfBranch = True
        myListviewItemsStructure.CurrentlySelectedItem = -1
        myListviewItemsStructure.ParentName = "Netsh routing IP NAT Add Interface"                   'also sets the parent name
        '-------------------------------------
        Dim myItem1, myItem2, myHelpItem As Form1.MyListviewItemStruct
        ' '' Name of Switch
        myItem1 = New Form1.MyListviewItemStruct
        myItem1.Index = 0
        myItem1.NameText = "InterfaceName"
        myItem1.Switch = "name="
        myItem1.InputControlType = Form1.InputControlTypeEnum.TEXTBOX
        ' Quoting keeps an interface name containing spaces as one argument.
        myItem1.QuoteIfSpace = True ' wants to quote it if it has space
        myItem1.IsRequired = True
        myItem1.ConcatenateTextValueToPrevText = True
        myItem1.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myItem1.SyntaxID = 7
        '----
        myItem2 = New Form1.MyListviewItemStruct
        myItem2.Index = 1
        myItem2.NameText = "Mode"
        myItem2.Switch = "mode="
        ' Mode leaves IsRequired at its default of False, so a command can be built with the name
        ' alone.
        myItem2.InputControlType = Form1.InputControlTypeEnum.ComboBox
        myItem2.QuoteIfSpace = True ' wants to quote it if it has space
        ' Must equal the array length below: an upper bound of 5 gives six choices, 0 to 5.
        myItem2.ComboBoxItems.Count = 6
        myItem2.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(5) {}    ' array of myComboBoxItemStruct...
        myItem2.ComboBoxItems.Item(0).NameText = "Full"
        myItem2.ComboBoxItems.Item(0).Switch = "full"
        ' The list shows NameText, while Switch is the text sent. Picking "Address Only" gives
        ' mode=addressonly.
        myItem2.ComboBoxItems.Item(1).NameText = "Address Only"
        myItem2.ComboBoxItems.Item(1).Switch = "addressonly"
        myItem2.ComboBoxItems.Item(2).NameText = "Private"
        myItem2.ComboBoxItems.Item(2).Switch = "private"
        myItem2.ComboBoxItems.Item(3).NameText = "FullFirewall"
        myItem2.ComboBoxItems.Item(3).Switch = "fullfirewall"
        myItem2.ComboBoxItems.Item(4).NameText = "Address Only Firewall"
        myItem2.ComboBoxItems.Item(4).Switch = "addressonlyfirewall"
        myItem2.ComboBoxItems.Item(5).NameText = "Firewall only"
        myItem2.ComboBoxItems.Item(5).Switch = "firewallonly"
        ' Joined to "mode=", the chosen switch gives e.g. mode=full.
        myItem2.ConcatenateTextValueToPrevText = True
        myItem2.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myItem2.SyntaxID = 8
        '---
        myHelpItem = New Form1.MyListviewItemStruct
        ' Help stays in the last slot, after every switch.
        myHelpItem.Index = 2
        myHelpItem.NameText = "Help"
        myHelpItem.Switch = "/?"
        myHelpItem.ExecuteOnDBLClick = True
        myHelpItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        myHelpItem.IsHelpItem = True
        myHelpItem.SyntaxID = 9
        '---
        ' '' assign the switch item structure to the SWITCH LEVEL ITEMS overall structure
        myListviewItemsStructure.Item(0) = myItem1
        myListviewItemsStructure.Item(1) = myItem2
        '  ##### HELP ITEM ####
        myListviewItemsStructure.Item(2) = myHelpItem
        Return (myListviewItemsStructure)                                 'that what the function returns                                   
    End Function
End Module
