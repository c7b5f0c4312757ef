' Builds the parameter lists for three repadmin subcommands (/showattr, /showcert and
' /showchanges), each returned as a Form1.MyListviewItemsStruct of rows. Every builder follows the
' same path. It allocates 21 slots and fills slots 0 to 4 from the five shared-switch
' initializers. It then appends its own rows with a running slot cursor and a SyntaxID counter
' that rises by one per row, and finally trims the array and sets Count. Rows are tied to each
' other only by text: each ExclusiveList cites other rows by their Switch or NameText, and each
' ComboBoxItems choice holds its own switch text. The builders share no state, and each call fills
' a new structure declared with New.
Option Compare Text
Option Explicit On
Imports CommandXpress.structures
Imports System.Runtime.CompilerServices
Module RepAdmin_Show_Attributes

    ''' <summary>
    ''' Returns the /showattr list: the five shared switches, then 13 own rows in a target group, a
    ''' naming-context group and an attribute-output group, for 18 entries in all (indices 0 to 17,
    ''' Count 18). Rows are only appended, so inserting or moving a block shifts the Index and
    ''' SyntaxID of every row after it.
    ''' </summary>
    Public Function InitializeRepAdminShowAttributesData() As Form1.MyListviewItemsStruct
        Dim RepAdmin_Show_AttributesInstance As New Form1.MyListviewItemsStruct
        With RepAdmin_Show_AttributesInstance
            ' Every row is stored straight into this fixed array before the trim at the end, so a
            ' builder that stores more than 21 rows throws IndexOutOfRangeException at the 22nd
            ' assignment.
            .Item = New Form1.MyListviewItemStruct(20) {} '20 is upper bound here
            .ExtractDataOfSelectedItemOnly = False
            ' The structure's own CurrentlySelectedItem is written here only and stays -1 for the
            ' whole build. The local of the same name declared below is a separate write cursor,
            ' and inside this With block the unqualified name refers to that local.
            .CurrentlySelectedItem = -1
            .IsEndOfBranch = True
            Dim CurrentlySelectedItem As Integer = -1
            Dim newListviewItemStruct As New Form1.MyListviewItemStruct
            ' Bumped before each own row is stored, so starting at 2 the first own row (DCName)
            ' gets SyntaxID 3 and the last (DumpAllBlob) gets 15. The shared rows in slots 0 to 4
            ' keep whatever SyntaxID their initializers give them.
            Dim HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct As Integer = 2
            'Add xtra items
            CurrentlySelectedItem += 1
            ' The cursor moves from -1 to 0 just before this store, so the User, Password, RPC,
            ' LDAP and CSV shared entries take slots 0 to 4 in that order, and own rows start at
            ' slot 5.
            .Item(CurrentlySelectedItem) = _RepAdmin_User_Shared_Switch.InitializeRepAdminUserSharedSwitchData
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_Password_Shared_Switch.InitializeRepAdminPasswordSharedSwitchData
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_RPC_Shared_Switch.InitializeRepAdminRPCSharedSwitchData
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_LDAP_Shared_Switch.InitializeRepAdminLDAPSharedSwitchData
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_CSV_Shared_Switch.InitializeRepAdminCSVSharedSwitchData

            'General Syntax of repadmin: repadmin /showattr DCName/Site:SiteName/gc: GUID_DN/FSMOType:FSMO_DN/RDN [Attribute] [/allvalues] [/long] [/dumpallblob] [/atts:An1,An2,An3] [/filter:LDAPFilter] [/JCSV|TCSV [/nametable:Table]]
            'Group 1.
            'DCName, SiteName, AllGCsInEnterprise, FSMOType, FSMO 
            'Since it's /DCName/Site:SiteName/GC:[SiteName]

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            ' Index copies the slot just claimed (5 for DCName), which keeps each row's Index
            ' equal to its array position.
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "DCName"
            ' The list is dash-delimited and cites DCName and FSMOType by NameText, because they
            ' have no Switch, and SiteName and AllGCsInEnterprise by their Switch text. Renaming
            ' any of the five target rows therefore means editing every ExclusiveList that cites
            ' it.
            newListviewItemStruct.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
            ' All five target rows in this builder set IsRequired even though their ExclusiveLists
            ' exclude one another. The /showcert builder leaves IsRequired unset on the same five.
            newListviewItemStruct.IsRequired = True
            ' Throughout this file, InputControlType 1 goes on rows that take typed text, 2 on
            ' switches with no value of their own, and 5 on each row that carries ComboBoxItems.
            newListviewItemStruct.InputControlType = 1
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            ' Each row starts from the value returned by Form1.InitializeMylisviewItemStruct
            ' rather than from the row just stored, so Switch, IsRequired or ComboBoxItems set for
            ' DCName are not carried into SiteName.
            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "SiteName"
            newListviewItemStruct.Switch = "site:"
            newListviewItemStruct.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-" 'Site:siteName, the entire thing builds the switch and must be included
            newListviewItemStruct.IsRequired = True
            ' This flag is paired here with a Switch ending in a colon, as it is on LDAPFilter,
            ' Attribute(s) and Cookie. That matches the Site:SiteName form in the syntax note,
            ' where the value follows the switch directly.
            newListviewItemStruct.ConcatenateTextValueToPrevText = True
            newListviewItemStruct.InputControlType = 1
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "AllGCsInEnterprise"
            newListviewItemStruct.Switch = "gc:" 'dcname, gc, and FSMOTYPE are all mutex
            newListviewItemStruct.ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
            newListviewItemStruct.IsRequired = True
            ' Type 2 is the kind this file gives to switches with no value, such as /allvalues and
            ' /long, so "gc:" contributes only its switch text here.
            newListviewItemStruct.InputControlType = 2
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "FSMOType"
            ' FSMOType and FSMO_DN/RDN are the only pair in the target group whose ExclusiveLists
            ' omit each other. Each of the other three rows excludes all four of its siblings, so
            ' only these two can be chosen together, giving the FSMOType:FSMO_DN/RDN form.
            newListviewItemStruct.ExclusiveList = "-DCName-site:-gc:-"
            ' Dim one(5) sets an upper bound of 5, which gives six elements, which is why Count is
            ' 6; adding a choice means raising both numbers. Arrays are reference types, so after
            ' this array is assigned to ComboBoxItems.Item, the writes through
            ' ComboBoxItems.Item(n) below fill this same array.
            Dim one(5) As Form1.MyComboBoxItemStruct
            newListviewItemStruct.ComboBoxItems.Item = one
            newListviewItemStruct.ComboBoxItems.Count = 6
            newListviewItemStruct.ComboBoxItems.Item(0).NameText = "Domain Naming Master"
            newListviewItemStruct.ComboBoxItems.Item(0).Switch = "fsmo_dnm:"
            newListviewItemStruct.ComboBoxItems.Item(1).NameText = "Infrastructure Master"
            newListviewItemStruct.ComboBoxItems.Item(1).Switch = "fsmo_im:"
            newListviewItemStruct.ComboBoxItems.Item(2).NameText = "ISTG"
            newListviewItemStruct.ComboBoxItems.Item(2).Switch = "fsmo_istg:"
            newListviewItemStruct.ComboBoxItems.Item(3).NameText = "RID Master"
            newListviewItemStruct.ComboBoxItems.Item(3).Switch = "fsmo_rid:" 'No need quotation marks with no spaces
            newListviewItemStruct.ComboBoxItems.Item(4).NameText = "PDC Emulator"
            newListviewItemStruct.ComboBoxItems.Item(4).Switch = "fsmo_pdc:"
            newListviewItemStruct.ComboBoxItems.Item(5).NameText = "Schema Master"
            newListviewItemStruct.ComboBoxItems.Item(5).Switch = "fsmo_schema:"
            ' FSMOType has no Switch of its own. This flag is set on it and on Scope, the two
            ' combo rows whose choices hold the whole switch text, such as "fsmo_rid:" or
            ' "/onelevel". NCName carries its own "ncobj:" Switch and leaves the flag unset.
            newListviewItemStruct.ForceTextValueAsSwitch = True
            newListviewItemStruct.IsRequired = True
            newListviewItemStruct.InputControlType = 5
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "FSMO_DN/RDN"
            newListviewItemStruct.ExclusiveList = "-DCName-site:-gc:-"
            newListviewItemStruct.IsRequired = True
            ' There is no Switch here, yet the concatenation flag is set. Every FSMOType choice
            ' switch ends in a colon, so a typed DN or RDN lines up with the FSMOType:FSMO_DN/RDN
            ' form in the syntax note.
            newListviewItemStruct.ConcatenateTextValueToPrevText = True
            newListviewItemStruct.InputControlType = 1 'This is meaningless unless paired with FSMOType
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            'Group 4 switches, namingcontext
            'ncobj:<NC DN> | dsaobj:<DSA GUID> | [NC DN]:[DSA GUID]
            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            ' Opens the naming-context group, which takes the group 4 colour for this row and the
            ' next three rows. NCName and UseDNOfConnectedDSA cite each other's Switch in their
            ' ExclusiveLists, so ncobj: and dsaobj: exclude each other.
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "NCName"
            newListviewItemStruct.Switch = "ncobj:"
            newListviewItemStruct.ExclusiveList = "dsaobj:-"
            ' three(2) has an upper bound of 2 and holds three choices, hence Count 3. NCName is
            ' the only row in this file with both a Switch of its own and ComboBoxItems, and each
            ' choice adds its own colon-ending switch text.
            Dim three(2) As Form1.MyComboBoxItemStruct
            newListviewItemStruct.ComboBoxItems.Item = three
            newListviewItemStruct.ComboBoxItems.Count = 3
            newListviewItemStruct.ComboBoxItems.Item(0).NameText = "Domain"
            newListviewItemStruct.ComboBoxItems.Item(0).Switch = "domain:"
            newListviewItemStruct.ComboBoxItems.Item(1).NameText = "Config"
            newListviewItemStruct.ComboBoxItems.Item(1).Switch = "config:"
            newListviewItemStruct.ComboBoxItems.Item(2).NameText = "Schema"
            newListviewItemStruct.ComboBoxItems.Item(2).Switch = "schema:"
            newListviewItemStruct.IsRequired = True
            newListviewItemStruct.ConcatenateTextValueToPrevText = True
            newListviewItemStruct.InputControlType = 5
            newListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            'Group 4 switches, DSAGUID
            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "UseDNOfConnectedDSA"
            newListviewItemStruct.Switch = "dsaobj:"
            newListviewItemStruct.ExclusiveList = "ncobj:-"
            newListviewItemStruct.IsRequired = True
            newListviewItemStruct.InputControlType = 2
            newListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            'Group 4 switches, scope of the search
            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            ' Scope and LDAPFilter are the optional members of group 4, while NCName and
            ' UseDNOfConnectedDSA both set IsRequired.
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "Scope"
            ' two(1) holds two elements, matching Count 2. Both choices are complete slash
            ' switches, which is why ForceTextValueAsSwitch is set below, as it is on FSMOType.
            Dim two(1) As Form1.MyComboBoxItemStruct
            newListviewItemStruct.ComboBoxItems.Item = two
            newListviewItemStruct.ComboBoxItems.Count = 2
            newListviewItemStruct.ComboBoxItems.Item(0).NameText = "OneLevel"
            newListviewItemStruct.ComboBoxItems.Item(0).Switch = "/onelevel"
            newListviewItemStruct.ComboBoxItems.Item(1).NameText = "Subtree"
            newListviewItemStruct.ComboBoxItems.Item(1).Switch = "/subtree"
            newListviewItemStruct.ForceTextValueAsSwitch = True
            newListviewItemStruct.InputControlType = 5
            newListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            'Group 4 switches, LDAP filter
            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "LDAPFilter"
            ' The filter text follows "/filter:" with the concatenation flag, in the same way
            ' SiteName follows "site:".
            newListviewItemStruct.Switch = "/filter:"
            newListviewItemStruct.ConcatenateTextValueToPrevText = True
            newListviewItemStruct.InputControlType = 1
            newListviewItemStruct.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            '++++Searching for the attributes
            'A single <Attribute> specifier that designates the name of the attribute to display. By default, RepAdmin displays all attribute values.
            '/allvalues
            'Specifies to shows a all values of each attribute. By default, RepAdmin displays only the first 200 attribute values.
            '/long
            'Specifies to display attribute values without the Globally Unique Identifier (GUID) of the linked object. By default, RepAdmin displays all attribute values, including the GUID of the linked object.

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            ' The group 2 colour marks the attribute-output rows. The four rows from here to
            ' DumpAllBlob take slots 14 to 17 and SyntaxIDs 12 to 15.
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "Attribute(s)"
            ' Several attribute names are typed into this one text row after "/atts:". The list
            ' format (An1,An2,An3 in the syntax note) is left to the user, and this row does no
            ' splitting or checking of its own.
            newListviewItemStruct.Switch = "/atts:"
            newListviewItemStruct.ConcatenateTextValueToPrevText = True
            newListviewItemStruct.InputControlType = 1
            newListviewItemStruct.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "AllValues"
            ' AllValues, Long and DumpAllBlob are value-less switches (type 2) with no
            ' ExclusiveList, so any combination of them can be offered together.
            newListviewItemStruct.Switch = "/allvalues"
            newListviewItemStruct.InputControlType = 2
            newListviewItemStruct.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "Long"
            newListviewItemStruct.Switch = "/long"
            newListviewItemStruct.InputControlType = 2
            newListviewItemStruct.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "DumpAllBlob"
            newListviewItemStruct.Switch = "/dumpallblob"
            newListviewItemStruct.InputControlType = 2
            newListviewItemStruct.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct


            ' Trims the 21-slot array to the rows actually stored. The cursor ends at 17, so ReDim
            ' Preserve keeps slots 0 to 17 (18 entries) with their contents, and slots 18 to 20,
            ' which were never filled, are dropped.
            ReDim Preserve .Item(CurrentlySelectedItem)
            ' Count is the cursor plus one (18 here), so it always equals the trimmed array's
            ' length.
            .Count = CurrentlySelectedItem + 1
        End With
        Return RepAdmin_Show_AttributesInstance
    End Function
End Module


Module RepAdmin_Show_Certificates

    ''' <summary>
    ''' Builds the /showcert list with the same steps as the /showattr builder, but with only the
    ''' five target rows after the shared switches. That gives 10 entries (indices 0 to 9), with
    ''' SyntaxIDs 3 to 7 on the own rows.
    ''' </summary>
    Public Function InitializeRepAdminShowCertificatesData() As Form1.MyListviewItemsStruct
        Dim RepAdmin_Show_CertificatesInstance As New Form1.MyListviewItemsStruct
        With RepAdmin_Show_CertificatesInstance
            .Item = New Form1.MyListviewItemStruct(20) {} '20 is upper bound here
            .ExtractDataOfSelectedItemOnly = False
            .CurrentlySelectedItem = -1
            .IsEndOfBranch = True
            Dim CurrentlySelectedItem As Integer = -1
            Dim newListviewItemStruct As New Form1.MyListviewItemStruct
            Dim HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct As Integer = 2
            'Add xtra items
            CurrentlySelectedItem += 1
            ' As in the other builders, the five shared entries fill slots 0 to 4, so DCName lands
            ' at slot 5.
            .Item(CurrentlySelectedItem) = _RepAdmin_User_Shared_Switch.InitializeRepAdminUserSharedSwitchData
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_Password_Shared_Switch.InitializeRepAdminPasswordSharedSwitchData
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_RPC_Shared_Switch.InitializeRepAdminRPCSharedSwitchData
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_LDAP_Shared_Switch.InitializeRepAdminLDAPSharedSwitchData
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_CSV_Shared_Switch.InitializeRepAdminCSVSharedSwitchData

            'General Syntax of repadmin: repadmin /ShowCert DCName/Site:SiteName/gc: GUID_DN/FSMOType:FSMO_DN/RDN [batch_file]
            'The optional parameter 'batch_file' to this command allows all the switches above to be placed inside a file seperated by blank lines and each switch must bein this format
            'Site:SiteName
            'DCName
            'GUID_DN/FSMOType:FSMO_DN/RDN 
            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "DCName"
            ' These ExclusiveList strings are the same text as the /showattr ones. Renaming a
            ' target row's NameText or Switch needs the change made in both modules to keep them
            ' in step.
            newListviewItemStruct.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
            ' Unlike /showattr, no target row in this builder sets IsRequired, so by these flags
            ' the whole exclusive group is optional.
            newListviewItemStruct.InputControlType = 1
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "SiteName"
            newListviewItemStruct.Switch = "site:"
            newListviewItemStruct.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-" 'Site:siteName, the entire thing builds the switch and must be included
            newListviewItemStruct.ConcatenateTextValueToPrevText = True
            newListviewItemStruct.InputControlType = 1
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "AllGCsInEnterprise"
            newListviewItemStruct.Switch = "gc:" 'dcname, gc, and FSMOTYPE are all mutex
            newListviewItemStruct.ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
            newListviewItemStruct.InputControlType = 2
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "FSMOType"
            newListviewItemStruct.ExclusiveList = "-DCName-site:-gc:-"
            ' Six choices again (upper bound 5, Count 6), with the same names and switch text as
            ' the /showattr FSMOType row. A new choice must be added to both copies.
            Dim one(5) As Form1.MyComboBoxItemStruct
            newListviewItemStruct.ComboBoxItems.Item = one
            newListviewItemStruct.ComboBoxItems.Count = 6
            newListviewItemStruct.ComboBoxItems.Item(0).NameText = "Domain Naming Master"
            newListviewItemStruct.ComboBoxItems.Item(0).Switch = "fsmo_dnm:"
            newListviewItemStruct.ComboBoxItems.Item(1).NameText = "Infrastructure Master"
            newListviewItemStruct.ComboBoxItems.Item(1).Switch = "fsmo_im:"
            newListviewItemStruct.ComboBoxItems.Item(2).NameText = "ISTG"
            newListviewItemStruct.ComboBoxItems.Item(2).Switch = "fsmo_istg:"
            newListviewItemStruct.ComboBoxItems.Item(3).NameText = "RID Master"
            newListviewItemStruct.ComboBoxItems.Item(3).Switch = "fsmo_rid:" 'No need quotation marks with no spaces
            newListviewItemStruct.ComboBoxItems.Item(4).NameText = "PDC Emulator"
            newListviewItemStruct.ComboBoxItems.Item(4).Switch = "fsmo_pdc:"
            newListviewItemStruct.ComboBoxItems.Item(5).NameText = "Schema Master"
            newListviewItemStruct.ComboBoxItems.Item(5).Switch = "fsmo_schema:"
            newListviewItemStruct.ForceTextValueAsSwitch = True
            newListviewItemStruct.InputControlType = 5 'not  required, but if supplied, site and dcname must also be supplied
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            ' This row ends the own rows. It has no group 2 or group 4 rows after it, so every own
            ' row in this builder takes the group 1 colour.
            newListviewItemStruct.NameText = "FSMO_DN/RDN"
            newListviewItemStruct.ExclusiveList = "-DCName-site:-gc:-"
            newListviewItemStruct.ConcatenateTextValueToPrevText = True
            newListviewItemStruct.InputControlType = 1 'This is meaningless unless paired with FSMOType
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            ' The cursor ends at 9, so the array is trimmed to slots 0 to 9 and Count becomes 10.
            ReDim Preserve .Item(CurrentlySelectedItem)
            .Count = CurrentlySelectedItem + 1
        End With
        Return RepAdmin_Show_CertificatesInstance
    End Function
End Module

Module RepAdmin_Show_Changes_DirectoryPartition

    ''' <summary>
    ''' Builds the /showchanges list: the shared entries in slots 0 to 4, then SourceDC,
    ''' NamingContext, Cookie, Attributes, Long and OutputToFile in slots 5 to 10, for 11 entries in
    ''' all.
    ''' </summary>
    Public Function InitializeRepAdminShowChangesDirectoryPartData() As Form1.MyListviewItemsStruct
        Dim RepAdmin_Show_CertificatesInstance As New Form1.MyListviewItemsStruct
        With RepAdmin_Show_CertificatesInstance
            .Item = New Form1.MyListviewItemStruct(20) {} '20 is upper bound here
            .ExtractDataOfSelectedItemOnly = False
            .CurrentlySelectedItem = -1
            .IsEndOfBranch = True
            Dim CurrentlySelectedItem As Integer = -1
            Dim newListviewItemStruct As New Form1.MyListviewItemStruct
            ' Starts at 3, one higher than the other two builders, so the own rows here get
            ' SyntaxIDs 4 (SourceDC) to 9 (OutputToFile).
            Dim HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct As Integer = 3
            'Add xtra items
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_User_Shared_Switch.InitializeRepAdminUserSharedSwitchData
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_Password_Shared_Switch.InitializeRepAdminPasswordSharedSwitchData
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_RPC_Shared_Switch.InitializeRepAdminRPCSharedSwitchData
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_LDAP_Shared_Switch.InitializeRepAdminLDAPSharedSwitchData
            CurrentlySelectedItem += 1
            .Item(CurrentlySelectedItem) = _RepAdmin_CSV_Shared_Switch.InitializeRepAdminCSVSharedSwitchData

            'General Syntax of repadmin: repadmin /ShowChanges <Source DSA in form DSAGUID or DSADN> | * <Naming Context DN>
            'GUID_DN/FSMOType:FSMO_DN/RDN [batch_file]

            'Parameters SourceDC and NamingContext are both required
            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            ' SourceDC and NamingContext have no Switch and no ExclusiveList, so only their typed
            ' text is stored for them, and neither excludes or is excluded by any other row.
            newListviewItemStruct.NameText = "SourceDC"
            newListviewItemStruct.IsRequired = True
            newListviewItemStruct.InputControlType = 1
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "NamingContext"
            newListviewItemStruct.IsRequired = True
            newListviewItemStruct.InputControlType = 1
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "Cookie"
            newListviewItemStruct.Switch = "/cookie:"
            ' QuoteIfSpace is set only on Cookie and OutputToFile in this file, the two rows that
            ' are also given a BrowseDialogTypeEnum value (SaveFileDialog).
            newListviewItemStruct.QuoteIfSpace = True
            ' The cookie value follows "/cookie:" under the concatenation flag, like the other
            ' colon-ending switches in this file.
            newListviewItemStruct.ConcatenateTextValueToPrevText = True
            newListviewItemStruct.InputControlType = 1
            newListviewItemStruct.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "Attributes"
            ' Same "/atts:" switch and concatenation flag as the /showattr Attribute(s) row, but
            ' in group 1 colour with the rest of this builder's options.
            newListviewItemStruct.Switch = "/atts:"
            newListviewItemStruct.ConcatenateTextValueToPrevText = True
            newListviewItemStruct.InputControlType = 1
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "Long"
            newListviewItemStruct.Switch = "/long"
            newListviewItemStruct.InputControlType = 2
            newListviewItemStruct.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            newListviewItemStruct = Form1.InitializeMylisviewItemStruct
            CurrentlySelectedItem += 1
            HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct += 1
            newListviewItemStruct.Index = CurrentlySelectedItem
            newListviewItemStruct.NameText = "OutputToFile"
            ' The Switch is the command-shell redirection ">" rather than a repadmin switch, and,
            ' unlike Cookie, the concatenation flag is left unset. It is also the only row in this
            ' builder with the group 2 colour.
            newListviewItemStruct.Switch = ">"
            newListviewItemStruct.QuoteIfSpace = True
            newListviewItemStruct.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            newListviewItemStruct.InputControlType = 1
            newListviewItemStruct.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            newListviewItemStruct.SyntaxID = HighestCurrentSyntaxIDUsedIn_MyListviewItemsStruct
            .Item(CurrentlySelectedItem) = newListviewItemStruct

            ' The cursor ends at 10, so ReDim Preserve keeps slots 0 to 10 and Count becomes 11.
            ReDim Preserve .Item(CurrentlySelectedItem)
            .Count = CurrentlySelectedItem + 1
        End With
        Return RepAdmin_Show_CertificatesInstance
    End Function
End Module
