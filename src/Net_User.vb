' Builds the "Net user" option list of 19 entries and caches it. The first call fills a local list
' and keeps it in a Static variable; every later call returns that stored list without rebuilding
' it. Entries use literal slot numbers 0 to 18 and literal input-control numbers, and their
' SyntaxID rises by one per slot from 3 to 20, with help at 2. User name and password come first
' and have no switch. From Active onward, every option is flagged ConcatenateTextValueToPrevText.
Option Compare Text

Imports CommandXpress.structures


Module Net_User

    Public Function InitializeNetUserData() As Form1.MyListviewItemsStruct
        ' A Static local keeps its value between calls. lInitialized flips once, so the build
        ' below runs only on the first call.
        Static lInitialized As Boolean = False
        ' Holds the one built list that every call after the first returns.
        Static lNetUserData As Form1.MyListviewItemsStruct

        If Not lInitialized Then
            ' Filling a separate local and assigning it to the static only at the end means
            ' lNetUserData never sees a partly filled list.
            Dim lData As New Form1.MyListviewItemsStruct

            With lData
                ' ReDim .Item(18) gives slots 0 to 18, the 19 that Count states. Adding an entry
                ' means raising both numbers and using slot 19.
                ReDim .Item(18)

                .Count = 19

                'Added this due to virtuallistview mode
                .ExtractDataOfSelectedItemOnly = False
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1

                .ParentName = "Net user"


                Dim lUsername, lPassword, lAdd_, lDelete, lDomain_, lActive_, lCommenT, lCountryCodE, lExpireS, _
                  lFullname, lHomeDir, lPasswordChange, lPasswordRequired, lProfilePath, lScriptPath, lTime, lUserComment, lWorkstations, lHelp As  _
                  Form1.MyListviewItemStruct

                ' UserName has no Switch, the same as Password next. QuoteIfSpace is set on every
                ' text entry in this list.
                lUsername = New Form1.MyListviewItemStruct
                lUsername.Index = 0
                lUsername.NameText = "UserName"
                lUsername.InputControlType = 1
                lUsername.QuoteIfSpace = True
                lUsername.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                lUsername.SyntaxID = 3
                .Item(0) = lUsername

                lPassword = New Form1.MyListviewItemStruct
                lPassword.Index = 1
                lPassword.NameText = "Password"
                lPassword.InputControlType = 1

                lPassword.QuoteIfSpace = True
                lPassword.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                lPassword.SyntaxID = 4
                .Item(1) = lPassword

                ' Add and Delete each name the other in ExclusiveList with a trailing dash, the
                ' same form the view list uses for Domain and Cache.
                lAdd_ = New Form1.MyListviewItemStruct
                lAdd_.Index = 2
                lAdd_.NameText = "Add"
                lAdd_.Switch = "/add"
                lAdd_.ExclusiveList = "/delete-"
                lAdd_.InputControlType = 2
                lAdd_.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                lAdd_.SyntaxID = 5

                .Item(2) = lAdd_

                lDelete = New Form1.MyListviewItemStruct
                lDelete.Index = 3
                lDelete.NameText = "Delete"
                lDelete.Switch = "/delete"
                lDelete.ExclusiveList = "/add-"
                lDelete.InputControlType = 2
                lDelete.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                lDelete.SyntaxID = 6

                .Item(3) = lDelete

                ' Domain is a bare switch with no value and no concatenation flag, unlike the
                ' options after it.
                lDomain_ = New Form1.MyListviewItemStruct
                lDomain_.Index = 4
                lDomain_.NameText = "Domain"
                lDomain_.Switch = "/domain"
                lDomain_.InputControlType = 2
                lDomain_.PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                lDomain_.SyntaxID = 7

                .Item(4) = lDomain_

                ' Active opens the third color group; every later option except Help also uses
                ' group 3.
                lActive_ = New Form1.MyListviewItemStruct
                lActive_.Index = 5
                lActive_.NameText = "Active"
                lActive_.Switch = "/active:"
                ' Active, PasswordChange and PasswordRequired are the three entries that use input
                ' control 4 and the shared yes/no list.
                lActive_.InputControlType = 4
                ' Yes/no choices come from the shared yesNoCombo_ list, which PasswordChange and
                ' PasswordRequired also use.
                lActive_.ComboBoxItems = yesNoCombo_
                lActive_.ConcatenateTextValueToPrevText = True
                lActive_.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lActive_.SyntaxID = 8

                .Item(5) = lActive_


                lCommenT = New Form1.MyListviewItemStruct
                lCommenT.Index = 6
                lCommenT.NameText = "Comment"
                lCommenT.Switch = "/comment:"
                ' From here on, each text option pairs a switch ending in a colon with
                ' ConcatenateTextValueToPrevText. Comment, CountryCode, Expires, FullName,
                ' ScriptPath, Times, UserComment and Workstations all follow this shape.
                lCommenT.InputControlType = 1
                lCommenT.QuoteIfSpace = True
                lCommenT.ConcatenateTextValueToPrevText = True
                lCommenT.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lCommenT.SyntaxID = 9

                .Item(6) = lCommenT

                lCountryCodE = New Form1.MyListviewItemStruct
                lCountryCodE.Index = 7
                lCountryCodE.NameText = "CountryCode"
                lCountryCodE.Switch = "/countrycode:"
                lCountryCodE.InputControlType = 1
                lCountryCodE.QuoteIfSpace = True
                lCountryCodE.ConcatenateTextValueToPrevText = True
                lCountryCodE.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lCountryCodE.SyntaxID = 10

                .Item(7) = lCountryCodE

                lExpireS = New Form1.MyListviewItemStruct
                lExpireS.Index = 8
                lExpireS.NameText = "Expires"
                lExpireS.Switch = "/expires:"
                lExpireS.InputControlType = 1
                lExpireS.QuoteIfSpace = True
                lExpireS.ConcatenateTextValueToPrevText = True
                lExpireS.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lExpireS.SyntaxID = 11

                .Item(8) = lExpireS

                lFullname = New Form1.MyListviewItemStruct
                lFullname.Index = 9
                lFullname.NameText = "FullName"
                lFullname.Switch = "/fullname:"
                lFullname.InputControlType = 1
                lFullname.QuoteIfSpace = True
                lFullname.ConcatenateTextValueToPrevText = True
                lFullname.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lFullname.SyntaxID = 12

                .Item(9) = lFullname

                lHomeDir = New Form1.MyListviewItemStruct
                lHomeDir.Index = 10
                lHomeDir.NameText = "HomeDirectory"
                lHomeDir.Switch = "/homedir:"
                ' HomeDirectory and ProfilePath are the two entries in this list with a folder
                ' browser attached.
                lHomeDir.BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                lHomeDir.InputControlType = 1
                lHomeDir.QuoteIfSpace = True
                lHomeDir.ConcatenateTextValueToPrevText = True
                lHomeDir.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lHomeDir.SyntaxID = 13

                .Item(10) = lHomeDir

                lPasswordChange = New Form1.MyListviewItemStruct
                lPasswordChange.Index = 11
                lPasswordChange.NameText = "PasswordChange"
                lPasswordChange.Switch = "/passwordchg:"
                lPasswordChange.InputControlType = 4
                lPasswordChange.ComboBoxItems = yesNoCombo_
                lPasswordChange.ConcatenateTextValueToPrevText = True
                lPasswordChange.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lPasswordChange.SyntaxID = 14

                .Item(11) = lPasswordChange

                lPasswordRequired = New Form1.MyListviewItemStruct
                lPasswordRequired.Index = 12
                lPasswordRequired.NameText = "PasswordRequired"
                lPasswordRequired.Switch = "/passwordreq:"
                lPasswordRequired.InputControlType = 4
                lPasswordRequired.ComboBoxItems = yesNoCombo_
                lPasswordRequired.ConcatenateTextValueToPrevText = True
                lPasswordRequired.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lPasswordRequired.SyntaxID = 15

                .Item(12) = lPasswordRequired

                lProfilePath = New Form1.MyListviewItemStruct
                lProfilePath.Index = 13
                lProfilePath.NameText = "ProfilePath"
                ' ProfilePath is the one option from Active onward whose Switch has no colon. The
                ' colon comes from TextboxOnlySwitch instead, and the entry uses input control 6
                ' where the other text options use 1.
                lProfilePath.Switch = "/profilepath"
                lProfilePath.BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                lProfilePath.TextboxOnlySwitch = ":"
                lProfilePath.InputControlType = 6
                lProfilePath.QuoteIfSpace = True
                lProfilePath.ConcatenateTextValueToPrevText = True
                lProfilePath.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lProfilePath.SyntaxID = 16

                .Item(13) = lProfilePath

                lScriptPath = New Form1.MyListviewItemStruct
                lScriptPath.Index = 14
                lScriptPath.NameText = "ScriptPath"
                lScriptPath.Switch = "/scriptpath:"
                lScriptPath.InputControlType = 1
                lScriptPath.QuoteIfSpace = True
                lScriptPath.ConcatenateTextValueToPrevText = True
                lScriptPath.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lScriptPath.SyntaxID = 17

                .Item(14) = lScriptPath

                ' The local is named lTime, while the entry's text and switch are plural.
                lTime = New Form1.MyListviewItemStruct
                lTime.Index = 15
                lTime.NameText = "Times"
                lTime.Switch = "/times:"
                lTime.InputControlType = 1
                lTime.QuoteIfSpace = True
                lTime.ConcatenateTextValueToPrevText = True
                lTime.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lTime.SyntaxID = 18

                .Item(15) = lTime

                lUserComment = New Form1.MyListviewItemStruct
                lUserComment.Index = 16
                lUserComment.NameText = "UserComment"
                lUserComment.Switch = "/usercomment:"
                lUserComment.InputControlType = 1
                lUserComment.QuoteIfSpace = True
                lUserComment.ConcatenateTextValueToPrevText = True
                lUserComment.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lUserComment.SyntaxID = 19

                .Item(16) = lUserComment

                lWorkstations = New Form1.MyListviewItemStruct
                lWorkstations.Index = 17
                lWorkstations.NameText = "Workstations"
                lWorkstations.Switch = "/workstations:"
                lWorkstations.InputControlType = 1
                lWorkstations.QuoteIfSpace = True
                lWorkstations.ConcatenateTextValueToPrevText = True
                lWorkstations.PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                lWorkstations.SyntaxID = 20

                .Item(17) = lWorkstations

                ' Help sits in the last slot, 18. Its switch is the literal "help user", and its
                ' SyntaxID of 2 is the lowest in the list.
                lHelp = New Form1.MyListviewItemStruct
                lHelp.Index = 18
                lHelp.NameText = "Help"
                lHelp.Switch = "help user"
                lHelp.ExecuteOnDBLClick = True
                lHelp.PermanentBgColor = structures.globalHelpItemBackgroundColor_
                lHelp.IsHelpItem = True
                lHelp.SyntaxID = 2
                .Item(18) = lHelp

            End With
            ' Both the flag and the stored list are set only after the With block has filled all
            ' 19 slots.
            lInitialized = True
            lNetUserData = lData
        End If

        ' After the first call, this returns the stored list. Any edit to the literal data above
        ' takes effect only in a new run of the program.
        Return lNetUserData
    End Function  'FUNCTION InitializeNetUserData() AS Form1.MyListviewItemsStruct

End Module
