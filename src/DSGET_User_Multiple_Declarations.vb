' Fills one fixed branch of the global tree ADCommandsVirtualListviewTree_ with the 46 option rows
' listed under the parent name "DSGET User": a required DN target, display switches, a partition
' option, quota switches, connection settings, output modes and help. Each row gets a display
' name, switch text, array position, input control type, background color group and syntax ID, and
' a few get extra flags such as quoting, mutual exclusion or combo box choices. The branch header
' is sized first, with Count and ReDim, and only then are the rows written, because ReDim without
' Preserve replaces the whole array. Option Compare Text makes string comparisons in this module
' case-insensitive.
Option Compare Text

Module DSGET_User_Multiple_Declarations
    ''' <summary>
    ''' Its effect is on the shared global tree ADCommandsVirtualListviewTree_, not on a local copy.
    ''' Calling it again rebuilds the same branch from scratch, because the ReDim below discards the
    ''' earlier rows.
    ''' </summary>
    Public Function InitializeDSGETUserMultiple() As Form1.MyListviewItemsStruct

Dim itemsResult As New Form1.MyListviewItemsStruct
' The path Item(1), Item(1), Item(5), Item(1) must already exist in the tree, with allocated
' SubListviewItems arrays at each level, or the indexing fails. Each inner With repeats this full
' path and addresses the same array as this outer block.
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems
' Count is the number of rows and must be one more than the ReDim upper bound below (45 + 1 = 46).
' Keep the two in step whenever a row is added or removed.
.Count = 46
.ExtractDataOfSelectedItemOnly = False
' No row below is given SubListviewItems, which matches this flag: the level is a leaf of the
' tree.
.IsEndOfBranch = True
' -1 lies outside the valid row range 0 to 45, so no row starts out as current.
.CurrentlySelectedItem = -1
.ParentName = "DSGET User"
' ReDim without Preserve allocates 46 fresh elements, indices 0 to 45, and drops any earlier rows.
' It has to run before any row is filled in.
ReDim .Item(45)
' Row 0 has no Switch, unlike the other text-input rows. It holds the target DN list and is the
' only row in color group 1.
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(0)
.NameText = "UserDN(s)"
.Index = 0
.InputControlType = 1
.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
' On every row in this branch SubListviewItems, SyntaxID equals Index + 4. For example, row 0 gets
' 4, row 34 gets 38 and row 45 gets 49. Inserting a row mid-list shifts both numbers for every row
' after it.
.SyntaxID = 4
' Only row 0 is marked required; every other row leaves IsRequired unset.
.IsRequired = True
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(1)
' Rows 1 to 33 form one block. All of them use InputControlType 2 and color group 2, and each has
' a single switch with no quoting flag.
.NameText = "DisplayDNs"
.Switch = "-dn"
.Index = 1
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 5
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(2)
.NameText = "DisplaySamIDs"
.Switch = "-samid"
.Index = 2
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 6
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(3)
.NameText = "DisplaySecurityIDs"
.Switch = "-sid"
.Index = 3
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 7
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(4)
.NameText = "DisplayDescriptions"
.Switch = "-desc"
.Index = 4
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 8
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(5)
.NameText = "DisplayUPNs"
.Switch = "-upn"
.Index = 5
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 9
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(6)
.NameText = "DisplayFirstNames"
.Switch = "-fn"
.Index = 6
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 10
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(7)
.NameText = "DisplayMiddleInitials"
.Switch = "-mi"
.Index = 7
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 11
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(8)
.NameText = "DisplayLastNames"
.Switch = "-ln"
.Index = 8
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 12
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(9)
.NameText = "DisplayDisplayNames"
.Switch = "-display"
.Index = 9
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 13
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(10)
.NameText = "DisplayEmployeeIDs"
.Switch = "-empid"
.Index = 10
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 14
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(11)
.NameText = "DisplayOffices"
.Switch = "-office"
.Index = 11
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 15
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(12)
.NameText = "DisplayPhoneNumbers"
.Switch = "-tel"
.Index = 12
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 16
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(13)
.NameText = "DisplayEmails"
.Switch = "-email"
.Index = 13
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 17
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(14)
.NameText = "DisplayHomePhones"
.Switch = "-hometel"
.Index = 14
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 18
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(15)
.NameText = "DisplayPagerNumbers"
.Switch = "-pager"
.Index = 15
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 19
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(16)
.NameText = "DisplayMobileNumbers"
.Switch = "-mobile"
.Index = 16
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 20
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(17)
.NameText = "DisplayFaxNumbers"
.Switch = "-fax"
.Index = 17
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 21
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(18)
.NameText = "DisplayIPPhones"
.Switch = "-iptel"
.Index = 18
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 22
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(19)
.NameText = "DisplayWebPages"
.Switch = "-webpg"
.Index = 19
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 23
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(20)
.NameText = "DisplayTitles"
.Switch = "-title"
.Index = 20
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 24
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(21)
.NameText = "DisplayDepartments"
.Switch = "-dept"
.Index = 21
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 25
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(22)
.NameText = "DisplayCompany"
.Switch = "-company"
.Index = 22
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 26
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(23)
.NameText = "DisplayManagers"
.Switch = "-mgr"
.Index = 23
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 27
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(24)
.NameText = "DisplayHomeDirectories"
.Switch = "-hmdir"
.Index = 24
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 28
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(25)
.NameText = "DisplayHomeDrives"
.Switch = "-hmdrv"
.Index = 25
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 29
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(26)
.NameText = "DisplayProfiles"
.Switch = "-profile"
.Index = 26
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 30
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(27)
.NameText = "DisplayLogonScripts"
.Switch = "-loscr"
.Index = 27
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 31
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(28)
' The password and account-state rows 28 to 33 follow the same pattern as the attribute rows
' before them. They differ only in name, switch and SyntaxID.
.NameText = "DisplayMustChPwd"
.Switch = "-mustchpwd"
.Index = 28
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 32
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(29)
.NameText = "DisplayCanChPwd"
.Switch = "-canchpwd"
.Index = 29
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 33
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(30)
.NameText = "DisplayNoPwdExpiry"
.Switch = "-pwdneverexpires"
.Index = 30
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 34
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(31)
.NameText = "DisplayDisabled"
.Switch = "-disabled"
.Index = 31
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 35
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(32)
.NameText = "DisplayAccountExpiry"
.Switch = "-acctexpires"
.Index = 32
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 36
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(33)
.NameText = "DisplayReversiblePwds"
.Switch = "-reversiblepwd"
.Index = 33
.InputControlType = 2
.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
.SyntaxID = 37
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(34)
' PartitionDN takes text input (type 1) and sets QuoteIfSpace, so a value containing a space is
' flagged for quoting. It is the only row in color group 3.
.NameText = "PartitionDN"
.Switch = "-part"
.Index = 34
.InputControlType = 1
.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
.QuoteIfSpace = True
.SyntaxID = 38
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(35)
' Rows 35 and 36 share color group 6. Like rows 1 to 33, both are type 2 switches without quoting.
.NameText = "DisplayQuotaLimits"
.Switch = "-qlimit"
.Index = 35
.InputControlType = 2
.PermanentBgColor = globalItemGroup_6_BackgroundColoR_
.SyntaxID = 39
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(36)
.NameText = "DisplayQuotaUsed"
.Switch = "-qused"
.Index = 36
.InputControlType = 2
.PermanentBgColor = globalItemGroup_6_BackgroundColoR_
.SyntaxID = 40
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(37)
' Rows 37 to 40 (server, domain, remote user name and remote password) make up color group 4. All
' four are type 1 with QuoteIfSpace set.
.NameText = "Server"
.Switch = "-s"
.Index = 37
.InputControlType = 1
' Server and Domain name each other in ExclusiveList: row 37 lists "-d-" and row 38 lists "-s-",
' which makes the pair mutually exclusive.
.ExclusiveList = "-d-"
.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
.QuoteIfSpace = True
.SyntaxID = 41
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(38)
.NameText = "Domain"
.Switch = "-d"
.Index = 38
.InputControlType = 1
' If either switch letter changes, the ExclusiveList entry on the other row must change with it,
' because each list names the other row's switch.
.ExclusiveList = "-s-"
.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
.QuoteIfSpace = True
.SyntaxID = 42
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(39)
.NameText = "RemoteUserName"
.Switch = "-u"
.Index = 39
.InputControlType = 1
.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
.QuoteIfSpace = True
.SyntaxID = 43
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(40)
.NameText = "RemotePassword"
.Switch = "-p"
.Index = 40
.InputControlType = 1
.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
.QuoteIfSpace = True
.SyntaxID = 44
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(41)
' Rows 41 to 44 share color group 5; rows 41 to 43 are plain type 2 switches.
.NameText = "ContinuousMode"
.Switch = "-c"
.Index = 41
.InputControlType = 2
.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
.SyntaxID = 45
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(42)
.NameText = "QuietMode"
.Switch = "-q"
.Index = 42
.InputControlType = 2
.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
.SyntaxID = 46
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(43)
.NameText = "ListOutput"
.Switch = "-l"
.Index = 43
.InputControlType = 2
.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
.SyntaxID = 47
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(44)
.NameText = "Input/OutputFormat"
' Switch is empty here. The real switch texts sit in the three ComboBoxItems entries below, and
' ForceTextValueAsSwitch is set so that the chosen value takes the switch's place.
.Switch = ""
.Index = 44
' InputControlType 4 appears only on this row, and it is also the only row given ComboBoxItems.
.InputControlType = 4
.ForceTextValueAsSwitch = True
.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
.SyntaxID = 48
' ReDim to upper bound 2 gives three entries, which matches Count = 3 on the next line. To add a
' fourth choice, raise both.
ReDim .ComboBoxItems.Item(2)
.ComboBoxItems.Count = 3
' Each combo entry pairs a display name with its switch text. For example, choosing "UCO" maps to
' "-uco".
.ComboBoxItems.Item(0).NameText = "UC"
.ComboBoxItems.Item(0).Switch = "-uc"
.ComboBoxItems.Item(1).NameText = "UCO"
.ComboBoxItems.Item(1).Switch = "-uco"
.ComboBoxItems.Item(2).NameText = "UCI"
.ComboBoxItems.Item(2).Switch = "-uci"
End With
With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(45)
' The help row sets no InputControlType, so that field keeps the structure's default. It is marked
' to execute on double-click instead of taking input.
.NameText = "Help"
.Switch = "/?"
.Index = 45
.ExecuteOnDBLClick = True
.IsHelpItem = True
' It uses its own help background color rather than one of the numbered groups.
.PermanentBgColor = globalHelpItemBackgroundColor_
.SyntaxID = 49
End With
End With

        Return itemsResult
    End Function

End Module
