' Fills the "DSQUERY User" node of the shared ADCommandsVirtualListviewTree_, at path 1/4/6, with
' twenty option entries, one per array slot. Each entry carries a display name, a command-line
' switch, an input-control type, a background-color group and a SyntaxID. InitializeDSQUERYUser
' first sets the node's count, flags and parent name and allocates a fresh entry array. It then
' builds each entry in a local and stores it into its slot, so the array must exist before any
' slot is written. Only the last level is created here, so the levels above it must already be
' allocated. Combo-style entries also get their own ComboBoxItems array, sized to match their
' Count.
Option Compare Text

Module DSQUERY_User_Declarations
    ''' <summary>
    ''' Works by writing into ADCommandsVirtualListviewTree_ rather than through a local value.
    ''' Calling it again reallocates the node's array and rebuilds all twenty entries from scratch.
    ''' </summary>
    Function InitializeDSQUERYUser() As Form1.MyListviewItemsStruct
        ' Count must match the length of the array allocated below. New(19) gives slots 0 through
        ' 19, which is 20 entries, and each entry's Index field repeats its slot number.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.Count = 20
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' No entry filled in below sets SubListviewItems of its own, which is consistent with
        ' marking this node as the end of its branch.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside slots 0..19, so the node starts with no entry selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.ParentName = "DSQUERY User"
        ' This allocation replaces any array from an earlier call, which is why every slot is
        ' filled again below. It has to come before the With block, whose .Item(n) assignments
        ' write into this array.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.Item = New Form1.MyListviewItemStruct(19) {}



        ' Every entry follows one pattern: a local is filled, then stored with .Item(n) where n
        ' equals its Index. SyntaxID runs as slot plus 3, so slot 0 gets 3 and slot 19 gets 22.
        ' Keeping this pattern when inserting an entry means shifting the slot, Index and SyntaxID
        ' of every later entry and raising Count and the array bound together.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems
            Dim TempDSQUERYuser As Form1.MyListviewItemStruct
            ' StartNode is the only entry of type 5, and it sets no Switch of its own. The only
            ' switch texts it carries are those of its two combo items, "domainroot" and
            ' "forestroot".
            TempDSQUERYuser.NameText = "StartNode"
            TempDSQUERYuser.Index = 0
            '                    combo box with 0: Domain Root and 1: Forest 
            TempDSQUERYuser.InputControlType = 5
            ' New(1) {} gives two elements, indices 0 and 1, matching Count = 2 on the next line;
            ' the two must change together.
            TempDSQUERYuser.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            TempDSQUERYuser.ComboBoxItems.Count = 2
            TempDSQUERYuser.ComboBoxItems.Item(0).NameText = "Domain root"
            TempDSQUERYuser.ComboBoxItems.Item(0).Switch = "domainroot"
            TempDSQUERYuser.ComboBoxItems.Item(1).NameText = "Forest root"
            TempDSQUERYuser.ComboBoxItems.Item(1).Switch = "forestroot"
            TempDSQUERYuser.QuoteIfSpace = True
            TempDSQUERYuser.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempDSQUERYuser.SyntaxID = 3
            .Item(0) = TempDSQUERYuser

            Dim TempOutputFormat As Form1.MyListviewItemStruct
            'must be a combo box with a choice of DN, RDN, UPN or SAMID
            TempOutputFormat.NameText = "OutputFormat"
            ' The four combo items below use switch texts without a leading dash ("dn", "rdn",
            ' "upn", "samid"). They pair with this entry's own "-o", unlike the Input/OutputFormat
            ' entry, whose items carry the dash themselves.
            TempOutputFormat.Switch = "-o"
            TempOutputFormat.Index = 1
            TempOutputFormat.InputControlType = 4
            TempOutputFormat.QuoteIfSpace = True
            TempOutputFormat.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempOutputFormat.SyntaxID = 4
            ' Upper bound 3 gives four items, indices 0..3, which is why Count is set to 4.
            TempOutputFormat.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(3) {}
            TempOutputFormat.ComboBoxItems.Count = 4
            TempOutputFormat.ComboBoxItems.Item(0).NameText = "Distinguished Name"
            TempOutputFormat.ComboBoxItems.Item(0).Switch = "dn"
            TempOutputFormat.ComboBoxItems.Item(1).NameText = "Relative Distinguished Name"
            TempOutputFormat.ComboBoxItems.Item(1).Switch = "rdn"
            TempOutputFormat.ComboBoxItems.Item(2).NameText = "User Principal Name"
            TempOutputFormat.ComboBoxItems.Item(2).Switch = "upn"
            TempOutputFormat.ComboBoxItems.Item(3).NameText = "SAM Account Name"
            TempOutputFormat.ComboBoxItems.Item(3).Switch = "samid"
            .Item(1) = TempOutputFormat

            Dim TempSearchScope As Form1.MyListviewItemStruct
            TempSearchScope.NameText = "SearchScope"
            ' Its three combo items supply "subtree", "onelevel" or "base" to go with this
            ' "-scope" switch.
            TempSearchScope.Switch = "-scope"
            TempSearchScope.Index = 2
            '   must be a combo box with a choice between -scope subtree, -scope onelevel,-scope base
            TempSearchScope.InputControlType = 4
            TempSearchScope.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempSearchScope.QuoteIfSpace = True
            TempSearchScope.SyntaxID = 5
            ' Upper bound 2 gives three items, matching Count = 3.
            TempSearchScope.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            TempSearchScope.ComboBoxItems.Count = 3
            TempSearchScope.ComboBoxItems.Item(0).NameText = "Subtree"
            TempSearchScope.ComboBoxItems.Item(0).Switch = "subtree"
            TempSearchScope.ComboBoxItems.Item(1).NameText = "One Level"
            TempSearchScope.ComboBoxItems.Item(1).Switch = "onelevel"
            TempSearchScope.ComboBoxItems.Item(2).NameText = "Base"
            TempSearchScope.ComboBoxItems.Item(2).Switch = "base"
            .Item(2) = TempSearchScope

            Dim TempName As Form1.MyListviewItemStruct
            TempName.NameText = "Name"
            TempName.Switch = "-name"
            TempName.Index = 3
            ' Every type 1 entry in this node sets QuoteIfSpace to True. The type 2 entries
            ' (Disabled, QuietMode, UseRecursion/Referrals, UseGlobalCatalog) leave it unset.
            TempName.InputControlType = 1
            TempName.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempName.QuoteIfSpace = True
            TempName.SyntaxID = 6
            .Item(3) = TempName

            Dim TempDescription As Form1.MyListviewItemStruct
            TempDescription.NameText = "Description"
            TempDescription.Switch = "-desc"
            TempDescription.Index = 4
            TempDescription.InputControlType = 1
            TempDescription.QuoteIfSpace = True
            TempDescription.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempDescription.SyntaxID = 7
            .Item(4) = TempDescription

            Dim TempUserPrincipalName As Form1.MyListviewItemStruct
            TempUserPrincipalName.NameText = "UserPrincipalName"
            TempUserPrincipalName.Switch = "-upn"
            TempUserPrincipalName.Index = 5
            TempUserPrincipalName.InputControlType = 1
            TempUserPrincipalName.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempUserPrincipalName.QuoteIfSpace = True
            TempUserPrincipalName.SyntaxID = 8
            .Item(5) = TempUserPrincipalName

            Dim TempSamName As Form1.MyListviewItemStruct
            TempSamName.NameText = "SamName"
            TempSamName.Switch = "-samid"
            TempSamName.Index = 6
            TempSamName.InputControlType = 1
            TempSamName.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempSamName.QuoteIfSpace = True
            TempSamName.SyntaxID = 9
            .Item(6) = TempSamName

            Dim TempInactive As Form1.MyListviewItemStruct
            TempInactive.NameText = "Inactive"
            TempInactive.Switch = "-inactive"
            TempInactive.Index = 7
            TempInactive.InputControlType = 1
            TempInactive.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempInactive.QuoteIfSpace = True
            TempInactive.SyntaxID = 10
            .Item(7) = TempInactive

            Dim TempStalePassword As Form1.MyListviewItemStruct
            TempStalePassword.NameText = "StalePassword"
            TempStalePassword.Switch = "-stalepwd"
            TempStalePassword.Index = 8
            TempStalePassword.InputControlType = 1
            TempStalePassword.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempStalePassword.QuoteIfSpace = True
            TempStalePassword.SyntaxID = 11
            .Item(8) = TempStalePassword

            Dim TempDisabled As Form1.MyListviewItemStruct
            TempDisabled.NameText = "Disabled"
            TempDisabled.Switch = "-disabled"
            TempDisabled.Index = 9
            ' Type 2 with no QuoteIfSpace, the same shape as the three group 3 entries further
            ' down.
            TempDisabled.InputControlType = 2
            TempDisabled.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            TempDisabled.SyntaxID = 12
            .Item(9) = TempDisabled

            Dim TempServer As Form1.MyListviewItemStruct
            TempServer.NameText = "Server"
            TempServer.Switch = "-s"
            TempServer.Index = 10
            TempServer.InputControlType = 1
            ' Server and Domain name each other here. Server holds "-d-", built from Domain's
            ' switch "-d", and Domain holds "-s-", built from Server's "-s". Renaming either
            ' switch means updating the other entry's ExclusiveList.
            TempServer.ExclusiveList = "-d-"
            ' Background group 2 starts here and covers slots 10 through 13. Group 1 covered slots
            ' 0 through 9, group 3 covers 14 through 16, group 4 only slot 17, group 5 only slot
            ' 18, and the help entry uses its own color.
            TempServer.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempServer.QuoteIfSpace = True
            TempServer.SyntaxID = 13
            .Item(10) = TempServer

            Dim TempDomain As Form1.MyListviewItemStruct
            TempDomain.NameText = "Domain"
            TempDomain.Switch = "-d"
            TempDomain.Index = 11
            TempDomain.InputControlType = 1
            TempDomain.ExclusiveList = "-s-"
            TempDomain.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempDomain.QuoteIfSpace = True
            TempDomain.SyntaxID = 14
            .Item(11) = TempDomain

            Dim TempRemoteUserName As Form1.MyListviewItemStruct
            TempRemoteUserName.NameText = "RemoteUserName"
            TempRemoteUserName.Switch = "-u"
            TempRemoteUserName.Index = 12
            TempRemoteUserName.InputControlType = 1
            TempRemoteUserName.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempRemoteUserName.QuoteIfSpace = True
            TempRemoteUserName.SyntaxID = 15
            .Item(12) = TempRemoteUserName

            Dim TempRemotePassword As Form1.MyListviewItemStruct
            TempRemotePassword.NameText = "RemotePassword"
            TempRemotePassword.Switch = "-p"
            TempRemotePassword.Index = 13
            TempRemotePassword.InputControlType = 1
            TempRemotePassword.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            TempRemotePassword.QuoteIfSpace = True
            TempRemotePassword.SyntaxID = 16
            .Item(13) = TempRemotePassword

            Dim TempQuietMode As Form1.MyListviewItemStruct
            TempQuietMode.NameText = "QuietMode"
            TempQuietMode.Switch = "-q"
            TempQuietMode.Index = 14
            TempQuietMode.InputControlType = 2
            ' Group 3 holds only the three type 2 entries at slots 14, 15 and 16.
            TempQuietMode.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            TempQuietMode.SyntaxID = 17
            .Item(14) = TempQuietMode

            Dim TempUseRecursionReferral As Form1.MyListviewItemStruct
            TempUseRecursionReferral.NameText = "UseRecursion/Referrals"
            TempUseRecursionReferral.Switch = "-r"
            TempUseRecursionReferral.Index = 15
            TempUseRecursionReferral.InputControlType = 2
            TempUseRecursionReferral.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            TempUseRecursionReferral.SyntaxID = 18
            .Item(15) = TempUseRecursionReferral

            Dim TempUseGlobalCatalog As Form1.MyListviewItemStruct
            TempUseGlobalCatalog.NameText = "UseGlobalCatalog"
            TempUseGlobalCatalog.Switch = "-gc"
            TempUseGlobalCatalog.Index = 16
            TempUseGlobalCatalog.InputControlType = 2
            TempUseGlobalCatalog.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
            TempUseGlobalCatalog.SyntaxID = 19
            .Item(16) = TempUseGlobalCatalog

            Dim TempResultsLimit As Form1.MyListviewItemStruct
            TempResultsLimit.NameText = "ResultLimit"
            TempResultsLimit.Switch = "-limit"
            TempResultsLimit.Index = 17
            TempResultsLimit.InputControlType = 1
            ' Group 4 contains this single entry at slot 17.
            TempResultsLimit.PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            TempResultsLimit.QuoteIfSpace = True
            TempResultsLimit.SyntaxID = 20
            .Item(17) = TempResultsLimit

            Dim TempInputOutputFormat As Form1.MyListviewItemStruct
            TempInputOutputFormat.NameText = "Input/OutputFormat"
            ' The switch is left empty and ForceTextValueAsSwitch is set below. Accordingly, the
            ' combo items' switch texts include the leading dash ("-uc", "-uco", "-uci"), unlike
            ' the items of the other combo entries.
            TempInputOutputFormat.Switch = ""
            TempInputOutputFormat.Index = 18
            '                choose between uc,uco,uci
            TempInputOutputFormat.InputControlType = 4
            TempInputOutputFormat.ForceTextValueAsSwitch = True
            TempInputOutputFormat.PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
            TempInputOutputFormat.SyntaxID = 21
            ' Upper bound 2 gives three items, matching Count = 3.
            TempInputOutputFormat.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            TempInputOutputFormat.ComboBoxItems.Count = 3
            TempInputOutputFormat.ComboBoxItems.Item(0).NameText = "UC"
            TempInputOutputFormat.ComboBoxItems.Item(0).Switch = "-uc"
            TempInputOutputFormat.ComboBoxItems.Item(1).NameText = "UCO"
            TempInputOutputFormat.ComboBoxItems.Item(1).Switch = "-uco"
            TempInputOutputFormat.ComboBoxItems.Item(2).NameText = "UCI"
            TempInputOutputFormat.ComboBoxItems.Item(2).Switch = "-uci"
            .Item(18) = TempInputOutputFormat

            Dim TempDSQUERYuserHelp As Form1.MyListviewItemStruct
            'DSQUERY user
            TempDSQUERYuserHelp.NameText = "Help"
            ' The help entry sets no InputControlType. It is the only entry in this node with
            ' ExecuteOnDBLClick and IsHelpItem set.
            TempDSQUERYuserHelp.Switch = "/?"
            TempDSQUERYuserHelp.Index = 19
            TempDSQUERYuserHelp.ExecuteOnDBLClick = True
            TempDSQUERYuserHelp.IsHelpItem = True
            TempDSQUERYuserHelp.PermanentBgColor = structures.globalHelpItemBackgroundColor_
            TempDSQUERYuserHelp.SyntaxID = 22
            ' Slot 19 is the last valid index of the 20-element array, so adding another entry
            ' requires raising both Count and the bound in the allocation at the top.
            .Item(19) = TempDSQUERYuserHelp
        End With
    End Function
End Module
