Option Explicit On
Option Strict On
Imports System
Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' The module holds only this one function and no fields, so each call builds a new list from
''' scratch and hands it to the caller.
''' </summary>
Module LDIFDE

    ''' <summary>
    ''' Builds the import/export option list of 24 items in slots 0 to 23. Each hard-coded Index
    ''' must match the slot it is stored in.
    ''' </summary>
    Function InitializeLDIFDEData() As Form1.MyListviewItemsStruct

        ' MyData is declared without New. Its members are filled in through the With block below
        ' and then returned whole at the end.
        Dim MyData As Form1.MyListviewItemsStruct

        With MyData
            ' Count must be raised before an item is added, because ReDim takes Count - 1 as the
            ' upper bound.
            .Count = 24
            ' With Count = 24 the upper bound is 24 - 1 = 23, giving slots 0 to 23. Every slot is
            ' filled below. A 25th item written to .Item(24) without raising Count would throw an
            ' index-out-of-range error.
            ReDim .Item(.Count - 1)
            ' These list-level values are set before any item is built.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' A value of -1 lies outside the slot range 0 to 23, so CurrentlySelectedItem points
            ' at no item when the list is first built.
            .CurrentlySelectedItem = -1
            .ParentName = "LDIFDE"

            ' Items 0 to 9 share colour group 1, items 10 to 17 group 3, items 18 to 20 group 2,
            ' and items 21 to 22 group 4. A new item takes the colour of the group it joins.
            Dim myImportItem = New Form1.MyListviewItemStruct
            ' Each item is filled in its own local variable and then stored in the slot that
            ' equals its Index. Members an item does not assign keep their default values; Import,
            ' for example, sets no BrowseDialogType or FileFilterString.
            With myImportItem
                .Index = 0
                .NameText = "Import"
                .Switch = "-i"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                ' SyntaxID runs from 3 to 26 across this list, one higher per item.
                .SyntaxID = 3
            End With
            ' Slot 0 matches Index = 0, as the summary requires for every item.
            .Item(0) = myImportItem


            Dim myFileNameItem = New Form1.MyListviewItemStruct
            With myFileNameItem
                .Index = 1
                .NameText = "FileName"
                .Switch = "-f"
                .InputControlType = InputControlTypeEnum.TextBox
                ' The filter uses the file-dialog format of a description and a pattern separated
                ' by "|". More file types are added as further description|pattern pairs.
                .FileFilterString = "Lightweight Directory File(*.ldf)|*.ldf"
                ' An open-file dialog is paired with the .ldf filter above. FileName is the only
                ' item here that sets both a filter and an OpenFileDialog.
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
                ' FileName is the only item in this list marked required.
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            .Item(1) = myFileNameItem

            ' ServerName sets no BrowseDialogType, so it is a plain text entry with the default
            ' dialog value.
            Dim myServerNameItem = New Form1.MyListviewItemStruct
            With myServerNameItem
                .Index = 2
                .NameText = "ServerName"
                .Switch = "-s"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5

            End With
            .Item(2) = myServerNameItem

            Dim myReplaceStringItem = New Form1.MyListviewItemStruct
            With myReplaceStringItem
                .Index = 3
                .NameText = "ReplaceString(s)"
                .Switch = "-c"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            .Item(3) = myReplaceStringItem

            Dim myVerboseItem = New Form1.MyListviewItemStruct
            With myVerboseItem
                .Index = 4
                .NameText = "Verbose"
                .Switch = "-v"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(4) = myVerboseItem

            Dim myErrorLogFilePathItem = New Form1.MyListviewItemStruct
            With myErrorLogFilePathItem
                .Index = 5
                .NameText = "LogFilePath"
                .Switch = "-j"
                ' A folder browser is used here, so the chosen value is a folder path rather than
                ' a file.
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                ' Inside a With block the order of assignments does not matter. Setting
                ' InputControlType after BrowseDialogType gives the same result as the reverse
                ' order.
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            .Item(5) = myErrorLogFilePathItem

            ' Nothing in this item limits the entry to digits. The port number, like Timeout and
            ' Threads below, is an ordinary TextBox item.
            Dim myLdapPortNumberItem = New Form1.MyListviewItemStruct
            With myLdapPortNumberItem
                .Index = 6
                .NameText = "LDAPPortNumber"
                .Switch = "-t"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With
            .Item(6) = myLdapPortNumberItem

            Dim myUnicodeFormatItem = New Form1.MyListviewItemStruct
            With myUnicodeFormatItem
                .Index = 7
                .NameText = "UnicodeFormat"
                .Switch = "-u"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With
            .Item(7) = myUnicodeFormatItem

            Dim myTimeoutItem = New Form1.MyListviewItemStruct
            With myTimeoutItem
                .Index = 8
                .NameText = "Timeout"
                .Switch = "-w"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With
            .Item(8) = myTimeoutItem

            ' SASLEncryption is the last item in colour group 1. Its SyntaxID of 12 is followed
            ' directly by 13 on RootDN, so the SyntaxID run has no gap where the colour group
            ' changes.
            Dim mySASLEncryptionItem = New Form1.MyListviewItemStruct
            With mySASLEncryptionItem
                .Index = 9
                .NameText = "SASLEncryption"
                .Switch = "-h"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 12
            End With
            .Item(9) = mySASLEncryptionItem


            Dim myRootDNItem = New Form1.MyListviewItemStruct
            With myRootDNItem
                .Index = 10
                .NameText = "RootDN"
                .Switch = "-d"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 13
            End With
            .Item(10) = myRootDNItem

            Dim myLDAPFilterItem = New Form1.MyListviewItemStruct
            With myLDAPFilterItem
                .Index = 11
                .NameText = "LDAPFilter"
                .Switch = "-r"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 14
            End With
            .Item(11) = myLDAPFilterItem

            Dim myScopeItem = New Form1.MyListviewItemStruct
            With myScopeItem
                ' Scope assigns Index after NameText and Switch. Within the With block this order
                ' has no effect on the stored item.
                .NameText = "Scope"
                .Switch = "-p"
                .Index = 12
                .InputControlType = InputControlTypeEnum.ComboBox
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 15
                ' ReDim to 2 gives three slots for the three scope values, which matches Count =
                ' 3.
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Count = 3
                ' The choices here store bare values (base, onelevel, subtree) with no dash. The
                ' dash switch -p is held once on the item itself, unlike LazyCommit, whose choices
                ' carry full switches.
                .ComboBoxItems.Item(0).NameText = "Base"
                .ComboBoxItems.Item(0).Switch = "base"
                .ComboBoxItems.Item(1).NameText = "OneLevel"
                .ComboBoxItems.Item(1).Switch = "onelevel"
                .ComboBoxItems.Item(2).NameText = "Subtree"
                .ComboBoxItems.Item(2).Switch = "subtree"

            End With
            ' After this assignment slot 12 holds Scope together with its three-entry
            ' ComboBoxItems, filled in the block above.
            .Item(12) = myScopeItem

            Dim myReturnLDAPAttribsItem = New Form1.MyListviewItemStruct
            With myReturnLDAPAttribsItem
                .Index = 13
                .NameText = "ReturnLDAPAttribs"
                .Switch = "-l"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 16
            End With
            .Item(13) = myReturnLDAPAttribsItem

            Dim myOmitLDAPAttribsItem = New Form1.MyListviewItemStruct
            With myOmitLDAPAttribsItem
                .Index = 14
                .NameText = "OmitLDAPAttribs"
                .Switch = "-o"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 17
            End With
            .Item(14) = myOmitLDAPAttribsItem

            Dim myDisablePagedSearchesItem = New Form1.MyListviewItemStruct
            With myDisablePagedSearchesItem
                .Index = 15
                .NameText = "DisablePagedSearches"
                .Switch = "-g"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 18
            End With
            .Item(15) = myDisablePagedSearchesItem

            Dim mySAMLogicExportItem = New Form1.MyListviewItemStruct
            With mySAMLogicExportItem
                .Index = 16
                .NameText = "SAMLogicExport"
                .Switch = "-m"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 19
            End With
            .Item(16) = mySAMLogicExportItem

            Dim myOmitBinaryExportItem = New Form1.MyListviewItemStruct
            With myOmitBinaryExportItem
                .Index = 17
                .NameText = "OmitBinaryExport"
                .Switch = "-n"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 20
            End With
            .Item(17) = myOmitBinaryExportItem

            Dim myIgnoreErrorsItem = New Form1.MyListviewItemStruct
            With myIgnoreErrorsItem
                .Index = 18
                .NameText = "IgnoreErrors"
                .Switch = "-k"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 21
            End With
            .Item(18) = myIgnoreErrorsItem


            ' LazyCommit is the second of the two ComboBox items. Index 19 is assigned after the
            ' text and switch, which is allowed inside With.
            Dim myLazyCommitItem = New Form1.MyListviewItemStruct
            With myLazyCommitItem
                .NameText = "LazyCommit"
                ' Switch is empty and each choice carries its own switch, -y or -e, so this one
                ' combo selects between the two.
                .Switch = ""
                .Index = 19
                .InputControlType = InputControlTypeEnum.ComboBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 22
                ' Upper bound 1 gives two slots, one for Use and one for Dont use, which matches
                ' the Count of 2 set on the next line. Adding a third choice needs both the bound
                ' and the Count raised together.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Use"
                ' Unlike the Scope values, each choice's Switch here already begins with a dash,
                ' because the item's own Switch is empty.
                .ComboBoxItems.Item(0).Switch = "-y"
                .ComboBoxItems.Item(1).NameText = "Dont use"
                .ComboBoxItems.Item(1).Switch = "-e"
            End With
            .Item(19) = myLazyCommitItem

            ' Threads is the last item in colour group 2, with Index 20 and SyntaxID 23.
            Dim myThreadsItem = New Form1.MyListviewItemStruct
            With myThreadsItem
                .Index = 20
                .NameText = "Threads"
                .Switch = "-q"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 23
            End With
            .Item(20) = myThreadsItem

            ' The last two items before Help form colour group 4 and, like most items here, are
            ' plain TextBox inputs.
            Dim myUserDNAndPasswordItem = New Form1.MyListviewItemStruct
            With myUserDNAndPasswordItem
                .Index = 21
                .NameText = "UserDN&Pwd"
                .Switch = "-a"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 24
            End With
            .Item(21) = myUserDNAndPasswordItem


            Dim myUserDomainAndPasswordItem = New Form1.MyListviewItemStruct
            With myUserDomainAndPasswordItem
                .Index = 22
                .NameText = "UserDomainPwd"
                .Switch = "-b"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 25
            End With
            .Item(22) = myUserDomainAndPasswordItem

            ' Help sets no InputControlType, so that member keeps its default value. It is the
            ' only item of the 24 with ExecuteOnDBLClick or IsHelpItem set to True. It is also the
            ' only one whose background comes from the help colour rather than a group colour.
            Dim HelpItem = New Form1.MyListviewItemStruct
            With HelpItem
                .Index = 23
                .NameText = "Help"
                ' Help in this list uses -? rather than the /? used by the other lists.
                .Switch = "-?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 26
            End With
            ' Slot 23 is Count - 1, so with this assignment every slot from 0 to 23 holds an item.
            .Item(23) = HelpItem


        End With

        ' The structure goes back to the caller with all 24 slots filled and its Count, ParentName
        ' and selection values set as above.
        Return MyData
    End Function

End Module
