Option Compare Text

Imports VB = Microsoft.VisualBasic

Module NSLookup_ListAddresses
    ''' <summary>
    ''' Options for nslookup's ls: one of -a, -d or -t, an optional record type, the required domain
    ''' and an optional output file. SyntaxIDs run 3 to 6 in that order.
    ''' </summary>
    Function InitializeNSLookupListAddressesData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        tmp.Count = 4
        ReDim tmp.Item(0 To 3)
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        tmp.CurrentlySelectedItem = -1

        ' Each combo entry carries its own Switch (-a, -d, -t); the item itself sets no Switch.
        Dim ttmp As Form1.MyListviewItemStruct
        ttmp.Index = 0
        ttmp.NameText = "Option"
        ttmp.InputControlType = 5
        ' Count 3 must match ReDim 0 To 2. Keep both in step when adding an option.
        ttmp.ComboBoxItems.Count = 3
        ReDim ttmp.ComboBoxItems.Item(0 To 2)
        ttmp.ComboBoxItems.Item(0).NameText = "List canonical names and aliases."
        ttmp.ComboBoxItems.Item(0).Switch = "-a"
        ttmp.ComboBoxItems.Item(1).NameText = "List all records."
        ttmp.ComboBoxItems.Item(1).Switch = "-d"
        ttmp.ComboBoxItems.Item(2).NameText = "List records of the given type."
        ttmp.ComboBoxItems.Item(2).Switch = "-t"
        ttmp.IsRequired = True
        ttmp.ForceTextValueAsSwitch = True
        ttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ttmp.SyntaxID = 3
        tmp.Item(0) = ttmp

        ' Record type for -t. In nslookup's ls syntax the type only follows -t, so it is not
        ' marked required.
        Dim tttmp As Form1.MyListviewItemStruct
        tttmp.Index = 1
        tttmp.NameText = "Type"
        tttmp.InputControlType = 5
        ' 27 entries fill Item(0 To 26). Each NameText equals its Switch, so label and value
        ' match.
        tttmp.ComboBoxItems.Count = 27
        ReDim tttmp.ComboBoxItems.Item(0 To 26)
        tttmp.ComboBoxItems.Item(0).NameText = "A"
        tttmp.ComboBoxItems.Item(0).Switch = "A"
        tttmp.ComboBoxItems.Item(1).NameText = "AAAA"
        tttmp.ComboBoxItems.Item(1).Switch = "AAAA"
        tttmp.ComboBoxItems.Item(2).NameText = "AFSDB"
        tttmp.ComboBoxItems.Item(2).Switch = "AFSDB"
        tttmp.ComboBoxItems.Item(3).NameText = "CNAME"
        tttmp.ComboBoxItems.Item(3).Switch = "CNAME"
        tttmp.ComboBoxItems.Item(4).NameText = "HINFO"
        tttmp.ComboBoxItems.Item(4).Switch = "HINFO"
        tttmp.ComboBoxItems.Item(5).NameText = "ISDN"
        tttmp.ComboBoxItems.Item(5).Switch = "ISDN"
        tttmp.ComboBoxItems.Item(6).NameText = "KEY"
        tttmp.ComboBoxItems.Item(6).Switch = "KEY"
        tttmp.ComboBoxItems.Item(7).NameText = "MB"
        tttmp.ComboBoxItems.Item(7).Switch = "MB"
        tttmp.ComboBoxItems.Item(8).NameText = "MD"
        tttmp.ComboBoxItems.Item(8).Switch = "MD"
        tttmp.ComboBoxItems.Item(9).NameText = "MF"
        tttmp.ComboBoxItems.Item(9).Switch = "MF"
        tttmp.ComboBoxItems.Item(10).NameText = "MG"
        tttmp.ComboBoxItems.Item(10).Switch = "MG"
        tttmp.ComboBoxItems.Item(11).NameText = "MR"
        tttmp.ComboBoxItems.Item(11).Switch = "MR"
        tttmp.ComboBoxItems.Item(12).NameText = "MINFO"
        tttmp.ComboBoxItems.Item(12).Switch = "MINFO"
        tttmp.ComboBoxItems.Item(13).NameText = "MX"
        tttmp.ComboBoxItems.Item(13).Switch = "MX"
        tttmp.ComboBoxItems.Item(14).NameText = "NS"
        tttmp.ComboBoxItems.Item(14).Switch = "NS"
        tttmp.ComboBoxItems.Item(15).NameText = "NXT"
        tttmp.ComboBoxItems.Item(15).Switch = "NXT"
        tttmp.ComboBoxItems.Item(16).NameText = "PTR"
        tttmp.ComboBoxItems.Item(16).Switch = "PTR"
        tttmp.ComboBoxItems.Item(17).NameText = "RP"
        tttmp.ComboBoxItems.Item(17).Switch = "RP"
        tttmp.ComboBoxItems.Item(18).NameText = "RT"
        tttmp.ComboBoxItems.Item(18).Switch = "RT"
        tttmp.ComboBoxItems.Item(19).NameText = "SIG"
        tttmp.ComboBoxItems.Item(19).Switch = "SIG"
        tttmp.ComboBoxItems.Item(20).NameText = "SOA"
        tttmp.ComboBoxItems.Item(20).Switch = "SOA"
        tttmp.ComboBoxItems.Item(21).NameText = "SRV"
        tttmp.ComboBoxItems.Item(21).Switch = "SRV"
        tttmp.ComboBoxItems.Item(22).NameText = "TXT"
        tttmp.ComboBoxItems.Item(22).Switch = "TXT"
        tttmp.ComboBoxItems.Item(23).NameText = "WINS"
        tttmp.ComboBoxItems.Item(23).Switch = "WINS"
        tttmp.ComboBoxItems.Item(24).NameText = "WINSR"
        tttmp.ComboBoxItems.Item(24).Switch = "WINSR"
        tttmp.ComboBoxItems.Item(25).NameText = "WKS"
        tttmp.ComboBoxItems.Item(25).Switch = "WKS"
        tttmp.ComboBoxItems.Item(26).NameText = "X25"
        tttmp.ComboBoxItems.Item(26).Switch = "X25"
        tttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tttmp.SyntaxID = 4
        tmp.Item(1) = tttmp

        Dim ttttmp As Form1.MyListviewItemStruct
        ttttmp.Index = 2
        ttttmp.NameText = "Domain"
        ttttmp.InputControlType = 1
        ttttmp.IsRequired = True
        ttttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ttttmp.SyntaxID = 5
        tmp.Item(2) = ttttmp

        ' Redirection entry with Switch ">". QuoteIfSpace is set because a path such as My
        ' Logs\out.txt contains a space.
        Dim tttttmp As Form1.MyListviewItemStruct
        tttttmp.Index = 3
        tttttmp.NameText = "OutputToFile"
        tttttmp.Switch = ">"
        tttttmp.InputControlType = 1
        tttttmp.QuoteIfSpace = True
        tttttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tttttmp.SyntaxID = 6
        tmp.Item(3) = tttttmp

        Return tmp
    End Function
End Module
