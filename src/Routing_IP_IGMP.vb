Option Compare Text
Option Explicit On 
Option Strict On

''' <summary>
''' Builds the subcommand list shown under netsh routing ip igmp. Each item's Switch is the word
''' placed on the command line, and NameText is only what the list shows.
''' </summary>
Module Routing_IP_IGMP
'=================================
'=====      netsh routing IP IGMP data
'--------------------------------------------------------------------------------------------------------------
'<NETSH>routing <ROUTING>ip <IP>igmp { MY PARENT: netsh routing ip igmp }
'USAGE: set [<INTERFACE>] [enable = yes | no] [<linkspecificproto>] [<startupquery>] [<robustness>] [<querierinterval>] 
'[<siquerierpresenceinterval>] [<lastmembertinterval>] [<maxresponsetime>] 
'[<unsolicitedreportinterval>] [<slmode>] 
' 
'install | uninstall | dump | help | ? | set | show
'--------------------------------------------------------------------------------------------------------------
    Public Function InitializeNetshRoutingIPIGMPData() As Form1.MyListviewItemsStruct
        ' Returns one level of the tree with seven subcommands. Each is either a leaf that runs on
        ' double-click or a parent whose lower level is built by another module's initializer.
        Dim myListviewItemsStructure As Form1.MyListviewItemsStruct
        
        '------ netsh routing IP IGMP parent definitions ------   
        '<NETSH>routing <ROUTING>ip <IP>igmp
        myListviewItemsStructure.Item = New Form1.MyListviewItemStruct(6) {}    ' array of myListviewItemStruct...
        ' Must equal the array length above: an upper bound of 6 gives seven slots, 0 to 6.
        myListviewItemsStructure.Count = 7                                        'sets the number of subitems at this level (parent)
        ' True here because the items are alternative subcommands; the switch-level lists below
        ' set it False.
        myListviewItemsStructure.ExtractDataOfSelectedItemOnly = True
        ' Indexes start at 0, so -1 leaves no item selected when the level is first shown.
        myListviewItemsStructure.CurrentlySelectedItem = -1
        myListviewItemsStructure.ParentName = "Netsh Routing"                    'also sets the parent name
        
        'netsh routing ip igmp items
        '0
        myListviewItemsStructure.Item(0).NameText = "Add"                        '<NETSH>routing <ROUTING>ip <IP>igmp add
        myListviewItemsStructure.Item(0).Switch = "add"
        ' Every igmp subcommand shares syntax 5, so changing that syntax changes the sentence for
        ' all seven.
        myListviewItemsStructure.Item(0).SyntaxID = 5
        ' Index must match the array slot the item is stored in.
        myListviewItemsStructure.Item(0).Index = 0
        ' The lower level is built right here, so calling this function builds the whole igmp
        ' branch at once.
        myListviewItemsStructure.Item(0).SubListviewItems = Routing_IP_IGMP_Add.InitializeNetshRoutingIPIGMPAddData
        '1
        myListviewItemsStructure.Item(1).NameText = "Delete"                   '<NETSH>routing <ROUTING>ip <IP>igmp delete
        myListviewItemsStructure.Item(1).Switch = "delete"
        myListviewItemsStructure.Item(1).SyntaxID = 5
        myListviewItemsStructure.Item(1).Index = 1
        myListviewItemsStructure.Item(1).SubListviewItems = Routing_IP_IGMP_Delete.InitializeNetshRoutingIPIGMPDeleteData
        '2
        myListviewItemsStructure.Item(2).NameText = "Dump"                       '<NETSH>routing <ROUTING>ip <IP>igmp dump
        myListviewItemsStructure.Item(2).Switch = "dump"
        myListviewItemsStructure.Item(2).SyntaxID = 5
        myListviewItemsStructure.Item(2).Index = 2
        ' Dump is the only item with both a lower level and a double-click action.
        myListviewItemsStructure.Item(2).ExecuteOnDBLClick = True
        myListviewItemsStructure.Item(2).SubListviewItems = Routing_IP_IGMP_Dump.InitializeNetshRoutingIPIGMPDumpData
        '3
        myListviewItemsStructure.Item(3).NameText = "Install"                   '<NETSH>Routing <ROUTING>ip <IP>igmp Install
        myListviewItemsStructure.Item(3).Switch = "install"
        myListviewItemsStructure.Item(3).SyntaxID = 5                            'sets this item to the corresponding syntax (managed in various syntax modules)
        myListviewItemsStructure.Item(3).Index = 3                               'note that netsh routing / ip / igmp do not have subitems under "install"
                                                                                    'However, the parent IP igmp may still have a value at the same item level , which is used,of course
        myListviewItemsStructure.Item(3).ExecuteOnDBLClick = True                'this item executes when double clicked
        ' Leaves never get SubListviewItems, so nothing is built below install or uninstall.
        myListviewItemsStructure.Item(3).IsLeaf = True                           'no lower items under this item            
        '4
        myListviewItemsStructure.Item(4).NameText = "Set"                        '<NETSH>routing <ROUTING>ip <IP>igmp Set
        myListviewItemsStructure.Item(4).Switch = "set"
        myListviewItemsStructure.Item(4).SyntaxID = 5
        myListviewItemsStructure.Item(4).Index = 4
        myListviewItemsStructure.Item(4).SubListviewItems = Routing_IP_IGMP_Set.InitializeNetshRoutingIPIGMPSetData
        '5
        myListviewItemsStructure.Item(5).NameText = "Show"                      '<NETSH>routing <ROUTING>ip <IP>igmp Show
        myListviewItemsStructure.Item(5).Switch = "show"
        myListviewItemsStructure.Item(5).SyntaxID = 5
        myListviewItemsStructure.Item(5).Index = 5
        myListviewItemsStructure.Item(5).SubListviewItems = Routing_IP_IGMP_Show.InitializeNetshRoutingIPIGMPShowData
        '6
        myListviewItemsStructure.Item(6).NameText = "Uninstall"                 '<NETSH>routing <ROUTING>ip <IP>igmp Uninstall
        myListviewItemsStructure.Item(6).Switch = "uninstall"
        myListviewItemsStructure.Item(6).SyntaxID = 5
        myListviewItemsStructure.Item(6).Index = 6
        myListviewItemsStructure.Item(6).ExecuteOnDBLClick = True
        myListviewItemsStructure.Item(6).IsLeaf = True
        Return (myListviewItemsStructure)                                 'that what the function returns                                   
    End Function
End Module
