''' <summary>
''' Builds the repadmin command list: twenty commands, each given its own Index from the running
''' counter N and stored at that slot in an oversized array. Each command starts from
''' Form1.InitializeMylisviewItemStruct and then gets its fields set. Most commands also call the
''' matching RepAdmin_ module's initializer on the spot to get their sub-list. Once the last command
''' is stored, the array is trimmed to N and Count is set, so the returned structure holds exactly
''' the commands written here, in the order they appear.
''' </summary>
Module RepAdmin

#Region "ATTRIBUTES STRUCTURE"

    ''' <summary>
    ''' Builds the top-level repadmin command list: twenty commands, each with its own switch, and
    ''' most with a sub-list built by that command's own module.
    ''' </summary>
    Public Function InitializeRepAdminData() As Form1.MyListviewItemsStruct
        ' Attributes is a new structure on each call, so every call rebuilds the whole command
        ' list, including every sub-list it calls for.
        Dim Attributes As New Form1.MyListviewItemsStruct

        ' Room for 26 entries. The array is trimmed to the twenty used before it is returned.
        ReDim Attributes.Item(25) 'To speed up the population

        ' True here, while every option list in these modules sets it False.
        Attributes.ExtractDataOfSelectedItemOnly = True
        ' -1 lies below the first slot, 0, so right after the build the selection points at no
        ' command.
        Attributes.CurrentlySelectedItem = -1

        Dim Attribute As New Form1.MyListviewItemStruct

        Dim N As Int32
        ' Starting at -1 means the increment before each command gives the first one, Bind, slot
        ' 0; after the twentieth, ViewList, N is 19.
        N = -1

        '----------------------------------------------------------------------------------------------------------------------

        '---------------------------
        'LEVEL 1 ITEMS FOLLOW.

        '------------------------

        Dim Bind As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        ' Every command is stored at its own Index. Slot and Index stay equal as long as N is
        ' incremented exactly once per command.
        N = N + 1
        With Bind

            ' Index must be set before the store below, because the store uses Bind.Index, not N,
            ' as the array slot.
            .Index = N
            .NameText = "Bind"
            .Switch = "/bind"
            ' ExecuteOnDBLClick is left unset on CheckProp, NotifyOpt, QuerySites, Replicate,
            ' ReplSingleObj, Show and Syncall.
            .ExecuteOnDBLClick = True

            ' The initializer runs right here, so every sub-list is built along with this
            ' top-level list, not when a command is chosen.
            .SubListviewItems = RepAdmin_Bind.InitializeRepAdminBindData()
            ' Every command here takes SyntaxID 2. The viewlist items that follow in its sub-list
            ' are numbered from 3.
            .SyntaxID = 2
        End With

        ' A command inserted between two others shifts the Index of every later command by one,
        ' because Index comes from the counter and not from a fixed number. With 25 as the highest
        ' slot, a 27th command would throw IndexOutOfRangeException at this kind of store, before
        ' the trim is reached.
        Attributes.Item(Bind.Index) = Bind
        '---------------------------------

        '---------------------------------

        Dim BridgeHeads As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        ' Same pattern as Bind: one increment, then Index and the store both use the new N.
        N = N + 1
        With BridgeHeads

            .Index = N
            .NameText = "BridgeHeads"
            .Switch = "/bridgeheads"
            .ExecuteOnDBLClick = True

            ' Nothing here catches exceptions, so an exception from any module initializer ends
            ' the whole function and no list is returned.
            .SubListviewItems = RepAdmin_BridgeHeads.InitializeRepAdminBridgeHeadsData()
            .SyntaxID = 2
        End With

        Attributes.Item(BridgeHeads.Index) = BridgeHeads
        '---------------------------------

        Dim CheckProp As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With CheckProp

            .Index = N
            .NameText = "CheckProp"
            .Switch = "/checkprop"

            .SubListviewItems = RepAdmin_CheckProp.InitializeRepAdminCheckPropData()
            .SyntaxID = 2
        End With

        Attributes.Item(CheckProp.Index) = CheckProp
        '---------------------------------

        Dim CSVHelp As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With CSVHelp

            .Index = N
            .NameText = "CSVHelp"
            .Switch = "/csvhelp"
            .ExecuteOnDBLClick = True

            ' CSVHelp has no sub-list and is marked IsLeaf instead. ListHelp and Help set neither.
            .IsLeaf = True
            ' CSVHelp takes SyntaxID 2 like every other command, so SyntaxID does not tell
            ' commands apart at this level.
            .SyntaxID = 2
        End With

        Attributes.Item(CSVHelp.Index) = CSVHelp
        '---------------------------------

        Dim DSAGUID As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With DSAGUID

            .Index = N
            .NameText = "DSAGUID"
            .Switch = "/dsaguid"
            .ExecuteOnDBLClick = True

            .SubListviewItems = RepAdmin_DSAGUID.InitializeRepAdminDSAGUIDData()
            .SyntaxID = 2
        End With

        Attributes.Item(DSAGUID.Index) = DSAGUID
        '---------------------------------

        Dim FailCache As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With FailCache

            .Index = N
            .NameText = "FailCache"
            .Switch = "/failcache"
            .ExecuteOnDBLClick = True

            .SubListviewItems = RepAdmin_FailCache.InitializeRepAdminFailCacheData()
            .SyntaxID = 2
        End With

        Attributes.Item(FailCache.Index) = FailCache
        '---------------------------------

        Dim Help As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With Help

            .Index = N
            .NameText = "Help"
            ' Help uses the same switch text, "/?", as the Search module's help item, but here it
            ' sets neither IsHelpItem nor a help background colour.
            .Switch = "/?"
            .ExecuteOnDBLClick = True

            ' Help and ListHelp end without a SubListviewItems line, so that field keeps whatever
            ' the struct initializer put there.
            .SyntaxID = 2
        End With

        Attributes.Item(Help.Index) = Help
        '---------------------------------

        Dim ISTG As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With ISTG

            .Index = N
            .NameText = "ISTG"
            .Switch = "/istg"
            .ExecuteOnDBLClick = True

            .SubListviewItems = RepAdmin_ISTG.InitializeRepAdminISTGData()
            .SyntaxID = 2
        End With

        Attributes.Item(ISTG.Index) = ISTG
        '---------------------------------

        Dim KCC As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With KCC

            .Index = N
            .NameText = "KCC"
            .Switch = "/kcc"
            .ExecuteOnDBLClick = True

            .SubListviewItems = RepAdmin_KCC.InitializeRepAdminKCCData()
            .SyntaxID = 2
        End With

        Attributes.Item(KCC.Index) = KCC
        '---------------------------------

        Dim Latency As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With Latency

            .Index = N
            .NameText = "Latency"
            .Switch = "/latency"
            .ExecuteOnDBLClick = True

            .SubListviewItems = RepAdmin_Latency.InitializeRepAdminLatencyData()
            .SyntaxID = 2
        End With

        Attributes.Item(Latency.Index) = Latency
        '---------------------------------

        Dim ListHelp As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With ListHelp

            .Index = N
            .NameText = "ListHelp"
            .Switch = "/listhelp"
            .ExecuteOnDBLClick = True

            .SyntaxID = 2
        End With

        Attributes.Item(ListHelp.Index) = ListHelp
        '---------------------------------

        Dim NotifyOpt As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With NotifyOpt

            .Index = N
            .NameText = "NotifyOpt"
            .Switch = "/notifyopt"

            .SubListviewItems = RepAdmin_NotifyOpt.InitializeRepAdminNotifyOptData()
            .SyntaxID = 2
        End With

        Attributes.Item(NotifyOpt.Index) = NotifyOpt
        '---------------------------------

        Dim Queue As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With Queue

            .Index = N
            .NameText = "Queue"
            .Switch = "/queue"
            .ExecuteOnDBLClick = True

            .SubListviewItems = RepAdmin_Queue.InitializeRepAdminQueueData()
            .SyntaxID = 2
        End With

        Attributes.Item(Queue.Index) = Queue
        '---------------------------------

        Dim QuerySites As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With QuerySites

            .Index = N
            .NameText = "QuerySites"
            .Switch = "/querysites"

            .SubListviewItems = RepAdmin_QuerySites.InitializeRepAdminQuerySitesData()
            .SyntaxID = 2
        End With

        Attributes.Item(QuerySites.Index) = QuerySites
        '---------------------------------

        Dim Replicate As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With Replicate

            .Index = N
            .NameText = "Replicate"
            .Switch = "/replicate"

            .SubListviewItems = RepAdmin_Replicate.InitializeRepAdminReplicateData()
            .SyntaxID = 2
        End With

        Attributes.Item(Replicate.Index) = Replicate
        '---------------------------------

        Dim ReplSingleObj As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With ReplSingleObj

            .Index = N
            .NameText = "ReplSingleObj"
            .Switch = "/replsingleobj"

            .SubListviewItems = RepAdmin_ReplSingleObj.InitializeRepAdminReplSingleObjData()
            .SyntaxID = 2
        End With

        Attributes.Item(ReplSingleObj.Index) = ReplSingleObj
        '---------------------------------

        Dim ReplSummary As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With ReplSummary

            .Index = N
            .NameText = "ReplSummary"
            .Switch = "/replsummary"
            .ExecuteOnDBLClick = True

            .SubListviewItems = RepAdmin_ReplSummary.InitializeRepAdminReplSummaryData()
            .SyntaxID = 2
        End With

        Attributes.Item(ReplSummary.Index) = ReplSummary
        '---------------------------------

        Dim Show As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With Show

            .Index = N
            ' Show is the only command here with no Switch line, so its Switch is whatever
            ' Form1.InitializeMylisviewItemStruct left in it.
            .NameText = "Show"

            .SubListviewItems = RepAdmin_Show.InitializeRepAdminShowData()
            .SyntaxID = 2
        End With

        Attributes.Item(Show.Index) = Show
        '---------------------------------

        Dim Syncall As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With Syncall

            .Index = N
            .NameText = "Syncall"
            ' The switch text is stored exactly as written, mixed case included; nothing in this
            ' function changes it.
            .Switch = "/syncAll"

            .SubListviewItems = RepAdmin_Syncall.InitializeRepAdminSyncallData()
            .SyntaxID = 2
        End With

        Attributes.Item(Syncall.Index) = Syncall
        '---------------------------------

        Dim ViewList As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        N = N + 1
        With ViewList

            .Index = N
            .NameText = "ViewList"
            .Switch = "/viewlist"
            .ExecuteOnDBLClick = True

            ' This sub-list starts with the five shared-switch items, then the viewlist-specific
            ' ones.
            .SubListviewItems = RepAdmin_ViewList.InitializeRepAdminViewListData()
            .SyntaxID = 2
        End With

        ' ViewList is the last command, so after this store N stays at 19, the bound that the trim
        ' below uses.
        Attributes.Item(ViewList.Index) = ViewList
        '---------------------------------
        ReDim Preserve Attributes.Item(N)
        ' A new command has to be added before the trim above. After trimming to N + 1 = 20 slots,
        ' Count matches the array length.
        Attributes.Count = N + 1

        ' The returned structure already holds every sub-list built above, so one call gives
        ' callers each command together with its options.
        Return Attributes

    End Function

#End Region

End Module
