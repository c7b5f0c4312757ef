' Builds the option list shown for the Chkntfs command. It has six entries, each a
' Form1.MyListviewItemStruct filled with a switch, an input-control code, a background colour and
' a SyntaxID, then stored in the array slot equal to its Index. The returned
' Form1.MyListviewItemsStruct is a single leaf branch with nothing selected. The ExclusiveList
' strings tie the entries together, so the default-behaviour, countdown, exclude and boot-check
' switches cannot be chosen together.
Option Strict On

Module ChkNTFS
    Public Function InitializeChkNTFSData() As Form1.MyListviewItemsStruct
        Dim MyListview As New Form1.MyListviewItemsStruct

        With MyListview
            ' Count drives the ReDim below, so adding an item means raising Count and giving the
            ' new item the next Index and slot. For example, Count = 6 yields slots 0 to 5, with
            ' Help in slot 5.
            .Count = 6 'Number of items in listview
            ReDim .Item(.Count - 1) 'zero is the first array so - 1
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 stands for no selection, since real item indices start at 0.
            .CurrentlySelectedItem = -1
            'Volume
            Dim Volume As New Form1.MyListviewItemStruct
            With Volume
                .Index = 0
                .NameText = "Volume"
                ' ExclusiveList holds dash-terminated tokens. Here the volume entry excludes /d
                ' and /t but can still be combined with /x and /c.
                .ExclusiveList = "/d-/t-"
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog  'this brings up the browse volumes dialog
                .InputControlType = 1  ' this item has a textbox below it.
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 6
            End With
            .Item(0) = Volume

            'DefaultBehaviour
            Dim DefaultBehaviour As New Form1.MyListviewItemStruct
            With DefaultBehaviour
                .Index = 1
                .NameText = "DefaultBehaviour"
                .Switch = "/d"
                .InputControlType = 2
                ' Each exclusion in these lists appears on both items of the pair; for example, /x
                ' lists /d and /d lists /x. A new conflict therefore needs entering on both sides.
                .ExclusiveList = "-volume-/t-/x-/c-"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            .Item(1) = DefaultBehaviour

            'InitiationCountdownTime
            Dim InitiationCountdownTime As New Form1.MyListviewItemStruct
            With InitiationCountdownTime
                .Index = 2
                .NameText = "InitiationCountdownTime"
                .Switch = "/t"
                .ExclusiveList = "-volume-/d-/x-/c-"          '/d = default configutation
                ' Unlike the other entries, the ":" separator is kept in TextboxOnlySwitch rather
                ' than in Switch, and ConcatenateTextValueToPrevText is set alongside it.
                .TextboxOnlySwitch = ":"
                .InputControlType = 6
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            .Item(2) = InitiationCountdownTime

            'ExcludeDrive
            Dim ExcludeDrive As New Form1.MyListviewItemStruct
            With ExcludeDrive
                .Index = 3
                .NameText = "ExcludeDrive"
                .Switch = "/x"
                .InputControlType = 2
                .ExclusiveList = "/d-/t-/c-" 'the ExclusiveList variable prevents two or more incompatible commands from being issued. For example, /d and /x are incompatible and should not be issued together.
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 2
            End With
            .Item(3) = ExcludeDrive

            'CheckAtBoot
            Dim CheckAtBoot As New Form1.MyListviewItemStruct
            With CheckAtBoot
                .Index = 4
                .NameText = "CheckAtBoot"
                .Switch = "/c"
                .InputControlType = 2
                .ExclusiveList = "/d-/t-/x-"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            .Item(4) = CheckAtBoot

            'Help
            Dim Help As New Form1.MyListviewItemStruct
            With Help
                .Index = 5
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxID values in this list run from 2 to 7 with none repeated, and Help takes
                ' the highest.
                .SyntaxID = 7
            End With
            .Item(5) = Help
        End With

        Return MyListview
    End Function
End Module
