Option Compare Text

Imports VB = Microsoft.VisualBasic

Module NSLookup_ListAddresses
    ''' <summary>
    ''' Options for nslookup's ls: one of -a, -d or -t, an optional record type, the required domain
    ''' and an optional output file. SyntaxIDs run 3 to 6 in that order.
    ''' </summary>
    Function InitializeNSLookupListAddressesData() As Form1.MyListviewItemsStruct
        ' The table is filled field by field in a local and returned whole; nothing outside the
        ' function holds it until Return.
        Dim tmp As Form1.MyListviewItemsStruct
        ' Count must equal the number of slots; four entries go to Item(0) to Item(3), and each
        ' entry's Index below repeats its slot number.
        tmp.Count = 4
        ReDim tmp.Item(0 To 3)
        ' False here with IsEndOfBranch True is the pairing the option tables in these files use,
        ' while the WINS menus set ExtractDataOfSelectedItemOnly to True and leave IsEndOfBranch
        ' unset.
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        ' The value -1 matches none of the slot numbers 0 to 3.
        tmp.CurrentlySelectedItem = -1

        ' Each combo entry carries its own Switch (-a, -d, -t); the item itself sets no Switch.
        Dim optionItem As Form1.MyListviewItemStruct
        optionItem.Index = 0
        optionItem.NameText = "Option"
        ' InputControlType 5 is the value given to every entry in these files that carries a
        ' ComboBoxItems list: Option, Type and the netstat -p entry.
        optionItem.InputControlType = 5
        ' Count 3 must match ReDim 0 To 2. Keep both in step when adding an option.
        optionItem.ComboBoxItems.Count = 3
        ReDim optionItem.ComboBoxItems.Item(0 To 2)
        optionItem.ComboBoxItems.Item(0).NameText = "List canonical names and aliases."
        optionItem.ComboBoxItems.Item(0).Switch = "-a"
        optionItem.ComboBoxItems.Item(1).NameText = "List all records."
        optionItem.ComboBoxItems.Item(1).Switch = "-d"
        optionItem.ComboBoxItems.Item(2).NameText = "List records of the given type."
        optionItem.ComboBoxItems.Item(2).Switch = "-t"
        optionItem.IsRequired = True
        ' ForceTextValueAsSwitch is set on no other entry in these files; here the combo Switch
        ' values are the option flags themselves.
        optionItem.ForceTextValueAsSwitch = True
        ' All four entries share the group 1 background colour, while the Help entries in the
        ' other tables use the help colour.
        optionItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' SyntaxIDs follow slot order as Index plus 3, so Option at slot 0 gets 3 and OutputToFile
        ' at slot 3 gets 6.
        optionItem.SyntaxID = 3
        tmp.Item(0) = optionItem

        ' Record type for -t. In nslookup's ls syntax the type only follows -t, so it is not
        ' marked required.
        Dim typeItem As Form1.MyListviewItemStruct
        typeItem.Index = 1
        typeItem.NameText = "Type"
        ' Type also uses combo control 5, but unlike Option it sets neither IsRequired nor
        ' ForceTextValueAsSwitch.
        typeItem.InputControlType = 5
        ' 27 entries fill Item(0 To 26). Each NameText equals its Switch, so label and value
        ' match.
        typeItem.ComboBoxItems.Count = 27
        ' Adding a type means raising both Count and the ReDim upper bound, for example to 28 and
        ' 0 To 27, and filling the new slot.
        ReDim typeItem.ComboBoxItems.Item(0 To 26)
        typeItem.ComboBoxItems.Item(0).NameText = "A"
        typeItem.ComboBoxItems.Item(0).Switch = "A"
        typeItem.ComboBoxItems.Item(1).NameText = "AAAA"
        typeItem.ComboBoxItems.Item(1).Switch = "AAAA"
        typeItem.ComboBoxItems.Item(2).NameText = "AFSDB"
        typeItem.ComboBoxItems.Item(2).Switch = "AFSDB"
        typeItem.ComboBoxItems.Item(3).NameText = "CNAME"
        typeItem.ComboBoxItems.Item(3).Switch = "CNAME"
        typeItem.ComboBoxItems.Item(4).NameText = "HINFO"
        typeItem.ComboBoxItems.Item(4).Switch = "HINFO"
        typeItem.ComboBoxItems.Item(5).NameText = "ISDN"
        typeItem.ComboBoxItems.Item(5).Switch = "ISDN"
        typeItem.ComboBoxItems.Item(6).NameText = "KEY"
        typeItem.ComboBoxItems.Item(6).Switch = "KEY"
        typeItem.ComboBoxItems.Item(7).NameText = "MB"
        typeItem.ComboBoxItems.Item(7).Switch = "MB"
        typeItem.ComboBoxItems.Item(8).NameText = "MD"
        typeItem.ComboBoxItems.Item(8).Switch = "MD"
        typeItem.ComboBoxItems.Item(9).NameText = "MF"
        typeItem.ComboBoxItems.Item(9).Switch = "MF"
        typeItem.ComboBoxItems.Item(10).NameText = "MG"
        typeItem.ComboBoxItems.Item(10).Switch = "MG"
        typeItem.ComboBoxItems.Item(11).NameText = "MR"
        typeItem.ComboBoxItems.Item(11).Switch = "MR"
        typeItem.ComboBoxItems.Item(12).NameText = "MINFO"
        typeItem.ComboBoxItems.Item(12).Switch = "MINFO"
        typeItem.ComboBoxItems.Item(13).NameText = "MX"
        typeItem.ComboBoxItems.Item(13).Switch = "MX"
        typeItem.ComboBoxItems.Item(14).NameText = "NS"
        typeItem.ComboBoxItems.Item(14).Switch = "NS"
        typeItem.ComboBoxItems.Item(15).NameText = "NXT"
        typeItem.ComboBoxItems.Item(15).Switch = "NXT"
        typeItem.ComboBoxItems.Item(16).NameText = "PTR"
        typeItem.ComboBoxItems.Item(16).Switch = "PTR"
        typeItem.ComboBoxItems.Item(17).NameText = "RP"
        typeItem.ComboBoxItems.Item(17).Switch = "RP"
        typeItem.ComboBoxItems.Item(18).NameText = "RT"
        typeItem.ComboBoxItems.Item(18).Switch = "RT"
        typeItem.ComboBoxItems.Item(19).NameText = "SIG"
        typeItem.ComboBoxItems.Item(19).Switch = "SIG"
        typeItem.ComboBoxItems.Item(20).NameText = "SOA"
        typeItem.ComboBoxItems.Item(20).Switch = "SOA"
        typeItem.ComboBoxItems.Item(21).NameText = "SRV"
        typeItem.ComboBoxItems.Item(21).Switch = "SRV"
        typeItem.ComboBoxItems.Item(22).NameText = "TXT"
        typeItem.ComboBoxItems.Item(22).Switch = "TXT"
        typeItem.ComboBoxItems.Item(23).NameText = "WINS"
        typeItem.ComboBoxItems.Item(23).Switch = "WINS"
        typeItem.ComboBoxItems.Item(24).NameText = "WINSR"
        typeItem.ComboBoxItems.Item(24).Switch = "WINSR"
        typeItem.ComboBoxItems.Item(25).NameText = "WKS"
        typeItem.ComboBoxItems.Item(25).Switch = "WKS"
        typeItem.ComboBoxItems.Item(26).NameText = "X25"
        typeItem.ComboBoxItems.Item(26).Switch = "X25"
        ' IsRequired is left unset here, while Option and Domain set it to True.
        typeItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        typeItem.SyntaxID = 4
        tmp.Item(1) = typeItem

        Dim domainItem As Form1.MyListviewItemStruct
        domainItem.Index = 2
        domainItem.NameText = "Domain"
        ' InputControlType 1 has no combo list; the same value is used for OutputToFile, the WINS
        ' server name/IP and the netstat refresh interval.
        domainItem.InputControlType = 1
        ' Domain and Option are the two entries in this table with IsRequired set.
        domainItem.IsRequired = True
        domainItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        domainItem.SyntaxID = 5
        tmp.Item(2) = domainItem

        ' Redirection entry with Switch ">". QuoteIfSpace is set because a path such as My
        ' Logs\out.txt contains a space.
        Dim outputToFileItem As Form1.MyListviewItemStruct
        outputToFileItem.Index = 3
        outputToFileItem.NameText = "OutputToFile"
        ' Unlike the Type and Option combos, this entry carries its Switch on the item itself.
        outputToFileItem.Switch = ">"
        outputToFileItem.InputControlType = 1
        outputToFileItem.QuoteIfSpace = True
        outputToFileItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' SyntaxID 6 is the highest in the table, after Domain at 5.
        outputToFileItem.SyntaxID = 6
        tmp.Item(3) = outputToFileItem

        ' The caller receives the four entries in slot order 0 to 3.
        Return tmp
    End Function
End Module
