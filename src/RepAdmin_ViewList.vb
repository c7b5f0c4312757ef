''' <summary>
''' Builds the attribute rows for the RepAdmin view-list command. InitializeRepAdminViewListData
''' fills slots 0–4 with whole rows returned by the shared user, password, RPC, LDAP and CSV switch
''' modules, then adds seven rows of its own: DCName, site, all-GCs and two FSMO rows whose lists
''' exclude one another, and an NCName / dsaobj pair. Each own row is built in a local from
''' Form1.InitializeMylisviewItemStruct, given Index N and the next SyntaxID, and copied into slot
''' N; the array is then trimmed to the filled length.
''' </summary>
Module RepAdmin_ViewList

#Region "ATTRIBUTES STRUCTURE"

    Public Function InitializeRepAdminViewListData() As Form1.MyListviewItemsStruct
        Dim Attributes As New Form1.MyListviewItemsStruct

        ' Twenty-one slots is a ceiling, not the final size: only slots 0–11 get filled and the
        ' ReDim Preserve near the end cuts the array to those twelve.
        ReDim Attributes.Item(20) 'To speed up the population

        Attributes.ExtractDataOfSelectedItemOnly = False
        Attributes.CurrentlySelectedItem = -1
        Attributes.IsEndOfBranch = True

        Dim Attribute As New Form1.MyListviewItemStruct

        Dim N As Int32
        N = -1

        ' With the increment ahead of each assignment, DCName gets 3 and the seventh own row,
        ' UseDNOfConnectedDSA, gets 9; the shared rows in slots 0–4 are not given a SyntaxID here.
        Dim SyntaxID As Int32 = 2 'This is incremented before each item is assigned.

        'ADD USER atrributes
        '-----------------------
        N = N + 1
        ' Slot 0 holds whatever structure the shared module returns; its Index and SyntaxID come
        ' from that module, not from N or SyntaxID here.
        Attributes.Item(N) = _RepAdmin_User_Shared_Switch.InitializeRepAdminUserSharedSwitchData()

        'ADD PASSWORD atrributes
        '----------------------------
        N = N + 1
        Attributes.Item(N) = _RepAdmin_Password_Shared_Switch.InitializeRepAdminPasswordSharedSwitchData()

        'ADD RPC atrributes
        '-----------------------
        N = N + 1
        Attributes.Item(N) = _RepAdmin_RPC_Shared_Switch.InitializeRepAdminRPCSharedSwitchData()

        'ADD LDAP atrributes
        '------------------------
        N = N + 1
        Attributes.Item(N) = _RepAdmin_LDAP_Shared_Switch.InitializeRepAdminLDAPSharedSwitchData()

        'ADD CSV atrributes
        '------------------------
        N = N + 1
        Attributes.Item(N) = _RepAdmin_CSV_Shared_Switch.InitializeRepAdminCSVSharedSwitchData()

        '----------------------------------------------------------------------------------------------------------------------
        Dim DCName As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        ' After the five shared rows N is 5, so DCName is slot 5 and Index 5.
        N = N + 1
        SyntaxID += 1
        With DCName

            .Index = N
            .NameText = "DCName"
            ' Each ExclusiveList names, separated by dashes, the NameText or Switch of the rows it
            ' excludes: DCName here lists the site:, gc:, FSMOType and FSMO_DN/RDN rows.
            .ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-" 'Mutually exclusive attributes that cannot follow each other.

            .InputControlType = 1

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
        End With

        Attributes.Item(N) = DCName

        '----------------------------------------------------------------------------------------------------------------------
        Dim SiteName As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        SyntaxID += 1
        With SiteName

            .Index = N
            .NameText = "SiteName"
            .Switch = "site:"
            .ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-" 'Mutually exclusive attributes that cannot follow each other.
            .ConcatenateTextValueToPrevText = True

            .InputControlType = 1

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
        End With

        Attributes.Item(N) = SiteName

        '----------------------------------------------------------------------------------------------------------------------
        Dim AllGCsInEnterprise As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        SyntaxID += 1
        With AllGCsInEnterprise

            .Index = N
            .NameText = "AllGCsInEnterprise"
            .Switch = "gc:"

            .ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-" 'Mutually exclusive attributes that cannot follow each other.

            .InputControlType = 2

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
        End With

        Attributes.Item(N) = AllGCsInEnterprise

        '----------------------------------------------------------------------------------------------------------------------
        Dim FSMOType As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        SyntaxID += 1
        With FSMOType

            .Index = N
            .NameText = "FSMOType"
            ' FSMOType and FSMO_DN/RDN do not list each other, while both list DCName, site: and
            ' gc:.
            .ExclusiveList = "-DCName-site:-gc:-"
            ReDim .ComboBoxItems.Item(5) 'To speed up the population
            ' ReDim(5) gives six combo entries, so Count is 6; entry k pairs a role label with its
            ' switch, e.g. entry 3 is RID Master with fsmo_rid:.
            .ComboBoxItems.Count = 6

            .ComboBoxItems.Item(0).NameText = "Domain Naming Master"
            .ComboBoxItems.Item(0).Switch = "fsmo_dnm:"

            .ComboBoxItems.Item(1).NameText = "Infrastructure Master"
            .ComboBoxItems.Item(1).Switch = "fsmo_im:"

            .ComboBoxItems.Item(2).NameText = "ISTG"
            .ComboBoxItems.Item(2).Switch = "fsmo_istg:"

            .ComboBoxItems.Item(3).NameText = "RID Master"
            .ComboBoxItems.Item(3).Switch = "fsmo_rid:"

            .ComboBoxItems.Item(4).NameText = "PDC Emulator"
            .ComboBoxItems.Item(4).Switch = "fsmo_pdc:"

            .ComboBoxItems.Item(5).NameText = "Schema Master"
            .ComboBoxItems.Item(5).Switch = "fsmo_schema:"

            ' ForceTextValueAsSwitch is set only on FSMOType; the row has no Switch of its own,
            ' and its combo entries each carry one.
            .ForceTextValueAsSwitch = True

            .InputControlType = 5

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
        End With

        Attributes.Item(N) = FSMOType

        '----------------------------------------------------------------------------------------------------------------------
        Dim FSMO_DN_RDN As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        SyntaxID += 1
        With FSMO_DN_RDN

            .Index = N
            .NameText = "FSMO_DN/RDN"

            .ExclusiveList = "-DCName-site:-gc:-" 'Mutually exclusive attributes that cannot follow each other.
            .ConcatenateTextValueToPrevText = True

            .InputControlType = 1

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
        End With

        Attributes.Item(N) = FSMO_DN_RDN

        '----------------------------------------------------------------------------------------------------------------------
        Dim NCName As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        SyntaxID += 1
        With NCName

            .Index = N
            .NameText = "NCName"
            .Switch = "ncobj:"
            ' NCName and UseDNOfConnectedDSA each list only the other's switch, so they form their
            ' own exclusive pair apart from the DCName group.
            .ExclusiveList = "dsaobj:-" 'Mutually exclusive attributes that cannot follow each other.

            ReDim .ComboBoxItems.Item(2) 'To speed up the population
            ' Three entries for ReDim(2): Domain, Config and Schema, each with its own colon-ended
            ' switch.
            .ComboBoxItems.Count = 3

            .ComboBoxItems.Item(0).NameText = "Domain"
            .ComboBoxItems.Item(0).Switch = "domain:"

            .ComboBoxItems.Item(1).NameText = "Config"
            .ComboBoxItems.Item(1).Switch = "config:"

            .ComboBoxItems.Item(2).NameText = "Schema"
            .ComboBoxItems.Item(2).Switch = "schema:"

            .ConcatenateTextValueToPrevText = True

            .InputControlType = 5

            .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_

            .SyntaxID = SyntaxID
        End With

        Attributes.Item(N) = NCName

        '----------------------------------------------------------------------------------------------------------------------
        Dim UseDNOfConnectedDSA As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        SyntaxID += 1
        With UseDNOfConnectedDSA

            .Index = N
            .NameText = "UseDNOfConnectedDSA"
            .Switch = "dsaobj:"
            .ExclusiveList = "ncobj:-" 'Mutually exclusive attributes that cannot follow each other.

            .InputControlType = 2

            .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_

            .SyntaxID = SyntaxID
        End With

        Attributes.Item(N) = UseDNOfConnectedDSA
        '---------------------------------
        '---------------------------------

        ReDim Preserve Attributes.Item(N)
        ' Count is N + 1 = 12: five shared rows plus seven built here.
        Attributes.Count = N + 1

        Return Attributes

    End Function

#End Region


End Module
