' Fills the "DSQUERY *" node of the shared ADCommandsVirtualListviewTree_, at path 1/4/9, with
' sixteen option entries. This node is a sibling of the "DSQUERY User" node at 1/4/6.
' InitializeDSQUERYstar sets the node's count, flags and parent name and allocates a fresh array.
' It then builds each entry in a local and stores it into the matching slot. The entries mirror
' the user node's layout but replace its name, description and account filters with LDAP filter
' and attribute options.
Option Compare Text

Module DSQUERY_star_Declarations
    ''' <summary>
    ''' Works by writing into the shared tree; the levels down to path 1/4/9 must already be
    ''' allocated, because only the final entry array is created here.
    ''' </summary>
    Function InitializeDSQUERYstar() As Form1.MyListviewItemsStruct
        ' Count 16 matches New(15) below, which gives slots 0 through 15; each entry's Index
        ' repeats its slot.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Count = 16
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside slots 0..15, so nothing starts selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.ParentName = "DSQUERY *"
        ' Reallocating replaces any earlier array, so a second call rebuilds every entry rather
        ' than keeping old ones.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item = New Form1.MyListviewItemStruct(15) {}

        ' SyntaxID follows slot plus 3 here too, so slot 0 gets 3 and slot 15 gets 18. Inserting
        ' an entry means shifting the slot, Index and SyntaxID of all later entries and raising
        ' Count and the array bound together.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems
            Dim TempDSQUERYstar As Form1.MyListviewItemStruct

            ' The only type 5 entry, and it sets no Switch. Its switch texts come solely from the
            ' two combo items, "domainroot" and "forestroot".
            TempDSQUERYstar.NameText = "StartNode"
            TempDSQUERYstar.Index = 0
            '                               combo box with 0: Domain Root and 1: Forest 
            TempDSQUERYstar.InputControlType = 5
            ' New(1) {} gives two items, matching Count = 2.
            TempDSQUERYstar.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            TempDSQUERYstar.ComboBoxItems.Count = 2
            TempDSQUERYstar.ComboBoxItems.Item(0).NameText = "Domain root"
            TempDSQUERYstar.ComboBoxItems.Item(0).Switch = "domainroot"
            TempDSQUERYstar.ComboBoxItems.Item(1).NameText = "Forest root"
            TempDSQUERYstar.ComboBoxItems.Item(1).Switch = "forestroot"
            TempDSQUERYstar.QuoteIfSpace = True
            TempDSQUERYstar.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempDSQUERYstar.SyntaxID = 3
            .Item(0) = TempDSQUERYstar

            Dim TempSearchScope As Form1.MyListviewItemStruct
            TempSearchScope.NameText = "SearchScope"
            ' The three combo items supply "subtree", "onelevel" or "base" alongside "-scope",
            ' with no leading dash of their own.
            TempSearchScope.Switch = "-scope"
            TempSearchScope.Index = 1
            '   must be a combo box with a choice between -scope subtree, -scope onelevel,-scope base
            TempSearchScope.InputControlType = 4
            TempSearchScope.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempSearchScope.QuoteIfSpace = True
            TempSearchScope.SyntaxID = 4
            ' Upper bound 2 gives three items, so Count is 3.
            TempSearchScope.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            TempSearchScope.ComboBoxItems.Count = 3
            TempSearchScope.ComboBoxItems.Item(0).NameText = "Subtree"
            TempSearchScope.ComboBoxItems.Item(0).Switch = "subtree"
            TempSearchScope.ComboBoxItems.Item(1).NameText = "One Level"
            TempSearchScope.ComboBoxItems.Item(1).Switch = "onelevel"
            TempSearchScope.ComboBoxItems.Item(2).NameText = "Base"
            TempSearchScope.ComboBoxItems.Item(2).Switch = "base"
            .Item(1) = TempSearchScope

            Dim TempLDAPFilter As Form1.MyListviewItemStruct
            TempLDAPFilter.NameText = "LDAPFilter"
            ' The filter is typed as text (type 1) and quoted when it contains a space, like every
            ' type 1 entry in this node.
            TempLDAPFilter.Switch = "-filter"
            TempLDAPFilter.Index = 2
            TempLDAPFilter.InputControlType = 1
            TempLDAPFilter.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempLDAPFilter.QuoteIfSpace = True
            TempLDAPFilter.SyntaxID = 5
            .Item(2) = TempLDAPFilter

            Dim TempLDAPAttributeList As Form1.MyListviewItemStruct
            TempLDAPAttributeList.NameText = "LDAPAttributeList"
            ' Also type 1 with QuoteIfSpace set, so an attribute list containing spaces stays a
            ' single value.
            TempLDAPAttributeList.Switch = "-attr"
            TempLDAPAttributeList.Index = 3
            TempLDAPAttributeList.InputControlType = 1
            TempLDAPAttributeList.QuoteIfSpace = True
            TempLDAPAttributeList.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempLDAPAttributeList.SyntaxID = 6
            .Item(3) = TempLDAPAttributeList

            Dim TempDisplayAttribuesOnly As Form1.MyListviewItemStruct
            TempDisplayAttribuesOnly.NameText = "DisplayAttribuesOnly"
            TempDisplayAttribuesOnly.Switch = "-attrsonly"
            TempDisplayAttribuesOnly.Index = 4
            ' Type 2 and no QuoteIfSpace, like ListOutput and the three group 3 entries; these are
            ' the node's type 2 entries.
            TempDisplayAttribuesOnly.InputControlType = 2
            TempDisplayAttribuesOnly.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempDisplayAttribuesOnly.SyntaxID = 7
            .Item(4) = TempDisplayAttribuesOnly

            Dim TempListOutput As Form1.MyListviewItemStruct
            TempListOutput.NameText = "ListOutput"
            ' The last entry of background group 1, which covers slots 0 through 5.
            TempListOutput.Switch = "-l"
            TempListOutput.Index = 5
            TempListOutput.InputControlType = 2
            TempListOutput.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempListOutput.SyntaxID = 8
            .Item(5) = TempListOutput

            Dim TempServer As Form1.MyListviewItemStruct
            TempServer.NameText = "Server"
            TempServer.Switch = "-s"
            TempServer.Index = 6
            TempServer.InputControlType = 1
            ' Server and Domain list each other's switch wrapped in dashes ("-d-" here, "-s-" on
            ' Domain), so renaming either switch needs both entries updated.
            TempServer.ExclusiveList = "-d-"
            ' Group 2 covers slots 6 through 9: Server, Domain, RemoteUserName and RemotePassword.
            TempServer.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempServer.QuoteIfSpace = True
            TempServer.SyntaxID = 9
            .Item(6) = TempServer

            Dim TempDomain As Form1.MyListviewItemStruct
            TempDomain.NameText = "Domain"
            TempDomain.Switch = "-d"
            TempDomain.Index = 7
            TempDomain.InputControlType = 1
            TempDomain.ExclusiveList = "-s-"
            TempDomain.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempDomain.QuoteIfSpace = True
            TempDomain.SyntaxID = 10
            .Item(7) = TempDomain

            Dim TempRemoteUserName As Form1.MyListviewItemStruct
            TempRemoteUserName.NameText = "RemoteUserName"
            TempRemoteUserName.Switch = "-u"
            TempRemoteUserName.Index = 8
            TempRemoteUserName.InputControlType = 1
            TempRemoteUserName.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempRemoteUserName.QuoteIfSpace = True
            TempRemoteUserName.SyntaxID = 11
            .Item(8) = TempRemoteUserName

            Dim TempRemotePassword As Form1.MyListviewItemStruct
            TempRemotePassword.NameText = "RemotePassword"
            TempRemotePassword.Switch = "-p"
            TempRemotePassword.Index = 9
            TempRemotePassword.InputControlType = 1
            TempRemotePassword.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempRemotePassword.QuoteIfSpace = True
            TempRemotePassword.SyntaxID = 12
            .Item(9) = TempRemotePassword


            Dim TempQuietMode As Form1.MyListviewItemStruct
            TempQuietMode.NameText = "QuietMode"
            TempQuietMode.Switch = "-q"
            TempQuietMode.Index = 10
            TempQuietMode.InputControlType = 2
            ' Group 3 covers slots 10 through 12, all type 2 entries.
            TempQuietMode.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            TempQuietMode.SyntaxID = 13
            .Item(10) = TempQuietMode

            Dim TempUseRecursionReferral As Form1.MyListviewItemStruct
            TempUseRecursionReferral.NameText = "UseRecursion/Referrals"
            TempUseRecursionReferral.Switch = "-r"
            TempUseRecursionReferral.Index = 11
            TempUseRecursionReferral.InputControlType = 2
            TempUseRecursionReferral.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            TempUseRecursionReferral.SyntaxID = 14
            .Item(11) = TempUseRecursionReferral

            Dim TempUseGlobalCatalog As Form1.MyListviewItemStruct
            TempUseGlobalCatalog.NameText = "UseGlobalCatalog"
            TempUseGlobalCatalog.Switch = "-gc"
            TempUseGlobalCatalog.Index = 12
            TempUseGlobalCatalog.InputControlType = 2
            TempUseGlobalCatalog.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            TempUseGlobalCatalog.SyntaxID = 15
            .Item(12) = TempUseGlobalCatalog

            Dim TempResultsLimit As Form1.MyListviewItemStruct
            TempResultsLimit.NameText = "ResultLimit"
            TempResultsLimit.Switch = "-limit"
            TempResultsLimit.Index = 13
            TempResultsLimit.InputControlType = 1
            ' Group 4 holds only this entry at slot 13.
            TempResultsLimit.PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            TempResultsLimit.QuoteIfSpace = True
            TempResultsLimit.SyntaxID = 16
            .Item(13) = TempResultsLimit

            Dim TempInputOutputFormat As Form1.MyListviewItemStruct
            TempInputOutputFormat.NameText = "Input/OutputFormat"
            ' The switch is empty and ForceTextValueAsSwitch is set. Accordingly, each combo
            ' item's switch text carries its own leading dash ("-uc", "-uco", "-uci").
            TempInputOutputFormat.Switch = ""
            TempInputOutputFormat.Index = 14
            '                choose between uc,uco,uci
            TempInputOutputFormat.InputControlType = 4
            TempInputOutputFormat.ForceTextValueAsSwitch = True
            TempInputOutputFormat.PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
            TempInputOutputFormat.SyntaxID = 17
            ' Upper bound 2 gives three items, matching Count = 3.
            TempInputOutputFormat.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            TempInputOutputFormat.ComboBoxItems.Count = 3
            TempInputOutputFormat.ComboBoxItems.Item(0).NameText = "UC"
            TempInputOutputFormat.ComboBoxItems.Item(0).Switch = "-uc"
            TempInputOutputFormat.ComboBoxItems.Item(1).NameText = "UCO"
            TempInputOutputFormat.ComboBoxItems.Item(1).Switch = "-uco"
            TempInputOutputFormat.ComboBoxItems.Item(2).NameText = "UCI"
            TempInputOutputFormat.ComboBoxItems.Item(2).Switch = "-uci"
            .Item(14) = TempInputOutputFormat

            Dim TempDSQUERYstarHelp As Form1.MyListviewItemStruct
            TempDSQUERYstarHelp.NameText = "Help"
            ' The help entry is the only one here with ExecuteOnDBLClick and IsHelpItem set, and
            ' it has no InputControlType.
            TempDSQUERYstarHelp.Switch = "/?"
            TempDSQUERYstarHelp.Index = 15
            TempDSQUERYstarHelp.ExecuteOnDBLClick = True
            TempDSQUERYstarHelp.IsHelpItem = True
            TempDSQUERYstarHelp.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            TempDSQUERYstarHelp.SyntaxID = 18
            ' Slot 15 is the last index of the 16-element array allocated at the top.
            .Item(15) = TempDSQUERYstarHelp
        End With
    End Function
End Module
