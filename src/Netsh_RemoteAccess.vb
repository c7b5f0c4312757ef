' Builds the menu tree for netsh remoteaccess ip and ipx commands, plus some add subcommands, as
' nested MyListviewItemsStruct records, with one initializer function per menu level. A parent
' level calls its children's initializers and stores each result in an item's SubListviewItems, so
' calling a parent initializer builds the subtree beneath it in one pass, with no shared state
' between calls. Branch levels set ExtractDataOfSelectedItemOnly to True and hold keyword items.
' End levels set IsEndOfBranch, turn that flag off, and hold parameter items followed by a Help
' item. Every level starts with CurrentlySelectedItem at -1 and a Count one above the upper bound
' given to ReDim.
Option Compare Text
Option Explicit On 

Imports CommandXpress.Form1
Imports CommandXpress.Form1.MyListviewItemsStruct
Imports CommandXpress.Form1.MyListviewItemStruct

''' <summary>
''' Branch level for netsh remoteaccess ip set: five keyword items, each pointing to its own
''' parameter level.
''' </summary>
Module RemoteAccess_IP_Set

    ''' <summary>
    ''' Fills the function's implicit return variable through the With block and returns it when the
    ''' function ends.
    ''' </summary>
    Public Function InitializeNetshRemoteAccessIPSetData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessIPSetData
            ' ReDim with upper bound 4 gives slots 0 through 4, which is why Count is 5; the two
            ' must stay in step when items are added or removed.
            ReDim .Item(4)
            .Count = 5
            ' This flag is True at every branch level in this file and False at every end level;
            ' the keyword items here are alternatives for one position in the command.
            .ExtractDataOfSelectedItemOnly = True
            ' -1 marks that no item is selected yet, since 0 is a valid index.
            .CurrentlySelectedItem = -1
            ' ParentName repeats the command prefix that this level sits under.
            .ParentName = "Netsh RemoteAccess IP Set"

            .Item(0).NameText = "Access"
            .Item(0).Switch = "access"
            ' SyntaxID is 6 for every keyword at this level; IP-level keywords use 4, IPX set
            ' keywords use 5, and end-level items count up from 7.
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            ' The child initializer runs now, so building this level also builds the access
            ' parameter level beneath it.
            .Item(0).SubListviewItems = RemoteAccess_IP_Set_Access.InitializeNetshRemoteAccessIPSetAccessData

            .Item(1).NameText = "AddrAssign"
            .Item(1).Switch = "addrassign"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).SubListviewItems = RemoteAccess_IP_Set_AddrAssign.InitializeNetshRemoteAccessIPSetAddrAssignData

            .Item(2).NameText = "AddrRequest"
            .Item(2).Switch = "addrreq"
            .Item(2).SyntaxID = 6
            .Item(2).Index = 2
            .Item(2).SubListviewItems = RemoteAccess_IP_Set_AddrRequest.InitializeNetshRemoteAccessIPSetAddrRequestData

            ' The display name is shortened, while Switch keeps the full keyword
            ' broadcastnameresolution; the two fields are set independently.
            .Item(3).NameText = "BdcastNameReso"
            .Item(3).Switch = "broadcastnameresolution"
            .Item(3).SyntaxID = 6
            .Item(3).Index = 3
            .Item(3).SubListviewItems = RemoteAccess_IP_Set_BroadcastNameResolution.InitializeNetshRemoteAccessIPSetBroadcastNameResolutionData

            .Item(4).NameText = "Negotiation"
            .Item(4).Switch = "negotiation"
            .Item(4).SyntaxID = 6
            .Item(4).Index = 4
            .Item(4).SubListviewItems = RemoteAccess_IP_Set_Negotiation.InitializeNetshRemoteAccessIPSetNegotiationData

        End With 'InitializeNetshRemoteAccessIPSetData
    End Function 'InitializeNetshRemoteAccessIPSetData

End Module

''' <summary>
''' Branch level for netsh remoteaccess ip show; both of its items are final commands with no
''' parameter level below them.
''' </summary>
Module RemoteAccess_IP_Show

    Public Function InitializeNetshRemoteAccessIPShowData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessIPShowData
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess IP Show"

            .Item(0).NameText = "Config"
            .Item(0).Switch = "config"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            ' Config gets no SubListviewItems; ExecuteOnDBLClick and IsLeaf mark it as runnable
            ' directly from this list.
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).IsLeaf = True

            ' Same leaf setup as Config, using the same shortened display name as the set level.
            .Item(1).NameText = "BdcastNameReso"
            .Item(1).Switch = "broadcastnameresolution"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).ExecuteOnDBLClick = True
            .Item(1).IsLeaf = True

        End With 'InitializeNetshRemoteAccessIPShowData
    End Function 'InitializeNetshRemoteAccessIPShowData

End Module

''' <summary>
''' Top level for netsh remoteaccess ip, joining add, delete, dump, set and show into one list.
''' </summary>
Module RemoteAccess_IP

    Public Function InitializeNetshRemoteAccessIPData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessIPData
            ReDim .Item(4)
            .Count = 5
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess"

            .Item(0).NameText = "Add"
            .Item(0).Switch = "add"
            ' Keywords at this level use SyntaxID 4, two below the keywords of the set and show
            ' levels they lead to.
            .Item(0).SyntaxID = 4
            .Item(0).Index = 0
            .Item(0).SubListviewItems = RemoteAccess_IP_Add.InitializeNetshRemoteAccessIPAddData

            .Item(1).NameText = "Delete"
            .Item(1).Switch = "delete"
            .Item(1).SyntaxID = 4
            .Item(1).Index = 1
            .Item(1).SubListviewItems = RemoteAccess_IP_Delete.InitializeNetshRemoteAccessIPDeleteData

            .Item(2).NameText = "Dump"
            .Item(2).Switch = "dump"
            .Item(2).SyntaxID = 4
            .Item(2).Index = 2
            ' Dump is flagged as runnable on double click and as a leaf, yet it still receives a
            ' sublist from its own initializer.
            .Item(2).ExecuteOnDBLClick = True
            .Item(2).IsLeaf = True
            .Item(2).SubListviewItems = RemoteAccess_IP_Dump.InitializeNetshRemoteAccessIPDumpData

            .Item(3).NameText = "Set"
            .Item(3).Switch = "set"
            .Item(3).SyntaxID = 4
            .Item(3).Index = 3
            ' Calls RemoteAccess_IP_Set above, which in turn calls each ip set parameter
            ' initializer.
            .Item(3).SubListviewItems = RemoteAccess_IP_Set.InitializeNetshRemoteAccessIPSetData

            .Item(4).NameText = "Show"
            .Item(4).Switch = "show"
            .Item(4).SyntaxID = 4
            .Item(4).Index = 4
            .Item(4).SubListviewItems = RemoteAccess_IP_Show.InitializeNetshRemoteAccessIPShowData

        End With
    End Function

End Module

''' <summary>
''' End level for netsh remoteaccess ipx dump: an optional output file and a Help item.
''' </summary>
Module RemoteAccess_IPX_Dump

    Public Function InitializeNetshRemoteAccessIPXDumpData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessIPXDumpData
            ' Count 2 matches ReDim .Item(1), which gives slots 0 and 1.
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            ' IsEndOfBranch marks that no further level lies below these items.
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess ipx Dump"

            ' Unlike the ipx set mode items, this item is not marked IsRequired.
            With .Item(0)
                .Index = 0
                .NameText = "OutputToFile"
                ' Switch is the redirection operator plus a space; with a path of dump.txt, the
                ' item's text reads > dump.txt.
                .Switch = "> "
                ' Free-text items in this file use InputControlType 1, while list items use 4 and
                ' have ComboBoxItems filled in.
                .InputControlType = 1
                ' A save dialog is offered because the file is an output destination that may not
                ' exist yet.
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                ' QuoteIfSpace is set on every parameter item in this file, and it matters most
                ' here because file paths often contain spaces.
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                ' Parameter items share the group 1 background color and Help items use a separate
                ' one, both taken from the Form1 globals.
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            ' A Help item closes every end level: /? is the standard netsh help switch, it runs on
            ' double click, and it is coloured apart from the parameters.
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' Help takes the next SyntaxID after the last parameter, here 8.
                .SyntaxID = 8
            End With

        End With 'InitializeNetshRemoteAccessIPXDumpData
    End Function 'InitializeNetshRemoteAccessIPXDumpData

End Module

''' <summary>
''' End level for netsh remoteaccess ipx set access, with one required mode choice.
''' </summary>
Module RemoteAccess_IPX_Set_Access

    Public Function InitializeNetshRemoteAccessIPXSetAccessData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessIPXSetAccessData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess ipx Set access"

            With .Item(0)
                .Index = 0
                .NameText = "Mode"
                .Switch = "mode="
                ' InputControlType 4 pairs with the ComboBoxItems list filled in below.
                .InputControlType = 4
                .QuoteIfSpace = True
                ' Count 2 goes with ReDim upper bound 1. NameText is the label shown and Switch is
                ' the uppercase value, so choosing ServerOnly supplies SERVERONLY.
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "All"
                .ComboBoxItems.Item(0).Switch = "ALL"
                .ComboBoxItems.Item(1).NameText = "ServerOnly"
                .ComboBoxItems.Item(1).Switch = "SERVERONLY"
                ' IsRequired marks the mode as mandatory for this command.
                .IsRequired = True
                ' ConcatenateTextValueToPrevText is set on every parameter item in this file and
                ' on no Help item.
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With 'InitializeNetshRemoteAccessIPXSetAccessData
    End Function

End Module

''' <summary>
''' End level for ipx set negotiation; it has the same shape as access, with Allow and Deny as the
''' choices.
''' </summary>
Module RemoteAccess_IPX_Set_Negotiation

    Public Function InitializeNetshRemoteAccessIPXSetNegotiationData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessIPXSetNegotiationData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess ipx Set negotiation"

            With .Item(0)
                .Index = 0
                .NameText = "Mode"
                .Switch = "mode="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "Allow"
                .ComboBoxItems.Item(0).Switch = "ALLOW"
                .ComboBoxItems.Item(1).NameText = "Deny"
                .ComboBoxItems.Item(1).Switch = "DENY"
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With 'InitializeNetshRemoteAccessIPXSetNegotiationData
    End Function

End Module

''' <summary>
''' End level for ipx set netassign; its mode list has four entries instead of two.
''' </summary>
Module RemoteAccess_IPX_Set_NetAssign

    Public Function InitializeNetshRemoteAccessIPXSetNetAssignData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessIPXSetNetAssignData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess ipx Set netassign"

            With .Item(0)
                .Index = 0
                .NameText = "Mode"
                .Switch = "mode="
                .InputControlType = 4
                .QuoteIfSpace = True
                ' Count 4 matches ReDim upper bound 3, slots 0 through 3; adding a fifth mode
                ' means raising both.
                .ComboBoxItems.Count = 4
                ReDim .ComboBoxItems.Item(3)
                .ComboBoxItems.Item(0).NameText = "Auto"
                .ComboBoxItems.Item(0).Switch = "AUTO"
                .ComboBoxItems.Item(1).NameText = "Pool"
                .ComboBoxItems.Item(1).Switch = "POOL"
                .ComboBoxItems.Item(2).NameText = "AutoSame"
                .ComboBoxItems.Item(2).Switch = "AUTOSAME"
                .ComboBoxItems.Item(3).NameText = "PoolSame"
                .ComboBoxItems.Item(3).Switch = "POOLSAME"
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With 'InitializeNetshRemoteAccessIPXSetNetAssignData
    End Function

End Module

''' <summary>
''' End level for ipx set nodereq, built the same way as negotiation, with Allow and Deny.
''' </summary>
Module RemoteAccess_IPX_Set_NodeRequest

    Public Function InitializeNetshRemoteAccessIPXSetNodeRequestData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessIPXSetNodeRequestData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            ' ParentName uses the short keyword nodereq, matching the Switch used at the set
            ' level.
            .ParentName = "Netsh RemoteAccess ipx Set nodereq"

            With .Item(0)
                .Index = 0
                .NameText = "Mode"
                .Switch = "mode="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "Allow"
                .ComboBoxItems.Item(0).Switch = "ALLOW"
                .ComboBoxItems.Item(1).NameText = "Deny"
                .ComboBoxItems.Item(1).Switch = "DENY"
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With 'InitializeNetshRemoteAccessIPXSetNodeRequestData
    End Function

End Module

''' <summary>
''' End level for ipx set pool: two required free-text values, the first network number and the
''' size, then Help.
''' </summary>
Module RemoteAccess_IPX_Set_Pool

    Public Function InitializeNetshRemoteAccessIPXSetPoolData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessIPXSetPoolData
            ' There are three items here, so ReDim takes upper bound 2.
            .Count = 3
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess IPX SET POOL"

            With .Item(0)
                .Index = 0
                .NameText = "FirstNetworkNumber"
                .Switch = "firstnet="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID counts up per item at this level: 7 for firstnet, 8 for size and 9 for
                ' Help, whereas two-item levels stop at 8.
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Size"
                .Switch = "size="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            ' Help stays last, so its index and SyntaxID are one higher here than in the other end
            ' levels.
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With

        End With 'InitializeNetshRemoteAccessIPXSetPoolData

    End Function

End Module

''' <summary>
''' Branch level for netsh remoteaccess ipx set, pointing each of its five keywords at an end level
''' defined above.
''' </summary>
Module RemoteAccess_IPX_Set

    Public Function InitializeNetshRemoteAccessIPXSetData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessIPXSetData
            ReDim .Item(4)
            .Count = 5
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess ipx Set"

            .Item(0).NameText = "Access"
            .Item(0).Switch = "access"
            ' Keywords here use SyntaxID 5, between the IP-level 4 and the IP set level's 6.
            .Item(0).SyntaxID = 5
            .Item(0).Index = 0
            .Item(0).SubListviewItems = RemoteAccess_IPX_Set_Access.InitializeNetshRemoteAccessIPXSetAccessData

            .Item(1).NameText = "Negotiation"
            .Item(1).Switch = "negotiation"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1
            .Item(1).SubListviewItems = RemoteAccess_IPX_Set_Negotiation.InitializeNetshRemoteAccessIPXSetNegotiationData

            .Item(2).NameText = "NetAssign"
            .Item(2).Switch = "netassign"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            .Item(2).SubListviewItems = RemoteAccess_IPX_Set_NetAssign.InitializeNetshRemoteAccessIPXSetNetAssignData

            .Item(3).NameText = "NodeRequest"
            .Item(3).Switch = "nodereq"
            .Item(3).SyntaxID = 5
            .Item(3).Index = 3
            .Item(3).SubListviewItems = RemoteAccess_IPX_Set_NodeRequest.InitializeNetshRemoteAccessIPXSetNodeRequestData

            .Item(4).NameText = "Pool"
            .Item(4).Switch = "pool"
            .Item(4).SyntaxID = 5
            .Item(4).Index = 4
            .Item(4).SubListviewItems = RemoteAccess_IPX_Set_Pool.InitializeNetshRemoteAccessIPXSetPoolData

        End With 'InitializeNetshRemoteAccessIPXSetData
    End Function

End Module

''' <summary>
''' End level for ipx show config, shaped like the ipx dump level, with an output file and Help.
''' </summary>
Module RemoteAccess_IPX_Show_Config

    Public Function InitializeNetshRemoteAccessIPXShowConfigData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessIPXShowConfigData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess ipx show config"

            With .Item(0)
                .Index = 0
                .NameText = "OutputToFile"
                .Switch = "> "
                .InputControlType = 1
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With 'InitializeNetshRemoteAccessIPXShowConfigData
    End Function

End Module

''' <summary>
''' Branch level for ipx show, with a single keyword.
''' </summary>
Module RemoteAccess_IPX_Show

    Public Function InitializeNetshRemoteAccessIPXShowData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessIPXShowData
            ' ReDim .Item(0) leaves one slot, index 0, which matches Count 1.
            ReDim .Item(0)
            .Count = 1
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess ipx show"

            .Item(0).NameText = "Config"
            .Item(0).Switch = "config"
            .Item(0).SyntaxID = 5
            .Item(0).Index = 0
            ' Config is runnable on double click but, unlike the IP show Config item, it also
            ' carries a parameter sublist and no IsLeaf flag.
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).SubListviewItems = RemoteAccess_IPX_Show_Config.InitializeNetshRemoteAccessIPXShowConfigData

        End With 'InitializeNetshRemoteAccessIPXShowData
    End Function

End Module

''' <summary>
''' End level for netsh remoteaccess add authtype, with one required type chosen from six.
''' </summary>
Module RemoteAccess_RemoteAccess_Add_AuthType

    Public Function InitializeNetshRemoteAccessRemoteAccessAddAuthTypeData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessRemoteAccessAddAuthTypeData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Add AuthType"

            With .Item(0)
                .Index = 0
                .NameText = "Type"
                ' Switch is written Type= here and type= for MultiLink; the text is used exactly
                ' as given.
                .Switch = "Type="
                .InputControlType = 4
                .QuoteIfSpace = True
                ' Six entries, so Count is 6 with ReDim upper bound 5; the values here are
                ' lowercase, unlike the uppercase ipx modes.
                .ComboBoxItems.Count = 6
                ReDim .ComboBoxItems.Item(5)
                .ComboBoxItems.Item(0).NameText = "PAP"
                .ComboBoxItems.Item(0).Switch = "pap"
                .ComboBoxItems.Item(1).NameText = "SPAP"
                .ComboBoxItems.Item(1).Switch = "spap"
                .ComboBoxItems.Item(2).NameText = "MD5CHAP"
                .ComboBoxItems.Item(2).Switch = "md5chap"
                .ComboBoxItems.Item(3).NameText = "MSCHAP"
                .ComboBoxItems.Item(3).Switch = "mschap"
                .ComboBoxItems.Item(4).NameText = "MSCHAPv2"
                .ComboBoxItems.Item(4).Switch = "mschapv2"
                .ComboBoxItems.Item(5).NameText = "EAP"
                .ComboBoxItems.Item(5).Switch = "eap"
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With
    End Function

End Module

''' <summary>
''' End level for add link, with a required choice between software compression and link control.
''' </summary>
Module RemoteAccess_RemoteAccess_Add_Link

    Public Function InitializeNetshRemoteAccessRemoteAccessAddLinkData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessRemoteAccessAddLinkData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Add Link"

            With .Item(0)
                .Index = 0
                .NameText = "Type"
                .Switch = "Type="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)
                ' NameText carries a descriptive label while Switch holds the short code, so the
                ' list shows readable names and passes SWC or LCP.
                .ComboBoxItems.Item(0).NameText = "Software Compression (MPPC)"
                .ComboBoxItems.Item(0).Switch = "SWC"
                .ComboBoxItems.Item(1).NameText = "Link Control Protocol (PPP)"
                .ComboBoxItems.Item(1).Switch = "LCP"
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With
    End Function

End Module

''' <summary>
''' End level for add multilink, with the same layout as link and MULTI and BACP as the values.
''' </summary>
Module RemoteAccess_RemoteAccess_Add_MultiLink

    Public Function InitializeNetshRemoteAccessRemoteAccessAddMultiLinkData() As MyListviewItemsStruct

        With InitializeNetshRemoteAccessRemoteAccessAddMultiLinkData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Add MultiLink"

            With .Item(0)
                .Index = 0
                .NameText = "Type"
                .Switch = "type="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "Multilink PPP Sessions"
                .ComboBoxItems.Item(0).Switch = "MULTI"
                .ComboBoxItems.Item(1).NameText = "Bandwidth Allocation Control Protocol"
                .ComboBoxItems.Item(1).Switch = "BACP"
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            ' This Help item is identical to those of the other end levels, so a change to Help
            ' behaviour must be repeated in each module.
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With 'InitializeNetshRemoteAccessRemoteAccessAddMultiLinkData
    End Function

End Module
