Option Compare Text

''' <summary>
''' Switch-level list for nat add addressrange: interface, start address, end address, mask, then
''' help.
''' </summary>
Module Routing_IP_NAT_Add_AddressRange

'=================================
'=====      netsh routing IP NAT Add AddressRange data
'--------------------------------------------------------------------------------------------------------------
'<NETSH>routing <ROUTING>ip <IP>nat Add Addressrange
'[ Parent level details go here ]
'2) Has values set at the parent level , that are used even though this item is selected 
' 3) Optional Switch/value (whether non-selectable assumed to make sense (?)
'
'--------------------------------------------------------------------------------------------------------------
    Public Function InitializeNetshRoutingIPNATAddAddressRangeData() As Form1.MyListviewItemsStruct
        ' Last level of this branch. All four value switches are required, since a range needs
        ' both ends and a mask.
        Dim myListviewItemsStructure As Form1.MyListviewItemsStruct
        '<NETSH>routing <ROUTING>ip <IP>nat Add Addressrange
        myListviewItemsStructure.Item = New Form1.MyListviewItemStruct(4) {}    ' array of myListviewItemStruct...
        ' An upper bound of 4 gives five slots, 0 to 4: four switches, then help.
        myListviewItemsStructure.Count = 5                                        'sets the number of subitems at this level (parent)
        ' False because all four switches go into the one command together.
        myListviewItemsStructure.ExtractDataOfSelectedItemOnly = False
        myListviewItemsStructure.IsEndOfBranch = True
        myListviewItemsStructure.CurrentlySelectedItem = -1
        myListviewItemsStructure.ParentName = "Netsh routing IP NAT Add AddressRange"                   'also sets the parent name
        '-------------------------------------
        Dim myItem1, myItem2, myItem3, myItem4, myHelpItem As Form1.MyListviewItemStruct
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
        ' Syntax numbers run 7 to 10 in slot order, and help takes 11.
        myItem1.SyntaxID = 7
        '----
        myItem2 = New Form1.MyListviewItemStruct
        myItem2.Index = 1
        myItem2.NameText = "StartIP"
        ' Joined to "start=", the value gives e.g. start=10.0.0.1.
        myItem2.Switch = "start="
        myItem2.InputControlType = Form1.InputControlTypeEnum.TEXTBOX
        myItem2.QuoteIfSpace = True ' wants to quote it if it has space
        myItem2.IsRequired = True
        myItem2.ConcatenateTextValueToPrevText = True
        myItem2.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myItem2.SyntaxID = 8
        '----
        myItem3 = New Form1.MyListviewItemStruct
        myItem3.Index = 2
        myItem3.NameText = "EndIP"
        myItem3.Switch = "end="
        myItem3.InputControlType = Form1.InputControlTypeEnum.TEXTBOX
        myItem3.QuoteIfSpace = True ' wants to quote it if it has space
        myItem3.IsRequired = True
        myItem3.ConcatenateTextValueToPrevText = True
        myItem3.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myItem3.SyntaxID = 9
        '----
        myItem4 = New Form1.MyListviewItemStruct
        myItem4.Index = 3
        myItem4.NameText = "SubnetMask"
        ' Joined to "mask=", the value gives e.g. mask=255.255.255.0.
        myItem4.Switch = "mask="
        myItem4.InputControlType = Form1.InputControlTypeEnum.TEXTBOX
        myItem4.QuoteIfSpace = True ' wants to quote it if it has space
        myItem4.IsRequired = True
        myItem4.ConcatenateTextValueToPrevText = True
        myItem4.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myItem4.SyntaxID = 10
        '----
        myHelpItem = New Form1.MyListviewItemStruct
        ' Help stays in the last slot, after every switch.
        myHelpItem.Index = 4
        myHelpItem.NameText = "Help"
        myHelpItem.Switch = "/?"
        myHelpItem.ExecuteOnDBLClick = True
        myHelpItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        myHelpItem.IsHelpItem = True
        myHelpItem.SyntaxID = 11
        '---
        ' '' assign the switch item structure to the SWITCH LEVEL ITEMS overall structure
        myListviewItemsStructure.Item(0) = myItem1
        myListviewItemsStructure.Item(1) = myItem2
        myListviewItemsStructure.Item(2) = myItem3
        ' Slots must be filled in the same order as each item's Index.
        myListviewItemsStructure.Item(3) = myItem4
        '  ##### HELP ITEM ####
        myListviewItemsStructure.Item(4) = myHelpItem
        Return (myListviewItemsStructure)                                 'that what the function returns                                   
    End Function
End Module
