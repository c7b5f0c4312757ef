Option Explicit On
Option Strict On


''' <summary>
''' Builds the top-level list of show subcommands as a Form1.MyListviewItemsStruct. Each entry has a
''' display name, a command-line switch, SyntaxID 2 and a nested list taken from a separate
''' per-switch module. A single counter C numbers the entries as they are written into an oversized
''' array, and the same counter later sizes the array and sets Count. Each entry is started from
''' Form1.InitializeMylisviewItemStruct, filled in a With block, then stored at its own Index.
''' </summary>
Module RepAdmin_Show
    ''' <summary>
    ''' Nothing is kept between calls: every call allocates a new array and calls all seventeen
    ''' sublist initializers again.
    ''' </summary>
    Function InitializeRepAdminShowData() As Form1.MyListviewItemsStruct

        ' One working entry is reused for all seventeen entries; it is reassigned from
        ' Form1.InitializeMylisviewItemStruct before each With block, so each entry starts from
        ' the initializer's return value rather than from the previous entry's fields.
        Dim A_ListViewItem As Form1.MyListviewItemStruct
        Dim Result As New Form1.MyListviewItemsStruct


        ' Room for 26 entries. 17 subcommands are used and the rest is trimmed at the end.
        Result.Item = New Form1.MyListviewItemStruct(25) {}


        ' Unlike the leaf lists, only the selected subcommand contributes its data.
        Result.ExtractDataOfSelectedItemOnly = True

        ' -1 lies outside the filled slots 0 to 16, so no entry starts out selected.
        Result.CurrentlySelectedItem = -1 'DONT Highlight Any

        'Level zero and one
        A_ListViewItem = New Form1.MyListviewItemStruct


        ' C starts one below the first slot and each block increments it first, so Attributes gets
        ' 0, Certificates 1 and Value 16.
        Dim C As Integer = -1



        ' Each entry pairs a show switch with its own sublist. The initializer is called here, so
        ' every sublist is built when this list is built.
        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "Attributes"
            .Switch = "/showattr"
            .SubListviewItems = RepAdmin_Show_Attributes.InitializeRepAdminShowAttributesData
            ' Every top-level show entry shares SyntaxID 2.
            .SyntaxID = 2

        End With
        ' Index equals C, so this fills the same slot as SetValue(..., C) would.
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)

        ' Entries follow the alphabetical order of NameText, and slot numbers come only from the
        ' order of the blocks, so inserting a block shifts the Index of every entry after it.
        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "Certificates"
            .Switch = "/showcert"
            ' Ten entries set ExecuteOnDBLClick to True; the seven that skip it, such as
            ' Attributes and Changes, keep whatever value the initializer gives.
            .ExecuteOnDBLClick = True
            .SubListviewItems = RepAdmin_Show_Certificates.InitializeRepAdminShowCertificatesData
            .SyntaxID = 2

        End With
        ' Each block must increment C before setting Index; a block that skipped the increment
        ' would overwrite the previous entry, and the list would end up one entry shorter.
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)

        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "Changes"
            .Switch = "/showchanges"
            .SubListviewItems = RepAdmin_Show_Changes.InitializeRepAdminShowChangesData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)

        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "Connection"
            .Switch = "/showconn"
            ' Connection is the only entry marked IsLeaf, yet it still carries a sublist.
            .IsLeaf = True
            .SyntaxID = 2
            .SubListviewItems = RepAdmin_Show_Connection.InitializeRepAdminShowConnectionData

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)


        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "Context"
            .Switch = "/showctx"
            .ExecuteOnDBLClick = True
            .SubListviewItems = RepAdmin_Show_Context.InitializeRepAdminShowContextData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)


        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "HighestUSN"
            ' NameText and Switch differ here, so keep the pair together when renaming or
            ' reordering.
            .Switch = "/showutdvec"
            .SubListviewItems = RepAdmin_Show_HighestUSN.InitializeRepAdminShowHighestUSNData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)


        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "ISM"
            .Switch = "/showism"
            .ExecuteOnDBLClick = True
            .SubListviewItems = RepAdmin_Show_ISM.InitializeRepAdminShowISMData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)

        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "Message"
            .Switch = "/showmsg"
            .SubListviewItems = RepAdmin_Show_Message.InitializeRepAdminShowMessageData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)


        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "NCSigList"
            .Switch = "/showncsig"
            .ExecuteOnDBLClick = True
            .SubListviewItems = RepAdmin_Show_NCSigList.InitializeRepAdminShowNCSigListData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)


        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "ObjectMetadata"
            .Switch = "/showobjmeta"
            .SubListviewItems = RepAdmin_Show_ObjectMetadata.InitializeRepAdminShowObjectMetadataData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)



        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "OutCalls"
            .Switch = "/showoutcalls"
            .ExecuteOnDBLClick = True
            .SubListviewItems = RepAdmin_Show_OutCalls.InitializeRepAdminShowOutCallsData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)

        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "Proxy"
            .Switch = "/showproxy"
            .ExecuteOnDBLClick = True
            .SubListviewItems = RepAdmin_Show_Proxy.InitializeRepAdminShowProxyData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)


        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "ReplPartners"
            .Switch = "/showrepl"
            .ExecuteOnDBLClick = True
            .SubListviewItems = RepAdmin_Show_ReplPartners.InitializeRepAdminShowReplPartnersData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)

        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "RetInvocIDs"
            ' NameText and Switch differ here, so keep the pair together when renaming or
            ' reordering.
            .Switch = "/showsig"
            .ExecuteOnDBLClick = True
            .SubListviewItems = RepAdmin_Show_RetInvocIDs.InitializeRepAdminShowRetInvocIDsData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)


        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "Time"
            .Switch = "/showtime"
            .ExecuteOnDBLClick = True
            .SubListviewItems = RepAdmin_Show_Time.InitializeRepAdminShowTimeData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)


        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "Trust"
            .Switch = "/showtrust"
            .ExecuteOnDBLClick = True
            .SubListviewItems = RepAdmin_Show_Trust.InitializeRepAdminShowTrustData
            .SyntaxID = 2

        End With
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)


        C += 1
        A_ListViewItem = Form1.InitializeMylisviewItemStruct
        With A_ListViewItem
            .Index = C
            .NameText = "Value"
            .Switch = "/showvalue"
            .SubListviewItems = RepAdmin_Show_Value.InitializeRepAdminShowValueData
            .SyntaxID = 2

        End With
        ' This is the seventeenth write, at slot 16; a write at slot 26 or beyond would make
        ' Array.SetValue throw, so the allocation of 26 must grow before more than nine further
        ' entries are added.
        Result.Item.SetValue(A_ListViewItem, A_ListViewItem.Index)


        ' Seventeen entries, so C is 16, the array is trimmed to 17 entries and Count is 17.
        ReDim Preserve Result.Item(C)

        ' Count is derived from C rather than counted, so it matches the trimmed length only while
        ' each block bumps C exactly once.
        Result.Count = C + 1


        ' The caller receives the trimmed array with no entry selected and with only the selected
        ' subcommand set to contribute its data.
        Return Result

    End Function
End Module
