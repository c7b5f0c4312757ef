''' <summary>
''' Builds thirteen attribute rows: two parallel groups of six connection fields and a help row at
''' the end. Slots 0–5 (Server, Domain, UserName, Password, ControlPath, Filter) use item group 1's
''' background colour and slots 6–11 repeat the set with group 2's colour, the second group's domain
''' row labelled Domain/Forest NetBIOSName. InitializeHelpData writes each row directly into slot N,
''' advancing N and SyntaxID together so slot k has Index k and SyntaxID k + 1.
''' </summary>
Module Help

    ''' <summary>
    ''' Labels shared by both groups, so GENERIC_SERVER, GENERIC_USERNAME, GENERIC_PASSWORD,
    ''' GENERIC_CONTROLPATH and GENERIC_FILTER each name two rows.
    ''' </summary>
    Private Const GENERIC_SERVER As String = "Server"
    Private Const GENERIC_DOMAIN As String = "Domain"
    Private Const GENERIC_USERNAME As String = "UserName"
    Private Const GENERIC_PASSWORD As String = "Password"
    Private Const GENERIC_CONTROLPATH As String = "ControlPath"
    Private Const GENERIC_FILTER As String = "Filter"
    Private Const GENERIC_DOMAINFOREST_NETBIOSNAME As String = "Domain/Forest NetBIOSName"
    Private Const GENERIC_HELP As String = "Help"

#Region "ATTRIBUTES STRUCTURE"

    Public Function InitializeHelpData() As Form1.MyListviewItemsStruct
        Dim Attributes As New Form1.MyListviewItemsStruct

        ' Upper bound 12 gives thirteen slots, one per block; a fourteenth block would throw
        ' IndexOutOfRangeException on Item(13).
        ReDim Attributes.Item(12) 'To speed up the population

        Attributes.ExtractDataOfSelectedItemOnly = False
        ' -1 is outside slots 0..12, so it points at no row.
        Attributes.CurrentlySelectedItem = -1

        Dim Attribute As New Form1.MyListviewItemStruct

        Dim N As Int32
        ' Each block increments N before using it, so the first row lands in slot 0 and the last
        ' in slot 12.
        N = -1

        Dim i As Int32 'For neater assignments
        Dim SyntaxID As Int32 = 1 'This is incremented sequentially.

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            .NameText = GENERIC_SERVER
            ' IsRequired is set on the server, domain, user name and password rows of both groups,
            ' but not on ControlPath, Filter or Help.
            .IsRequired = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            ' TextboxOnlySwitch holds two backslash characters; VB string literals do not treat
            ' backslash as an escape.
            .TextboxOnlySwitch = "\\"

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With


        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            .NameText = GENERIC_DOMAIN
            .IsRequired = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            .NameText = GENERIC_USERNAME
            .IsRequired = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With


        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            .NameText = GENERIC_PASSWORD
            .IsRequired = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            .NameText = GENERIC_CONTROLPATH
            ' QuoteIfSpace is set only on the ControlPath and Filter rows of each group.
            .QuoteIfSpace = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            .NameText = GENERIC_FILTER
            .QuoteIfSpace = True

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            ' Second group begins here: same label and prefix as slot 0, told apart only by Index
            ' 6, SyntaxID 7 and the group 2 colour.
            .NameText = GENERIC_SERVER
            .IsRequired = True

            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_

            .TextboxOnlySwitch = "\\"

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With


        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            ' Only row whose label differs from its counterpart in the first group (Domain in slot
            ' 1).
            .NameText = GENERIC_DOMAINFOREST_NETBIOSNAME
            .IsRequired = True

            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With


        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            .NameText = GENERIC_USERNAME
            .IsRequired = True

            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            .NameText = GENERIC_PASSWORD
            .IsRequired = True

            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            .NameText = GENERIC_CONTROLPATH
            .QuoteIfSpace = True

            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With


        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            .NameText = GENERIC_FILTER
            .QuoteIfSpace = True

            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            .NameText = GENERIC_HELP
            ' Help is the last slot (12) with SyntaxID 13, and the only row with a Switch,
            ' ExecuteOnDBLClick and IsHelpItem; it uses the help background colour instead of a
            ' group colour.
            .Switch = "/?"
            .ExecuteOnDBLClick = True

            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        ' After thirteen blocks N is 12, so Count becomes 13 and matches the slot count of the
        ' ReDim.
        Attributes.Count = N + 1

        Return Attributes

    End Function

#End Region


End Module
