Option Compare Text
Imports CommandXpress.Form1
''' <summary>
''' Builds the "interface ip" part of the netsh command tree in place. Every list written here keeps
''' the same rules. The array is created with an upper bound one below Count. Each row's Index
''' equals its slot. CurrentlySelectedItem starts at -1. The help entry fills the last slot of every
''' parameter list.
''' </summary>
Module Netsh_Interface_ip_Declarations
    ''' <summary>
    ''' Writes straight into NetCommandsVirtualListviewTree_ through Item(7), then Item(3), then
    ''' Item(3). Those three steps must already exist with enough slots, or the first write throws.
    ''' Running it again starts from new arrays, so everything stored under this node is rebuilt
    ''' from scratch.
    ''' </summary>
    Public Function InitializeNetshInterfaceIPData() As MyListviewItemsStruct
        ' A Visual Basic array bound is the last index, not the length, so (5) gives six slots, 0
        ' to 5. They hold Add 0, Delete 1, Set 2, Show 3, Dump 4 and Reset 5. This array must be
        ' created before any Item(n) below is written, and adding a verb means raising both this
        ' bound and Count.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item = New MyListviewItemStruct(5) {}
        ' Count is stored apart from the array and must equal the bound plus one: 5 + 1 = 6. If
        ' Count is lower, the last verbs are never reached through it. If it is higher, it points
        ' past the end of the array.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Count = 6
        ' This flag is set on this list and on the Add, Delete, Set and Show subcommand lists,
        ' never on a parameter list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' Set to False explicitly because this list leads to further lists. The subcommand lists
        ' below leave it unset, so they keep the Boolean default of False. Only the parameter
        ' lists set it to True.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = False
        ' -1 is not a valid slot, so no verb starts out selected. Any value from 0 to 5 would
        ' preselect a row.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        ' NameText and Switch are separate fields even though both hold "Add" here. The Show verb
        ' row further down pairs "Show" with "show", so changing one field never changes the
        ' other.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).NameText = "Add"
        ' The verb keeps the same capitalisation as its label. Add, Delete and Set keep the
        ' capital letter in Switch, while Show, Dump and Reset use lower-case switches.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).Switch = "Add"
        ' The rows Add, Delete, Set and Show all carry SyntaxID 4. Their subcommands carry 5, and
        ' the parameters under those start at 6.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SyntaxID = 4
        ' Add sits in slot 0 of the six-slot verb array, so Index is 0. A row moved to another
        ' slot needs this value changed to match its new slot.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).Index = 0
        ' Add has three subcommands, Address, DNS and WINS, so the bound is 2 and Count is 3. The
        ' new array discards whatever this slot held before, so it must come before any of its
        ' rows are written.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item = New MyListviewItemStruct(2) {}
        ' If a fourth subcommand is ever added under Add, the bound above and this Count must both
        ' rise by one, to 3 and 4. The Delete list further down has exactly that shape for its
        ' four subcommands.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Count = 3
        ' Starts with no subcommand selected, the same as the verb list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        ' This flag is written after CurrentlySelectedItem here, but before it on the verb list.
        ' Each write sets a separate field of the list, so the order of these list-level writes
        ' has no effect.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' Slot 0 of Add's subcommand array was just created empty. Every field of this row that is
        ' not written here keeps its default value.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).Index = 0
        ' The Address label is shared by the first subcommand of Add, Delete, Set and Show. Each
        ' copy is written separately in its own list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).NameText = "Address"
        ' Switch "Address" keeps the capital letter. The DNS and WINS rows under Show later use
        ' lower-case "dns" and "wins" instead.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).Switch = "Address"
        ' DNS and WINS in slots 1 and 2 reuse this same 5. SyntaxID alone therefore does not tell
        ' the three subcommands apart; they differ by Index, NameText and Switch.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SyntaxID = 5
        ' Six slots: five parameters in slots 0 to 4 and the help entry in slot 5.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item = New MyListviewItemStruct(5) {}
        ' 6 = 5 + 1. A Count of 5 would leave the help entry in slot 5 outside the counted rows,
        ' even though the array holds it.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Count = 6
        ' True marks a parameter list: its rows take values and have no lists of their own below
        ' them.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' Selection starts at -1 in every list this function writes, whether verb, subcommand or
        ' parameter list. Running the function again resets any earlier pick, because the arrays
        ' are replaced and this value is rewritten.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        ' ParentName spells out the whole command path down to this list. Each leaf in this module
        ' gives its own path.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh Interface IP Add Address"
        ' The InterfaceName label paired with the name= switch opens every Add and Delete leaf.
        ' Each leaf writes its own copy of the row instead of sharing one.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0).NameText = "InterfaceName"
        ' First parameter, slot 0. Its SyntaxID further down is 6 + 0 = 6.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0).Index = 0
        ' A TextBox row takes typed text and gets no ComboBoxItems. Only the source= and register=
        ' rows under Set fill that list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        ' The interface name is marked required. In this list so are addr= and mask=, while
        ' gateway= and gwmetric= leave IsRequired unset, so it stays False.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0).IsRequired = True
        ' Every row whose Switch ends in "=" sets ConcatenateTextValueToPrevText, and the rows
        ' that carry no Switch leave it unset. Keep the two together when adding a row.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        ' netsh reads a value with spaces as several arguments unless it is quoted. QuoteIfSpace
        ' is set on every text row in this module, including optional ones.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0).QuoteIfSpace = True
        ' The trailing "=" is part of the switch text itself. The same "name=" string reappears in
        ' every leaf that asks for an interface name, under Add, Delete, Set and Show alike.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0).Switch = "name="
        ' In this list SyntaxID is 6 plus Index: name= 6, addr= 7, mask= 8, gateway= 9, gwmetric=
        ' 10 and help 11. The same numbers appear again in other leaves, so a SyntaxID is unique
        ' only within one list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0).SyntaxID = 6
        ' IPAddress goes in slot 1, so Index is 1 and SyntaxID is 6 + 1 = 7.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1).NameText = "IPAddress"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1).Index = 1
        ' Text entry, as for every parameter under Add. No Add leaf uses a combobox.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1).InputControlType = InputControlTypeEnum.TextBox
        ' The address is required here. The subnet mask in the next row is required too.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1).QuoteIfSpace = True
        ' addr= is reused by the DNS and WINS leaves for a server address. The same switch text
        ' therefore stands for a different value depending on which leaf holds the row.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1).Switch = "addr="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1).SyntaxID = 7
        ' SubnetMask goes in slot 2: Index 2, and SyntaxID 6 + 2 = 8.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2).NameText = "SubnetMask"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2).Index = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2).Switch = "mask="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2).SyntaxID = 8
        ' Rows 3 and 4 complete the five parameters. The help entry in slot 5 is written last,
        ' after every ordinary row of this leaf.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(3).NameText = "DefaultGateway"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(3).Index = 3
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(3).InputControlType = InputControlTypeEnum.TextBox
        ' The gateway row leaves IsRequired unset, so it is optional. GatewayMetric below is
        ' optional in the same way.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(3).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(3).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(3).Switch = "gateway="
        ' 6 + 3 = 9, matching Index 3.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(3).SyntaxID = 9
        ' GatewayMetric in slot 4 is the last ordinary parameter before the help slot.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(4).NameText = "GatewayMetric"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(4).Index = 4
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(4).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(4).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(4).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(4).Switch = "gwmetric="
        ' 6 + 4 = 10, matching Index 4.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(4).SyntaxID = 10
        ' Assigning helpIteM1_ replaces every field of this slot at once. SyntaxID and Index must
        ' therefore be written after this assignment; written before it, they would be overwritten
        ' by the help entry's values.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(5) = helpIteM1_
        ' 6 + 5 = 11, one past gwmetric=.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(5).SyntaxID = 11
        ' After this write, the leaf's rows run Index 0 to 5 with no gap. That matches its Count
        ' of 6.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(5).Index = 5
        ' Rows are filled field by field in any order. Only the help entry's whole-slot assignment
        ' has to come before its own field writes.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).Index = 1
        ' DNS is the second of Add's three subcommands, slot 1, which is why its Index above is 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).NameText = "DNS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).Switch = "DNS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SyntaxID = 5
        ' Four slots: name=, addr=, index= and the help entry. So the bound is 3 and Count is 4.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item = New MyListviewItemStruct(3) {}
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Count = 4
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        ' This path differs from the Address leaf only in its last word. Each leaf carries its own
        ' ParentName.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh Interface IP Add DNS"
        ' Same label and switch as the first row of the Address leaf. The rows are written again
        ' field by field rather than copied from there.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "InterfaceName"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        ' name= is marked required in all three Add leaves: Address, DNS and WINS.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "name="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 6
        ' DNSAddress in slot 1 carries the switch addr=, the same text the Address leaf uses for
        ' an IP address.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1).NameText = "DNSAddress"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1).InputControlType = InputControlTypeEnum.TextBox
        ' A DNS server address is required. The index= row below leaves IsRequired unset.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1).Switch = "addr="
        ' 6 + 1 = 7.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 7
        ' DNSIndex uses the switch "index=". Under Show, rows labelled InterfaceIndex, IPAddress
        ' and LocalIPAddress carry that same switch text.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(2).NameText = "DNSIndex"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(2).Index = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(2).InputControlType = InputControlTypeEnum.TextBox
        ' An optional row still carries ConcatenateTextValueToPrevText. The flag follows the form
        ' of the switch, not whether the row is required.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(2).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(2).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "index="
        ' 6 + 2 = 8.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(2).SyntaxID = 8
        ' The help entry again takes the last slot, so the same order applies: assign it whole,
        ' then set SyntaxID 9 and Index 3.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(3) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(3).SyntaxID = 9
        ' Index 3 makes the rows run 0 to 3, the four slots counted when this array was created.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(3).Index = 3
        ' The Add WINS list repeats the Add DNS list row for row: name=, addr=, index= and help,
        ' with SyntaxID 6 to 9.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).Index = 2
        ' WINS is the third and last Add subcommand, in slot 2 of the three-slot array.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).NameText = "WINS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).Switch = "WINS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SyntaxID = 5
        ' Bound 3, Count 4, the same shape as the DNS list above.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item = New MyListviewItemStruct(3) {}
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Count = 4
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        ' Only the last word of this path differs from the DNS leaf. A block copied from DNS
        ' without editing this string would carry the DNS path into the WINS list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh Interface IP Add WINS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).NameText = "InterfaceName"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        ' name= is required, matching the DNS and Address leaves under Add.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).Switch = "name="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SyntaxID = 6
        ' WINSAddress uses addr=, as DNSAddress does in the leaf above.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).NameText = "WINSAddress"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).Index = 1
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).InputControlType = InputControlTypeEnum.TextBox
        ' The WINS server address is required, as in the DNS list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).Switch = "addr="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SyntaxID = 7
        ' WINSIndex reuses the index= switch, mirroring DNSIndex in the DNS leaf.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).NameText = "WINSIndex"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).Index = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).Switch = "index="
        ' 6 + 2 = 8. Only name= and addr= are required in this list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).SyntaxID = 8
        ' Whole-slot assignment first, then SyntaxID 9 and Index 3.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).SyntaxID = 9
        ' Index 3 closes the four slots of the WINS leaf.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).Index = 3
        ' Delete offers four subcommands: Address, DNS, WINS and ArpCache.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).NameText = "Delete"
        ' "Delete" keeps its capital letter in Switch. The Show verb further down is written as
        ' lower-case "show".
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).Switch = "Delete"
        ' Same SyntaxID 4 as the other verb rows.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SyntaxID = 4
        ' Delete is slot 1 of the verb array, so its Index is 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).Index = 1
        ' Bound 3 for the four Delete subcommands, so Count is 4.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item = New MyListviewItemStruct(3) {}
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Count = 4
        ' No Delete subcommand starts out selected. This value is rewritten on every run, so a
        ' rerun clears any earlier pick.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        ' As under Add, only one subcommand row is picked from this list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' Address again leads the subcommand list in slot 0, as it does under Add, Set and Show.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "Address"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "Address"
        ' 5 is the subcommand value used by every subcommand row under all four verbs.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 5
        ' Four slots: name=, addr=, gateway= and the help entry. Unlike Add Address, this list has
        ' no mask= row.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item = New MyListviewItemStruct(3) {}
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Count = 4
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        ' This path carries the verb Delete in place of Add. It otherwise matches the Add Address
        ' leaf.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh Interface IP Delete Address"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).NameText = "InterfaceName"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        ' name= is required here as in every Add and Delete leaf.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).Switch = "name="
        ' 6 + 0 = 6, the first parameter of this leaf.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SyntaxID = 6
        ' IPAddress sits in slot 1 with SyntaxID 7, the same position it holds in Add Address.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).NameText = "IPAddress"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).Index = 1
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).InputControlType = InputControlTypeEnum.TextBox
        ' The address is required. gateway= below leaves IsRequired unset, so it is optional.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).Switch = "addr="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SyntaxID = 7
        ' DefaultGateway is slot 2 here, one earlier than in Add Address, because there is no
        ' mask= row. Its SyntaxID drops from 9 to 8 accordingly.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).NameText = "DefaultGateway"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).Index = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).Switch = "gateway="
        ' 6 + 2 = 8.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SyntaxID = 8
        ' The help slot follows the usual order: assign it whole, then set SyntaxID 9 and Index 3.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(3) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(3).SyntaxID = 9
        ' Index 3 closes the four-slot Delete Address leaf.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(3).Index = 3
        ' DNS is slot 1 of Delete's four-slot subcommand array.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).NameText = "DNS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).Switch = "DNS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 5
        ' Three slots: name=, addr= and help. This is one row fewer than Add DNS, since there is
        ' no index= row, so the bound is 2.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item = New MyListviewItemStruct(2) {}
        ' 3 = 2 + 1. That covers name=, addr= and the help entry.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Count = 3
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        ' The path ends in the subcommand word, here DNS, after the verb Delete.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh Interface IP Delete DNS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "InterfaceName"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        ' name= is required here, like every name= row under Add and Delete.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "name="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 6
        ' DNSAddress in slot 1 is the last ordinary parameter. No index= row follows in this leaf,
        ' so the help entry moves up to slot 2.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).NameText = "DNSAddress"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).InputControlType = InputControlTypeEnum.TextBox
        ' Unlike the DNS leaf under Set, the address is required for deletion.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).Switch = "addr="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 7
        ' Help sits in slot 2 here, so its SyntaxID is 6 + 2 = 8.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SyntaxID = 8
        ' Index 2 matches the help slot. Together with the two rows before it, this gives the
        ' Count of 3.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).Index = 2
        ' The Delete WINS list matches the Delete DNS list: name=, addr= and help.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).Index = 2
        ' WINS goes in slot 2 of Delete's four subcommands. ArpCache takes the last slot after it.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).NameText = "WINS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "WINS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SyntaxID = 5
        ' Bound 2, Count 3.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item = New MyListviewItemStruct(2) {}
        ' 3 = 2 + 1, the same shape as Delete DNS.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Count = 3
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh Interface IP Delete WINS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).NameText = "InterfaceName"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).Switch = "name="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SyntaxID = 6
        ' WINSAddress in slot 1 uses addr= with SyntaxID 6 + 1 = 7.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).NameText = "WINSAddress"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).Index = 1
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).InputControlType = InputControlTypeEnum.TextBox
        ' The WINS address is required, as in the Delete DNS list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).Switch = "addr="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SyntaxID = 7
        ' Assign the help entry whole, then set SyntaxID 8 and Index 2.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SyntaxID = 8
        ' Index 2 closes the three slots of the Delete WINS leaf.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).Index = 2
        ' ArpCache takes slot 3, the last of Delete's four subcommand slots, so its Index is 3.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).Index = 3
        ' The display name "ArpCache" and the switch "arpcache" differ only in case. NameText and
        ' Switch are set separately on every row.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).NameText = "ArpCache"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).Switch = "arpcache"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SyntaxID = 5
        ' Only two slots: name= and help. The bound is 1 and Count is 2.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item = New MyListviewItemStruct(1) {}
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Count = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        ' The path ends in ArpCache, matching the label rather than the lower-case switch.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh Interface IP Delete ArpCache"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).NameText = "InterfaceName"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        ' The interface name is the single parameter and it is required.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).Switch = "name="
        ' 6 + 0 = 6 for the only ordinary parameter of this leaf.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SyntaxID = 6
        ' Help in slot 1, so SyntaxID is 6 + 1 = 7.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(1) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(1).SyntaxID = 7
        ' Index 1 closes the two-slot ArpCache list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(1).Index = 1
        ' Set has three subcommands: Address, DNS and WINS.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).NameText = "Set"
        ' Switch "Set" keeps its capital letter, as Add and Delete do.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).Switch = "Set"
        ' 4 is the same value the Add, Delete and Show verb rows carry.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SyntaxID = 4
        ' Set is slot 2 of the verb array.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).Index = 2
        ' Bound 2 for three subcommands.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item = New MyListviewItemStruct(2) {}
        ' 3 = 2 + 1 for Address, DNS and WINS.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Count = 3
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        ' This is the same single-pick flag that the Add and Delete subcommand lists carry.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' Address sits in slot 0 of the Set subcommand list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).NameText = "Address"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).Switch = "Address"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SyntaxID = 5
        ' Seven slots: name=, source=, addr=, mask=, gateway=, gwmetric= and help. The bound is 6
        ' and Count is 7, with SyntaxID running from 6 to 12.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item = New MyListviewItemStruct(6) {}
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Count = 7
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        ' This path carries the verb Set before Address.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh Interface IP Set Address"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).NameText = "InterfaceName"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        ' name= and source= are the only required rows in this list. The address, mask, gateway
        ' and metric rows leave IsRequired unset.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).Switch = "name="
        ' 6 + 0 = 6.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(0).SyntaxID = 6
        ' Source goes in slot 1, with Index 1 and SyntaxID 6 + 1 = 7.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).NameText = "Source"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).Index = 1
        ' A Combobox row offers a fixed list of choices from ComboBoxItems instead of free text.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).InputControlType = InputControlTypeEnum.Combobox
        ' source= is required, so one of the two entries below has to be picked.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).IsRequired = True
        ' A combobox row follows the same flag rule as a text row. Its switch source= ends in "=",
        ' so the flag is set.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).ConcatenateTextValueToPrevText = True
        ' QuoteIfSpace is set here too, although neither "dhcp" nor "static" contains a space.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).Switch = "source="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SyntaxID = 7
        ' The combobox list follows the same bound rule as the row arrays: (1) gives two entries,
        ' so Count is 2.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).ComboBoxItems.Item = New MyComboBoxItemStruct(1) {}
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).ComboBoxItems.Count = 2
        ' NameText is the label and Switch the token, set separately. Here "DHCP" pairs with
        ' "dhcp" and "Static" with "static"; the entries sit in slots 0 and 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).ComboBoxItems.Item(0).NameText = "DHCP"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).ComboBoxItems.Item(0).Switch = "dhcp"
        ' Static is entry 1. A third source choice would need the bound raised to 2 and Count
        ' raised to 3, as the register= list below does.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).ComboBoxItems.Item(1).NameText = "Static"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).ComboBoxItems.Item(1).Switch = "static"
        ' The address row comes after source= and takes Index 2, so its SyntaxID is 6 + 2 = 8.
        ' Every row from here on is one step later than in the Add Address list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).NameText = "IPAddress"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).Index = 2
        ' IPAddress is free text here. In this leaf only source= is a combobox.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).Switch = "addr="
        ' 6 + 2 = 8.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SyntaxID = 8
        ' SubnetMask in slot 3: its Index is 3, and SyntaxID is 6 + 3 = 9.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).NameText = "SubnetMask"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).Index = 3
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).Switch = "mask="
        ' 6 + 3 = 9.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(3).SyntaxID = 9
        ' DefaultGateway in slot 4. In Add Address the same row sits in slot 3.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).NameText = "DefaultGateway"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).Index = 4
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).Switch = "gateway="
        ' 6 + 4 = 10.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(4).SyntaxID = 10
        ' GatewayMetric goes in slot 5, the last ordinary parameter before help in slot 6.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).NameText = "GatewayMetric"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).Index = 5
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).Switch = "gwmetric="
        ' 6 + 5 = 11.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(5).SyntaxID = 11
        ' The help entry is assigned whole first, then SyntaxID 12 (6 + 6) and Index 6 are set on
        ' it.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).SyntaxID = 12
        ' Index 6 makes the rows run 0 to 6, which matches the Count of 7.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(6).Index = 6
        ' DNS is slot 1 of the Set subcommand array.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).Index = 1
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).NameText = "DNS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).Switch = "DNS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SyntaxID = 5
        ' Five slots: name=, source=, addr=, register= and help. The bound is 4 and Count is 5.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item = New MyListviewItemStruct(4) {}
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Count = 5
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        ' This path carries the verb Set before DNS.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh Interface IP Set DNS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "InterfaceName"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        ' name= is required in all three Set leaves.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "name="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 6
        ' Source goes in slot 1, the same position as in Set Address.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).NameText = "Source"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1
        ' This repeats the source= choice from Set Address: a required combobox with two entries.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).InputControlType = InputControlTypeEnum.Combobox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).Switch = "source="
        ' 6 + 1 = 7.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 7
        ' Two entries, bound 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).ComboBoxItems.Item = New MyComboBoxItemStruct(1) {}
        ' 2 = 1 + 1 for DHCP and Static.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).ComboBoxItems.Count = 2
        ' The entries sit in the same order as under Set Address: DHCP in slot 0, Static in slot
        ' 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).ComboBoxItems.Item(0).NameText = "DHCP"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).ComboBoxItems.Item(0).Switch = "dhcp"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).ComboBoxItems.Item(1).NameText = "Static"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1).ComboBoxItems.Item(1).Switch = "static"
        ' The server address row leaves IsRequired unset, so only name= and source= are required
        ' in this list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).NameText = "DNSServerAddress"
        ' DNSServerAddress is slot 2, so its SyntaxID is 6 + 2 = 8.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).Index = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).QuoteIfSpace = True
        ' addr= again, this time for a DNS server address.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "addr="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2).SyntaxID = 8
        ' DynamicRegistration goes in slot 3, after the server address.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).NameText = "DynamicRegistration"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).Index = 3
        ' A second combobox, which is optional because IsRequired is left unset.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).InputControlType = InputControlTypeEnum.Combobox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).QuoteIfSpace = True
        ' register= takes one of the three tokens set on the entries below.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).Switch = "register="
        ' 6 + 3 = 9.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).SyntaxID = 9
        ' Three choices, so the bound is 2 and Count is 3.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).ComboBoxItems.Item = New MyComboBoxItemStruct(2) {}
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).ComboBoxItems.Count = 3
        ' The label and the token differ here. For example, the entry labelled "Disable" carries
        ' "none", so the token, not the label, is what goes after register=.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).ComboBoxItems.Item(0).NameText = "Disable"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).ComboBoxItems.Item(0).Switch = "none"
        ' The label "Register under the primary DNS suffix only" carries the token "primary".
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).ComboBoxItems.Item(1).NameText = "Register under the primary DNS suffix only"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).ComboBoxItems.Item(1).Switch = "primary"
        ' The long label carries the short token "both".
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).ComboBoxItems.Item(2).NameText = "Register both primary & connection-specific suffix."
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3).ComboBoxItems.Item(2).Switch = "both"
        ' Help in slot 4, so SyntaxID is 6 + 4 = 10. Assign the entry whole before setting its
        ' fields.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).SyntaxID = 10
        ' Index 4 closes the five slots of the Set DNS leaf.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4).Index = 4
        ' WINS goes in slot 2, the last of Set's three subcommands.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).Index = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).NameText = "WINS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).Switch = "WINS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SyntaxID = 5
        ' Four slots: name=, source=, addr= and help.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item = New MyListviewItemStruct(3) {}
        ' 4 = 3 + 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Count = 4
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        ' This path carries the verb Set before WINS.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh Interface IP Set WINS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(0).NameText = "InterfaceName"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        ' name= is required.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(0).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(0).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(0).Switch = "name="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(0).SyntaxID = 6
        ' Source goes in slot 1 again. This is the third copy of the source= combobox, each one
        ' written in full.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).NameText = "Source"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).Index = 1
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).InputControlType = InputControlTypeEnum.Combobox
        ' source= is required here as in the other Set leaves.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).IsRequired = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).Switch = "source="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).SyntaxID = 7
        ' Two entries, DHCP and Static, in the same order as the other source= lists.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).ComboBoxItems.Item = New MyComboBoxItemStruct(1) {}
        ' 2 = 1 + 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).ComboBoxItems.Count = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).ComboBoxItems.Item(0).NameText = "DHCP"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).ComboBoxItems.Item(0).Switch = "dhcp"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).ComboBoxItems.Item(1).NameText = "Static"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1).ComboBoxItems.Item(1).Switch = "static"
        ' WINSAddress goes in slot 2, so its SyntaxID is 6 + 2 = 8.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(2).NameText = "WINSAddress"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(2).Index = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(2).InputControlType = InputControlTypeEnum.TextBox
        ' The WINS address row leaves IsRequired unset.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(2).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(2).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(2).Switch = "addr="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(2).SyntaxID = 8
        ' Assign the help entry whole, then set SyntaxID 9 and Index 3.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(3) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(3).SyntaxID = 9
        ' Index 3 closes the four slots of the Set WINS leaf.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(3).Index = 3
        ' Show holds the largest list in this branch.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).NameText = "Show"
        ' Lower-case "show", unlike the capitalised switches of the three verb rows written before
        ' it.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).Switch = "show"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SyntaxID = 4
        ' Show is slot 3 of the verb array.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).Index = 3
        ' Fifteen subcommands, so the bound is 14 and Count is 15. The slots hold Address 0, DNS
        ' 1, WINS 2, ICMP 3, Interface 4, IPAddress 5, IPNetwork 6, IPStatistics 7, Joins 8,
        ' TCPConnection 9, TCPStatistics 10, UDPConnection 11, UDPStatistics 12, Config 13 and
        ' Offload 14.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item = New MyListviewItemStruct(14) {}
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Count = 15
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        ' Set here as on the other subcommand lists, so only one Show subcommand row is picked.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' Address sits in slot 0 of the Show list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).NameText = "Address"
        ' Switch "Address" keeps its capital letter. The other fourteen Show subcommands all use
        ' lower-case switches.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).Switch = "Address"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SyntaxID = 5
        ' ExecuteOnDBLClick is set on every Show subcommand and on Dump, but not on the Add,
        ' Delete or Set subcommands or on Reset. No parameter under Show is marked IsRequired.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        ' Two slots: name= and help.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item = New MyListviewItemStruct(1) {}
        ' 2 = 1 + 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Count = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        ' This path carries the verb Show before Address.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh Interface IP Show Address"
        ' Same InterfaceName label and name= switch as the Add leaves.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).NameText = "InterfaceName"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        ' name= is optional here; IsRequired is left unset.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).Switch = "name="
        ' 6 + 0 = 6.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SyntaxID = 6
        ' Help in slot 1, so SyntaxID is 6 + 1 = 7.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SyntaxID = 7
        ' Index 1 closes the two-slot Show Address list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).Index = 1
        ' DNS is slot 1 of the Show list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).Index = 1
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).NameText = "DNS"
        ' Switch values under Show are lower case ("dns"), while the Add, Delete and Set
        ' subcommands use "DNS". Each row keeps its own text.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).Switch = "dns"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SyntaxID = 5
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).ExecuteOnDBLClick = True
        ' Two slots: name= and help, the same shape as Show Address.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item = New MyListviewItemStruct(1) {}
        ' 2 = 1 + 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Count = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        ' This path carries the verb Show before DNS.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh Interface IP Show DNS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "InterfaceName"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "name="
        ' 6 + 0 = 6.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 6
        ' Assign the help entry whole, then set SyntaxID 7 and Index 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 7
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1
        ' WINS is slot 2 of the Show list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).Index = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).NameText = "WINS"
        ' Lower-case "wins", like "dns" in the row above.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).Switch = "wins"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SyntaxID = 5
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        ' Two slots: name= and help.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item = New MyListviewItemStruct(1) {}
        ' 2 = 1 + 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Count = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        ' This path carries the verb Show before WINS.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh Interface IP Show WINS"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).NameText = "InterfaceName"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).Switch = "name="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(0).SyntaxID = 6
        ' The same help order as the leaves above: the whole slot first, then its fields.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).SyntaxID = 7
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems.Item(1).Index = 1
        ' ICMP is slot 3 of the Show list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).Index = 3
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).NameText = "ICMP"
        ' Lower-case "icmp" under the ICMP label.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).Switch = "icmp"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SyntaxID = 5
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).ExecuteOnDBLClick = True
        ' Two slots: rr= and help. This list has no name= row.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item = New MyListviewItemStruct(1) {}
        ' 2 = 1 + 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Count = 2
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        ' This path carries the verb Show before ICMP.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh Interface IP Show ICMP"
        ' RefreshRate is in slot 0 of this leaf, so its SyntaxID is 6 + 0 = 6. In the Show
        ' Interface leaf below, the same rr= row sits in slot 1 and gets 7.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).NameText = "RefreshRate"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).QuoteIfSpace = True
        ' A refresh-rate parameter appears in most Show leaves. It is always a text row with the
        ' switch "rr=".
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).Switch = "rr="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(0).SyntaxID = 6
        ' Help in slot 1, so SyntaxID is 7.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).SyntaxID = 7
        ' Index 1 closes the two-slot ICMP list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(1).Index = 1
        ' Interface is slot 4 of the Show list.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).Index = 4
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).NameText = "Interface"
        ' Lower-case "interface".
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).Switch = "interface"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SyntaxID = 5
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).ExecuteOnDBLClick = True
        ' Three slots: index=, rr= and help.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item = New MyListviewItemStruct(2) {}
        ' 3 = 2 + 1.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Count = 3
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        ' This path carries the verb Show before Interface.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh Interface IP Show Interface"
        ' InterfaceIndex goes in slot 0, as a text row with IsRequired left unset.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).NameText = "InterfaceIndex"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).Index = 0
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).QuoteIfSpace = True
        ' index= comes first here, so it takes SyntaxID 6, and rr= takes 7.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).Switch = "index="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SyntaxID = 6
        ' RefreshRate goes in slot 1 here.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).NameText = "RefreshRate"
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).Index = 1
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).InputControlType = InputControlTypeEnum.TextBox
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).ConcatenateTextValueToPrevText = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).QuoteIfSpace = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).Switch = "rr="
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SyntaxID = 7
        ' Help in slot 2, so SyntaxID is 6 + 2 = 8.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2) = helpIteM1_
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SyntaxID = 8
        ' Index 2 closes the three slots of the Interface leaf.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).Index = 2

        ' The With form writes the same fields as the long paths above. It acts on the array slot
        ' itself because the path is made only of fields and array elements. Fields are set on
        ' slots that were never given New, which only works for a value type. If a slot is copied
        ' into a local variable and edited, the tree would not change.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(5)
            ' Inside the With, the leading dot refers to Show's slot 5, so Index is 5.
            .Index = 5
            .NameText = "IPAddress"
            ' Lower-case "ipaddress" is the switch under the IPAddress label.
            .Switch = "ipaddress"
            .SyntaxID = 5
            .ExecuteOnDBLClick = True
            ' The inner With targets this row's child list. Dotted names inside it refer to that
            ' list and its rows, not to the Show list.
            With .SubListviewItems
                ' Three slots: two parameters and help.
                .Item = New MyListviewItemStruct(2) {}
                ' 3 = 2 + 1.
                .Count = 3
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1
                ' This path carries the verb Show before IPAddress.
                .ParentName = "Netsh Interface IP Show IPAddress"
                ' Row 0 of this leaf is labelled IPAddress, the same word as the subcommand above
                ' it.
                .Item(0).NameText = "IPAddress"
                .Item(0).Index = 0
                .Item(0).InputControlType = InputControlTypeEnum.TextBox
                .Item(0).ConcatenateTextValueToPrevText = True
                .Item(0).QuoteIfSpace = True
                ' The row labelled "IPAddress" carries the switch "index=". NameText and Switch
                ' are independent strings on every row.
                .Item(0).Switch = "index="
                ' 6 + 0 = 6.
                .Item(0).SyntaxID = 6
                ' RefreshRate goes in slot 1, with SyntaxID 6 + 1 = 7.
                .Item(1).NameText = "RefreshRate"
                .Item(1).Index = 1
                .Item(1).InputControlType = InputControlTypeEnum.TextBox
                .Item(1).ConcatenateTextValueToPrevText = True
                .Item(1).QuoteIfSpace = True
                .Item(1).Switch = "rr="
                .Item(1).SyntaxID = 7
                ' Help in slot 2, SyntaxID 8.
                .Item(2) = helpIteM1_
                .Item(2).SyntaxID = 8
                ' Index 2 closes the three slots.
                .Item(2).Index = 2
            End With
        End With

        ' This is slot 6 of the Show list. The With blocks from here to Offload each fill one Show
        ' subcommand and its child list, whose sizes range from two to six slots.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(6)
            .Index = 6
            .NameText = "IPNetwork"
            ' The switch "ipnet" is shorter than the label IPNetwork; the two strings are set
            ' independently.
            .Switch = "ipnet"
            .SyntaxID = 5
            .ExecuteOnDBLClick = True
            With .SubListviewItems
                ' Two slots: rr= and help.
                .Item = New MyListviewItemStruct(1) {}
                ' 2 = 1 + 1.
                .Count = 2
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1
                ' This path carries the verb Show before IPNetwork.
                .ParentName = "Netsh Interface IP Show IPNetwork"
                ' This leaf's only parameter is rr= in slot 0, so it takes SyntaxID 6.
                .Item(0).NameText = "RefreshRate"
                .Item(0).Index = 0
                .Item(0).InputControlType = InputControlTypeEnum.TextBox
                .Item(0).ConcatenateTextValueToPrevText = True
                .Item(0).QuoteIfSpace = True
                .Item(0).Switch = "rr="
                .Item(0).SyntaxID = 6
                ' Assign the help entry whole, then SyntaxID 7 and Index 1.
                .Item(1) = helpIteM1_
                .Item(1).SyntaxID = 7
                ' Index 1 closes the two-slot list.
                .Item(1).Index = 1
            End With
        End With

        ' IPStatistics is slot 7 of the Show list.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(7)
            .Index = 7
            .NameText = "IPStatistics"
            ' The switch "ipstats" is paired with the label IPStatistics.
            .Switch = "ipstats"
            .SyntaxID = 5
            .ExecuteOnDBLClick = True
            With .SubListviewItems
                ' Two slots: rr= and help.
                .Item = New MyListviewItemStruct(1) {}
                ' 2 = 1 + 1.
                .Count = 2
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1
                ' This path carries the verb Show before IPStatistics.
                .ParentName = "Netsh Interface IP Show IPStatistics"
                ' rr= alone sits in slot 0 with SyntaxID 6, the same shape as IPNetwork.
                .Item(0).NameText = "RefreshRate"
                .Item(0).Index = 0
                .Item(0).InputControlType = InputControlTypeEnum.TextBox
                .Item(0).ConcatenateTextValueToPrevText = True
                .Item(0).QuoteIfSpace = True
                .Item(0).Switch = "rr="
                .Item(0).SyntaxID = 6
                ' The same help order, with SyntaxID 7.
                .Item(1) = helpIteM1_
                .Item(1).SyntaxID = 7
                ' Index 1 closes the two-slot list.
                .Item(1).Index = 1
            End With
        End With

        ' Joins is slot 8 of the Show list.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(8)
            .Index = 8
            .NameText = "Joins"
            ' Lower-case "joins".
            .Switch = "joins"
            .SyntaxID = 5
            .ExecuteOnDBLClick = True
            With .SubListviewItems
                ' Two slots: one text row and help.
                .Item = New MyListviewItemStruct(1) {}
                ' 2 = 1 + 1.
                .Count = 2
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1
                ' This path carries the verb Show before Joins.
                .ParentName = "Netsh Interface IP Show Joins"
                ' Labelled IPAddress with the switch index=, the same pairing as in the IPAddress
                ' leaf.
                .Item(0).NameText = "IPAddress"
                .Item(0).Index = 0
                .Item(0).InputControlType = InputControlTypeEnum.TextBox
                .Item(0).ConcatenateTextValueToPrevText = True
                .Item(0).QuoteIfSpace = True
                .Item(0).Switch = "index="
                ' 6 + 0 = 6.
                .Item(0).SyntaxID = 6
                ' Assign help whole, then SyntaxID 7 and Index 1.
                .Item(1) = helpIteM1_
                .Item(1).SyntaxID = 7
                ' Index 1 closes the two-slot list.
                .Item(1).Index = 1
            End With
        End With

        ' TCPConnection is slot 9 of the Show list. At six slots, its child list is the largest
        ' under Show.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(9)
            .Index = 9
            .NameText = "TCPConnection"
            ' The switch "tcpconn" is paired with the label TCPConnection.
            .Switch = "tcpconn"
            .SyntaxID = 5
            .ExecuteOnDBLClick = True
            With .SubListviewItems
                ' Six slots: five parameters and help, with SyntaxID running from 6 to 11.
                .Item = New MyListviewItemStruct(5) {}
                ' 6 = 5 + 1.
                .Count = 6
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1
                ' This list sets no ParentName.
                .Item(0).NameText = "LocalIPAddress"
                .Item(0).Index = 0
                .Item(0).InputControlType = InputControlTypeEnum.TextBox
                .Item(0).ConcatenateTextValueToPrevText = True
                .Item(0).QuoteIfSpace = True
                .Item(0).Switch = "index="
                ' 6 + 0 = 6.
                .Item(0).SyntaxID = 6
                ' LocalPort, RemoteIPAddress and RemotePort set no Switch and leave
                ' ConcatenateTextValueToPrevText unset, so Switch keeps the default value for its
                ' type. Only rows 0 and 4 carry a switch.
                .Item(1).NameText = "LocalPort"
                ' LocalPort has Index 1, and its SyntaxID is 6 + 1 = 7.
                .Item(1).Index = 1
                .Item(1).InputControlType = InputControlTypeEnum.TextBox
                .Item(1).QuoteIfSpace = True
                .Item(1).SyntaxID = 7
                ' RemoteIPAddress goes in slot 2 with SyntaxID 8. Like LocalPort, it sets only the
                ' label, Index, control type, quoting and SyntaxID.
                .Item(2).NameText = "RemoteIPAddress"
                .Item(2).Index = 2
                .Item(2).InputControlType = InputControlTypeEnum.TextBox
                .Item(2).QuoteIfSpace = True
                .Item(2).SyntaxID = 8
                ' RemotePort goes in slot 3 with SyntaxID 9, the last row without a switch before
                ' rr=.
                .Item(3).NameText = "RemotePort"
                .Item(3).Index = 3
                .Item(3).InputControlType = InputControlTypeEnum.TextBox
                .Item(3).QuoteIfSpace = True
                .Item(3).SyntaxID = 9
                ' rr= sits in slot 4, so its SyntaxID is 6 + 4 = 10.
                .Item(4).NameText = "RefreshRate"
                .Item(4).Index = 4
                .Item(4).InputControlType = InputControlTypeEnum.TextBox
                .Item(4).ConcatenateTextValueToPrevText = True
                .Item(4).QuoteIfSpace = True
                .Item(4).Switch = "rr="
                .Item(4).SyntaxID = 10
                ' Help in slot 5, SyntaxID 11.
                .Item(5) = helpIteM1_
                .Item(5).SyntaxID = 11
                ' Index 5 closes the six slots of the TCPConnection list.
                .Item(5).Index = 5
            End With
        End With

        ' TCPStatistics is slot 10 of the Show list.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(10)
            .Index = 10
            .NameText = "TCPStatistics"
            ' The switch "tcpstats" is paired with the label TCPStatistics.
            .Switch = "tcpstats"
            .SyntaxID = 5
            .ExecuteOnDBLClick = True
            With .SubListviewItems
                ' Two slots: rr= and help.
                .Item = New MyListviewItemStruct(1) {}
                ' 2 = 1 + 1.
                .Count = 2
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1
                ' rr= alone sits in slot 0 with SyntaxID 6.
                .Item(0).NameText = "RefreshRate"
                .Item(0).Index = 0
                .Item(0).InputControlType = InputControlTypeEnum.TextBox
                .Item(0).ConcatenateTextValueToPrevText = True
                .Item(0).QuoteIfSpace = True
                .Item(0).Switch = "rr="
                .Item(0).SyntaxID = 6
                ' Assign help whole, then SyntaxID 7 and Index 1.
                .Item(1) = helpIteM1_
                .Item(1).SyntaxID = 7
                ' Index 1 closes the two-slot list.
                .Item(1).Index = 1
            End With
        End With

        ' UDPConnection is slot 11 of the Show list.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(11)
            .Index = 11
            .NameText = "UDPConnection"
            ' The switch "udpconn" is paired with the label UDPConnection.
            .Switch = "udpconn"
            .SyntaxID = 5
            .ExecuteOnDBLClick = True
            With .SubListviewItems
                ' Four slots: LocalIPAddress, LocalPort, RefreshRate and help.
                .Item = New MyListviewItemStruct(3) {}
                ' 4 = 3 + 1.
                .Count = 4
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1
                ' LocalIPAddress goes in slot 0 with the switch index=, as in TCPConnection.
                .Item(0).NameText = "LocalIPAddress"
                .Item(0).Index = 0
                .Item(0).InputControlType = InputControlTypeEnum.TextBox
                .Item(0).ConcatenateTextValueToPrevText = True
                .Item(0).QuoteIfSpace = True
                .Item(0).Switch = "index="
                ' 6 + 0 = 6.
                .Item(0).SyntaxID = 6
                ' As in TCPConnection, LocalPort carries no Switch and does not set
                ' ConcatenateTextValueToPrevText.
                .Item(1).NameText = "LocalPort"
                .Item(1).Index = 1
                .Item(1).InputControlType = InputControlTypeEnum.TextBox
                .Item(1).QuoteIfSpace = True
                .Item(1).SyntaxID = 7
                ' RefreshRate goes in slot 2 here, one slot earlier than in TCPConnection, because
                ' this list has no remote rows.
                .Item(2).NameText = "RefreshRate"
                .Item(2).Index = 2
                .Item(2).InputControlType = InputControlTypeEnum.TextBox
                .Item(2).ConcatenateTextValueToPrevText = True
                .Item(2).QuoteIfSpace = True
                .Item(2).Switch = "rr="
                ' 6 + 2 = 8.
                .Item(2).SyntaxID = 8
                ' Help in slot 3, SyntaxID 9.
                .Item(3) = helpIteM1_
                .Item(3).SyntaxID = 9
                ' Index 3 closes the four slots.
                .Item(3).Index = 3
            End With
        End With

        ' UDPStatistics is slot 12 of the Show list.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(12)
            .Index = 12
            .NameText = "UDPStatistics"
            ' The switch "udpstats" is paired with the label UDPStatistics.
            .Switch = "udpstats"
            .SyntaxID = 5
            .ExecuteOnDBLClick = True
            With .SubListviewItems
                ' Two slots: rr= and help.
                .Item = New MyListviewItemStruct(1) {}
                ' 2 = 1 + 1.
                .Count = 2
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1
                ' rr= alone sits in slot 0 with SyntaxID 6.
                .Item(0).NameText = "RefreshRate"
                .Item(0).Index = 0
                .Item(0).InputControlType = InputControlTypeEnum.TextBox
                .Item(0).ConcatenateTextValueToPrevText = True
                .Item(0).QuoteIfSpace = True
                .Item(0).Switch = "rr="
                .Item(0).SyntaxID = 6
                ' Assign help whole, then SyntaxID 7 and Index 1.
                .Item(1) = helpIteM1_
                .Item(1).SyntaxID = 7
                ' Index 1 closes the two-slot list.
                .Item(1).Index = 1
            End With
        End With

        ' Config is slot 13 of the Show list.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(13)
            .Index = 13
            .NameText = "Config"
            ' Lower-case "config".
            .Switch = "config"
            .SyntaxID = 5
            .ExecuteOnDBLClick = True
            With .SubListviewItems
                ' Two slots: name= and help.
                .Item = New MyListviewItemStruct(1) {}
                ' 2 = 1 + 1.
                .Count = 2
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1
                ' InterfaceName with name= sits in slot 0 with SyntaxID 6. IsRequired is left
                ' unset, as for every parameter under Show.
                .Item(0).NameText = "InterfaceName"
                .Item(0).Index = 0
                .Item(0).InputControlType = InputControlTypeEnum.TextBox
                .Item(0).ConcatenateTextValueToPrevText = True
                .Item(0).QuoteIfSpace = True
                .Item(0).Switch = "name="
                .Item(0).SyntaxID = 6
                ' Help in slot 1, SyntaxID 7.
                .Item(1) = helpIteM1_
                .Item(1).SyntaxID = 7
                ' Index 1 closes the two-slot list.
                .Item(1).Index = 1
            End With
        End With

        ' Offload fills slot 14, the last slot of the 15-slot Show array whose bound is 14.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(14)
            .Index = 14
            .NameText = "Offload"
            ' Lower-case "offload".
            .Switch = "offload"
            .SyntaxID = 5
            .ExecuteOnDBLClick = True
            With .SubListviewItems
                ' Two slots: name= and help.
                .Item = New MyListviewItemStruct(1) {}
                ' 2 = 1 + 1.
                .Count = 2
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1
                ' Same InterfaceName and name= row as Config, in slot 0 with SyntaxID 6.
                .Item(0).NameText = "InterfaceName"
                .Item(0).Index = 0
                .Item(0).InputControlType = InputControlTypeEnum.TextBox
                .Item(0).ConcatenateTextValueToPrevText = True
                .Item(0).QuoteIfSpace = True
                .Item(0).Switch = "name="
                .Item(0).SyntaxID = 6
                ' The help entry is copied into the whole slot before SyntaxID and Index are set,
                ' the same order as in every other leaf.
                .Item(1) = helpIteM1_
                ' 6 + 1 = 7.
                .Item(1).SyntaxID = 7
                ' Index 1 closes the two-slot list and ends the Show subtree.
                .Item(1).Index = 1
            End With
        End With

        ' Dump is one of the two verbs whose child list comes from a separate function rather than
        ' being written out here.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(4)
            ' Dump fills slot 4 of the verb array, so Index is 4. It is written after all four
            ' earlier verbs and their subtrees.
            .Index = 4
            .NameText = "Dump"
            ' Lower-case "dump".
            .Switch = "dump"
            .SyntaxID = 5
            ' Among the six verb rows, only Dump sets this flag.
            .ExecuteOnDBLClick = True
            ' This assignment replaces the whole SubListviewItems value of the Dump row. Any field
            ' set on that list before this assignment would be lost, so the list's own settings
            ' have to be made inside InitializeNetshInterfaceIPDumpData.
            .SubListviewItems = InitializeNetshInterfaceIPDumpData()
        End With

        ' Reset does not set ExecuteOnDBLClick, unlike Dump and the Show subcommands.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems.Item(5)
            ' Reset fills slot 5, the last of the six verb slots, so the bound of 5 set at the top
            ' is fully used.
            .Index = 5
            .NameText = "Reset"
            ' Lower-case "reset", like "dump" above.
            .Switch = "reset"
            .SyntaxID = 5
            ' As with Dump, the returned value replaces the Reset row's whole child list. Nothing
            ' should write to that list before this assignment.
            .SubListviewItems = InitializeNetshInterfaceIPResetData()
        End With

    End Function

End Module
