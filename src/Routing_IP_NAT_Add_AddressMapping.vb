Option Compare Text

''' <summary>
''' Switch-level list for nat add addressmapping: interface, public address, private address,
''' inbound sessions, then help.
''' </summary>
Module Routing_IP_NAT_Add_AddressMapping

'=================================
'=====      netsh routing IP NAT Add AddressMapping data
'--------------------------------------------------------------------------------------------------------------
'<NETSH>routing <ROUTING>ip <IP>nat Add AddressMapping
'[ Parent level details go here ]
'2) Has values set at the parent level , that are used even though this item is selected 
' 3) Optional Switch/value (whether non-selectable assumed to make sense (?)
'
'--------------------------------------------------------------------------------------------------------------
    Public Function InitializeNetshRoutingIPNATAddAddressMappingData() As Form1.MyListviewItemsStruct
        ' Last level of this branch. All four value switches are required.
        Dim myListviewItemsStructure As Form1.MyListviewItemsStruct
        '<NETSH>routing <ROUTING>ip <IP>nat Add AddressMapping
        myListviewItemsStructure.Item = New Form1.MyListviewItemStruct(4) {}    ' array of myListviewItemStruct...
        ' An upper bound of 4 gives five slots, 0 to 4: four switches, then help.
        myListviewItemsStructure.Count = 5                                        'sets the number of subitems at this level (parent)
        ' False because all four switches go into the one command together.
        myListviewItemsStructure.ExtractDataOfSelectedItemOnly = False
        myListviewItemsStructure.IsEndOfBranch = True
        myListviewItemsStructure.CurrentlySelectedItem = -1
        myListviewItemsStructure.ParentName = "Netsh routing NAT Add AddressMapping"                   'also sets the parent name
        '-------------------------------------
        Dim myItem1, myItem2, myItem3, myItem4, myHelpItem As Form1.MyListviewItemStruct
        ' '' Name of Switch
        myItem1 = New Form1.MyListviewItemStruct
        myItem1.Index = 0
        myItem1.NameText = "InterfaceName"
        myItem1.Switch = "name="
        myItem1.InputControlType = Form1.InputControlTypeEnum.TEXTBOX
        ' Interface names often contain spaces, and quoting keeps such a name as one argument.
        myItem1.QuoteIfSpace = True ' wants to quote it if it has space
        myItem1.IsRequired = True
        myItem1.ConcatenateTextValueToPrevText = True
        myItem1.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        ' Syntax numbers run 7 to 10 in slot order, and help takes 11.
        myItem1.SyntaxID = 7
        '----
        myItem2 = New Form1.MyListviewItemStruct
        myItem2.Index = 1
        myItem2.NameText = "PublicIP"
        ' Joined to "public=", the value gives e.g. public=1.2.3.4.
        myItem2.Switch = "public="
        myItem2.InputControlType = Form1.InputControlTypeEnum.TEXTBOX
        myItem2.QuoteIfSpace = True ' wants to quote it if it has space
        myItem2.IsRequired = True
        myItem2.ConcatenateTextValueToPrevText = True
        myItem2.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myItem2.SyntaxID = 8
        '----
        myItem3 = New Form1.MyListviewItemStruct
        myItem3.Index = 2
        myItem3.NameText = "PrivateIP"
        myItem3.Switch = "private="
        myItem3.InputControlType = Form1.InputControlTypeEnum.TEXTBOX
        myItem3.QuoteIfSpace = True ' wants to quote it if it has space
        myItem3.IsRequired = True
        myItem3.ConcatenateTextValueToPrevText = True
        myItem3.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myItem3.SyntaxID = 9
        '----
        myItem4 = New Form1.MyListviewItemStruct
        myItem4.Index = 3
        myItem4.NameText = "InboundSessions"
        myItem4.Switch = "inboundsessions="
        ' A combo box instead of a text box, so only the listed choices can be picked.
        myItem4.InputControlType = Form1.InputControlTypeEnum.ComboBox
        myItem4.QuoteIfSpace = True ' wants to quote it if it has space
        myItem4.IsRequired = True
        ' The list is shared from structures, so editing that list changes every item that uses
        ' it.
        myItem4.ComboBoxItems = structures.enableDisableCombo_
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
