' Fills one fixed node of the global ADCommandsVirtualListviewTree_ (top entry 1, its child 2,
' that child's child 5) with the option rows for the "DSMOD User" command. Each row gets a display
' name, a command-line switch, its slot index, an input control type, a background colour group,
' quoting and required flags, and a syntax ID. The first With block sets the node's header fields
' and allocates the array from Count. The second then writes rows 0 through 39, so the header
' block must run first. Option Compare Text makes string comparisons in this module
' case-insensitive.
Option Compare Text
Option Explicit On

Module DSMOD_User_Declarations

	''' <summary>
	''' Works entirely by side effect on the shared tree rather than by building a local value.
	''' Running it again rebuilds the node from scratch, because the ReDim below replaces the row
	''' array.
	''' </summary>
	Public Function InitializeDSMODUser() As Form1.MyListviewItemsStruct

		' Every entry is written into this shared node of ADCommandsVirtualListviewTree_ in place;
		' both With blocks must name the same path.
		With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems
			' Count drives the ReDim bound below and must match the rows written in the second
			' block: 40 rows, slots 0 to 39. Adding an option means raising Count first, or
			' writing Item(40) would go past the array's end.
			.Count = 40
			.ExtractDataOfSelectedItemOnly = False
			' Marks the node as a leaf whose rows are options, not further SubListviewItems
			' branches.
			.IsEndOfBranch = True
			' -1 means no row is selected yet; valid row positions run from 0 to Count - 1.
			.CurrentlySelectedItem = -1
			.ParentName = "DSMOD User"
			' With Count = 40 this gives Item(0 To 39). ReDim without Preserve discards whatever
			' rows the node held before, so every field not set in the second block returns to its
			' type's default.
			ReDim .Item(0 To .Count - 1)
		End With

		With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems
			' Each row keeps Index equal to its array slot and SyntaxID equal to Index plus 3: row
			' 0 gets 3, row 21 gets 24, row 39 gets 42. Inserting or reordering rows means
			' renumbering both fields on every later row.
			.Item(0).NameText = "UserDN(s)"
			.Item(0).Index = 0
			' Row 0 is the only row with no Switch and the only one marked IsRequired, so its
			' value stands on its own, not after a switch.
			.Item(0).InputControlType = 1
			' Background colour groups run by slot: rows 0 to 8 use group 1, 9 to 25 group 2, 26
			' to 31 group 3, 32 to 35 group 4, and 36 to 38 group 5. The help row has its own
			' colour.
			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(0).QuoteIfSpace = True
			.Item(0).SyntaxID = 3
			.Item(0).IsRequired = True

			.Item(1).NameText = "UserPrincipalName"
			.Item(1).Switch = "-upn"
			.Item(1).Index = 1
			.Item(1).InputControlType = 1
			.Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(1).QuoteIfSpace = True
			.Item(1).SyntaxID = 4

			.Item(2).NameText = "FirstName"
			.Item(2).Switch = "-fn"
			.Item(2).Index = 2
			.Item(2).InputControlType = 1
			.Item(2).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(2).QuoteIfSpace = True
			.Item(2).SyntaxID = 5

			.Item(3).NameText = "MiddleInitial"
			.Item(3).Switch = "-mi"
			.Item(3).Index = 3
			.Item(3).InputControlType = 1
			.Item(3).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(3).QuoteIfSpace = True
			.Item(3).SyntaxID = 6

			.Item(4).NameText = "LastName"
			.Item(4).Switch = "-ln"
			.Item(4).Index = 4
			.Item(4).InputControlType = 1
			.Item(4).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(4).QuoteIfSpace = True
			.Item(4).SyntaxID = 7

			.Item(5).NameText = "DisplayName"
			.Item(5).Switch = "-display"
			.Item(5).Index = 5
			.Item(5).InputControlType = 1
			.Item(5).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(5).QuoteIfSpace = True
			.Item(5).SyntaxID = 8

			.Item(6).NameText = "EmployeeID"
			.Item(6).Switch = "-empid"
			.Item(6).Index = 6
			.Item(6).InputControlType = 1
			.Item(6).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(6).QuoteIfSpace = True
			.Item(6).SyntaxID = 9

			.Item(7).NameText = "Password"
			.Item(7).Switch = "-pwd"
			.Item(7).Index = 7
			.Item(7).InputControlType = 1
			.Item(7).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(7).QuoteIfSpace = True
			.Item(7).SyntaxID = 10

			.Item(8).NameText = "Description"
			.Item(8).Switch = "-desc"
			.Item(8).Index = 8
			.Item(8).InputControlType = 1
			.Item(8).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(8).QuoteIfSpace = True
			.Item(8).SyntaxID = 11

			.Item(9).NameText = "Office"
			.Item(9).Switch = "-office"
			.Item(9).Index = 9
			.Item(9).InputControlType = 1
			.Item(9).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(9).QuoteIfSpace = True
			.Item(9).SyntaxID = 12

			.Item(10).NameText = "PhoneNumber"
			.Item(10).Switch = "-tel"
			.Item(10).Index = 10
			.Item(10).InputControlType = 1
			.Item(10).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(10).QuoteIfSpace = True
			.Item(10).SyntaxID = 13

			.Item(11).NameText = "Email"
			.Item(11).Switch = "-email"
			.Item(11).Index = 11
			.Item(11).InputControlType = 1
			.Item(11).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(11).QuoteIfSpace = True
			.Item(11).SyntaxID = 14

			.Item(12).NameText = "HomePhone"
			.Item(12).Switch = "-hometel"
			.Item(12).Index = 12
			.Item(12).InputControlType = 1
			.Item(12).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(12).QuoteIfSpace = True
			.Item(12).SyntaxID = 15

			.Item(13).NameText = "PagerNumber"
			.Item(13).Switch = "-pager"
			.Item(13).Index = 13
			.Item(13).InputControlType = 1
			.Item(13).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(13).QuoteIfSpace = True
			.Item(13).SyntaxID = 16

			.Item(14).NameText = "CellPhoneNumber"
			.Item(14).Switch = "-mobile"
			.Item(14).Index = 14
			.Item(14).InputControlType = 1
			.Item(14).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(14).QuoteIfSpace = True
			.Item(14).SyntaxID = 17

			.Item(15).NameText = "FaxNumber"
			.Item(15).Switch = "-fax"
			.Item(15).Index = 15
			.Item(15).InputControlType = 1
			.Item(15).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(15).QuoteIfSpace = True
			.Item(15).SyntaxID = 18

			.Item(16).NameText = "IPPhoneNumber"
			.Item(16).Switch = "-iptel"
			.Item(16).Index = 16
			.Item(16).InputControlType = 1
			.Item(16).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(16).QuoteIfSpace = True
			.Item(16).SyntaxID = 19

			.Item(17).NameText = "WebPage"
			.Item(17).Switch = "-webpg"
			.Item(17).Index = 17
			.Item(17).InputControlType = 1
			.Item(17).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(17).QuoteIfSpace = True
			.Item(17).SyntaxID = 20

			.Item(18).NameText = "Title"
			.Item(18).Switch = "-title"
			.Item(18).Index = 18
			.Item(18).InputControlType = 1
			.Item(18).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(18).QuoteIfSpace = True
			.Item(18).SyntaxID = 21

			.Item(19).NameText = "Department"
			.Item(19).Switch = "-dept"
			.Item(19).Index = 19
			.Item(19).InputControlType = 1
			.Item(19).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(19).QuoteIfSpace = True
			.Item(19).SyntaxID = 22

			.Item(20).NameText = "Company"
			.Item(20).Switch = "-company"
			.Item(20).Index = 20
			.Item(20).InputControlType = 1
			.Item(20).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(20).QuoteIfSpace = True
			.Item(20).SyntaxID = 23

			.Item(21).NameText = "Manager"
			.Item(21).Switch = "-mgr"
			.Item(21).Index = 21
			.Item(21).InputControlType = 1
			.Item(21).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(21).QuoteIfSpace = True
			.Item(21).SyntaxID = 24

			.Item(22).NameText = "HomeDirectory"
			.Item(22).Switch = "-hmdir"
			.Item(22).Index = 22
			' BrowseDialogType is set only on HomeDirectory, ProfilePath and ScriptPath, all as a
			' folder browser. Every other row leaves the field at its default.
			.Item(22).BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
			.Item(22).InputControlType = 1
			.Item(22).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(22).QuoteIfSpace = True
			.Item(22).SyntaxID = 25

			.Item(23).NameText = "HomeDrive"
			.Item(23).Switch = "-hmdrv"
			.Item(23).Index = 23
			.Item(23).InputControlType = 1
			.Item(23).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(23).QuoteIfSpace = True
			.Item(23).SyntaxID = 26

			.Item(24).NameText = "ProfilePath"
			.Item(24).Switch = "-profile"
			.Item(24).Index = 24
			.Item(24).BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
			.Item(24).InputControlType = 1
			.Item(24).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(24).QuoteIfSpace = True
			.Item(24).SyntaxID = 27

			.Item(25).NameText = "ScriptPath"
			.Item(25).Switch = "-loscr"
			.Item(25).Index = 25
			.Item(25).InputControlType = 1
			.Item(25).BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
			.Item(25).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(25).QuoteIfSpace = True
			.Item(25).SyntaxID = 28

			.Item(26).NameText = "MustChangePWD"
			.Item(26).Switch = "-mustchpwd"
			' The yes/no flags all point at the same yesNoCombo_ list, so editing that list
			' changes every one of them.
			.Item(26).ComboBoxItems = yesNoCombo_
			.Item(26).Index = 26
			' InputControlType 4 goes with a ComboBoxItems list; the text rows use 1.
			.Item(26).InputControlType = 4
			.Item(26).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
			.Item(26).QuoteIfSpace = True
			.Item(26).SyntaxID = 29

			.Item(27).NameText = "CanChangePWD"
			.Item(27).Switch = "-canchpwd"
			.Item(27).ComboBoxItems = yesNoCombo_
			.Item(27).Index = 27
			.Item(27).InputControlType = 4
			.Item(27).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
			.Item(27).QuoteIfSpace = True
			.Item(27).SyntaxID = 30

			.Item(28).NameText = "ReversiblePassword"
			.Item(28).Switch = "-reversiblepwd"
			.Item(28).ComboBoxItems = yesNoCombo_
			.Item(28).Index = 28
			.Item(28).InputControlType = 4
			.Item(28).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
			.Item(28).QuoteIfSpace = True
			.Item(28).SyntaxID = 31

			.Item(29).NameText = "PWDNeverExpires"
			.Item(29).Switch = "-pwdneverexpires"
			.Item(29).ComboBoxItems = yesNoCombo_
			.Item(29).Index = 29
			.Item(29).InputControlType = 4
			.Item(29).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
			.Item(29).QuoteIfSpace = True
			.Item(29).SyntaxID = 32

			.Item(30).NameText = "AccountExpires"
			.Item(30).Switch = "-acctexpires"
			.Item(30).Index = 30
			' AccountExpires sits in colour group 3 with the yes/no flags but takes free text
			' (type 1) and has no combo list.
			.Item(30).InputControlType = 1
			.Item(30).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
			.Item(30).QuoteIfSpace = True
			.Item(30).SyntaxID = 33

			.Item(31).NameText = "AccountDisabled"
			.Item(31).Switch = "-disabled"
			.Item(31).ComboBoxItems = yesNoCombo_
			.Item(31).Index = 31
			.Item(31).InputControlType = 4
			.Item(31).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
			.Item(31).QuoteIfSpace = True
			.Item(31).SyntaxID = 34

			.Item(32).NameText = "Server"
			.Item(32).Switch = "-s"
			.Item(32).Index = 32
			.Item(32).InputControlType = 1
			' ExclusiveList holds the opposing row's switch wrapped in dashes. Server lists "-d-"
			' and Domain lists "-s-", so the pairing runs both ways and both sides must change
			' together.
			.Item(32).ExclusiveList = "-d-"
			.Item(32).PermanentBgColor = globalItemGroup_4_BackgroundColoR_
			.Item(32).QuoteIfSpace = True
			.Item(32).SyntaxID = 35

			.Item(33).NameText = "Domain"
			.Item(33).Switch = "-d"
			.Item(33).Index = 33
			.Item(33).InputControlType = 1
			.Item(33).ExclusiveList = "-s-"
			.Item(33).PermanentBgColor = globalItemGroup_4_BackgroundColoR_
			.Item(33).QuoteIfSpace = True
			.Item(33).SyntaxID = 36

			.Item(34).NameText = "RemoteUserName"
			.Item(34).Switch = "-u"
			.Item(34).Index = 34
			.Item(34).InputControlType = 1
			.Item(34).PermanentBgColor = globalItemGroup_4_BackgroundColoR_
			.Item(34).QuoteIfSpace = True
			.Item(34).SyntaxID = 37

			.Item(35).NameText = "RemotePassword"
			.Item(35).Switch = "-p"
			.Item(35).Index = 35
			.Item(35).InputControlType = 1
			.Item(35).PermanentBgColor = globalItemGroup_4_BackgroundColoR_
			.Item(35).QuoteIfSpace = True
			.Item(35).SyntaxID = 38

			.Item(36).NameText = "ContinuousMode"
			.Item(36).Switch = "-c"
			.Item(36).Index = 36
			' ContinuousMode and QuietMode use InputControlType 2 and are the only rows besides
			' Help without QuoteIfSpace. Neither has a combo list.
			.Item(36).InputControlType = 2
			.Item(36).PermanentBgColor = globalItemGroup_5_BackgroundColoR_
			.Item(36).SyntaxID = 39

			.Item(37).NameText = "QuietMode"
			.Item(37).Switch = "-q"
			.Item(37).Index = 37
			.Item(37).InputControlType = 2
			.Item(37).PermanentBgColor = globalItemGroup_5_BackgroundColoR_
			.Item(37).SyntaxID = 40

			.Item(38).NameText = "Input/OutputFormat"
			' This row has an empty Switch of its own and sets ForceTextValueAsSwitch, the only
			' row to do so. Its combo entries below carry the actual switches -uc, -uco and -uci.
			.Item(38).Switch = ""
			.Item(38).Index = 38
			.Item(38).InputControlType = 4
			.Item(38).ForceTextValueAsSwitch = True
			.Item(38).PermanentBgColor = globalItemGroup_5_BackgroundColoR_
			.Item(38).SyntaxID = 41

			' The combo array is sized 0 To 2 and Count is set to 3, so bound and Count agree the
			' same way the node's own Count and array do.
			ReDim .Item(38).ComboBoxItems.Item(0 To 2)
			.Item(38).ComboBoxItems.Count = 3
			.Item(38).ComboBoxItems.Item(0).NameText = "UC"
			.Item(38).ComboBoxItems.Item(0).Switch = "-uc"
			.Item(38).ComboBoxItems.Item(1).NameText = "UCO"
			.Item(38).ComboBoxItems.Item(1).Switch = "-uco"
			.Item(38).ComboBoxItems.Item(2).NameText = "UCI"
			.Item(38).ComboBoxItems.Item(2).Switch = "-uci"

			.Item(39).NameText = "Help"
			' Help sets no InputControlType, so it keeps the type's default. ExecuteOnDBLClick and
			' IsHelpItem are set only on this row.
			.Item(39).Switch = "/?"
			.Item(39).Index = 39
			.Item(39).ExecuteOnDBLClick = True
			.Item(39).IsHelpItem = True
			.Item(39).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(39).SyntaxID = 42

		End With

	End Function

End Module
