' Builds the option list for the cipher command: sixteen option entries made of check boxes, text
' boxes and one check box with a text box, followed by a help entry. Each option entry starts from
' the structure returned by Form1's initializer, has its fields set in a With block and is stored
' in the next slot of an oversized 26-slot array. That array is trimmed to the filled length at
' the end. Two counters advance together, so Index and SyntaxID stay in lockstep for every entry.
' The list is built anew on every call, with no caching.
Option Compare Text
Option Strict On
Option Explicit On
Imports System.IO.Directory
Imports CommandXpress.Form1
Module Cipher
    ''' <summary>
    ''' Returns the list with Count equal to the trimmed array length and IsEndOfBranch set; none of
    ''' the entries built here is given SubListviewItems.
    ''' </summary>
    Public Function InitializeCipherData() As MyListviewItemsStruct
        ' Twenty-six slots is only an upper bound. The code fills 17 and trims at the end, so
        ' adding entries past 26 would throw IndexOutOfRangeException before the trim is reached.
        InitializeCipherData.Item = New MyListviewItemStruct(25) {}
        InitializeCipherData.ExtractDataOfSelectedItemOnly = False
        ' -1 stands for no selected entry, as it does in the other command lists.
        InitializeCipherData.CurrentlySelectedItem = -1
        InitializeCipherData.IsEndOfBranch = True
        Dim localObj_1 As New MyListviewItemStruct()
        ' Both counters are incremented before each entry is filled, so the first entry gets Index
        ' 0 and SyntaxID 2, and in general SyntaxID = Index + 2. The help entry ends at Index 16
        ' with SyntaxID 18.
        Dim enumeratorNonmemberCtr As Int32 = -1
        Dim syntaxIDCtr As Int32 = 1
        ' Each entry begins from the value returned by Form1's initializer, so any field left
        ' unset in a With block takes whatever that initializer supplies.
        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "EncryptSpecifiedDirectories"
            ' The encrypt and decrypt entries name each other's Switch in ExclusiveList: /D here
            ' and /E in the decrypt entry, each wrapped in hyphens.
            .ExclusiveList = "-/D-"
            .Switch = "/E"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        ' Storing at the counter's current value keeps the array slot equal to the entry's Index.
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = " DecryptSpecifiedDirectories"
            .ExclusiveList = "-/E-"
            .Switch = "/D"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "Directory"
            ' "/S:" ends in a colon and the entry is flagged ConcatenateTextValueToPrevText. In
            ' this list that flag is set only on the /S:, /R:, /W: and /X entries.
            .Switch = "/S:"
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "OperateOnFilesAndDirectories"
            .Switch = "/A"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "ContinueOnErrors"
            .Switch = "/I"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "ForceOperationOnAllSpecifiedObjects"
            .Switch = "/F"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "ReportMostEssentialInformationOnly"
            .Switch = "/Q"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "DisplayFilesWithHidden/SystemAttributes"
            .Switch = "/H"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            ' Pathname has no Switch of its own, so it carries its text value alone, picked
            ' through a folder browser.
            .NameText = "Pathname"
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "CreateNewFileEncryptionKey"
            .Switch = "/K"
            .InputControlType = InputControlTypeEnum.CheckBox
            ' Color groups split the list: group 1 covers the first nine entries (Index 0 to 8),
            ' /K, /U and /N use group 3, /R: uses group 2, /W: uses group 6, and /X shares group 5
            ' with the Filename entry after it.
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "GenerateEFSRecoveryAgentKeyAndCertificate"
            .Switch = "/R:"
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            ' /R: takes its value through a save-file dialog, where /S: and /W: use a folder
            ' browser.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "TouchAllEncryptedFilesOnLocalDrives(/U)"
            .Switch = "/U"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "PreventKeysFromBeingUpdated"
            .Switch = "/N"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "RemoveDataFromAvailableUnusedDiskSpace"
            .Switch = "/W:"
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = globalItemGroup_6_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            .NameText = "BackupEFSCertificateAndKeys(EFSFile)"
            .Switch = "/X"
            ' Unlike /S:, /R: and /W:, the /X switch holds no colon itself. The colon is kept
            ' apart in TextboxOnlySwitch, on the only CheckBoxWithTextBox entry in this list.
            .TextboxOnlySwitch = ":"
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .InputControlType = InputControlTypeEnum.CheckBoxWithTextBox
            .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        localObj_1 = My.Forms.Form1.InitializeMylisviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_1
            .Index = enumeratorNonmemberCtr
            ' Filename has no Switch and takes its value through an open-file dialog.
            .NameText = "Filename"
            .QuoteIfSpace = True
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_1

        ' The help entry is made from a new structure instead of Form1's initializer, so it does
        ' not receive whatever that initializer sets. It has no InputControlType and is marked
        ' IsHelpItem and ExecuteOnDBLClick.
        Dim localObj_2 As New MyListviewItemStruct()
        enumeratorNonmemberCtr += 1 : syntaxIDCtr += 1
        With localObj_2
            .Index = enumeratorNonmemberCtr
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = syntaxIDCtr
        End With
        InitializeCipherData.Item(enumeratorNonmemberCtr) = localObj_2

        ' ReDim Preserve shrinks the 26-slot array to 17 slots (0 to 16) and keeps the filled
        ' entries, so Item.Length matches Count and no empty trailing slots remain.
        ReDim Preserve InitializeCipherData.Item(enumeratorNonmemberCtr)
        ' Count is the last index plus one: 16 + 1 = 17.
        InitializeCipherData.Count = enumeratorNonmemberCtr + 1
    End Function
End Module
