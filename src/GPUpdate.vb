' Builds and returns the seven option rows for the GPUpdate branch in a local
' MyListviewItemsStruct: a Target combo, four check boxes, a wait-time text box and a Help row.
' Each row is filled in a local and copied into the slot named by its hard-coded Index, so Index
' and slot must be kept equal by hand when rows are added or moved. Three rows list one another's
' switches in ExclusiveList.
Option Explicit On
Option Strict On
Imports System
Imports Microsoft.Win32
Module GPUpdate

    Function InitializeGPUpdateData() As Form1.MyListviewItemsStruct

        Dim MyData As Form1.MyListviewItemsStruct

        With MyData
            .Count = 7
            ' Sizing from Count gives slots 0 to 6. Each row still writes to a literal slot, so
            ' lowering Count without removing rows would make the .Item(6) assignment raise an
            ' index-out-of-range error.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            Dim myTargetItem As New Form1.MyListviewItemStruct
            With myTargetItem
                .Index = 0
                .NameText = "Target"
                ' /Target: ends in a colon and sets ConcatenateTextValueToPrevText, as /wait: does
                ' below. These two are the only rows here with that flag.
                .Switch = "/Target:"
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Computer"
                ' Combo entries keep the display label in NameText and the lower-case text in
                ' Switch, for example User maps to user.
                .ComboBoxItems.Item(0).Switch = "computer"
                .ComboBoxItems.Item(1).NameText = "User"
                .ComboBoxItems.Item(1).Switch = "user"
                .InputControlType = InputControlTypeEnum.ComboBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 3
            End With
            .Item(0) = myTargetItem

            Dim mySyncriItem = New Form1.MyListviewItemStruct
            With mySyncriItem
                .Index = 1
                .NameText = "ReapplyAllPolicySettings"
                .Switch = "/force"
                .InputControlType = InputControlTypeEnum.CheckBox
                ' ExclusiveList entries are switch strings, each ended by a dash. /force and
                ' /wait: each list /sync-, and /sync lists /force-/wait:-, so every relation is
                ' recorded on both sides.
                .ExclusiveList = "/sync-"
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4

            End With
            .Item(1) = mySyncriItem

            Dim myWaitForPolicyProcessingSecondsItem = New Form1.MyListviewItemStruct
            With myWaitForPolicyProcessingSecondsItem
                .Index = 2
                .NameText = "WaitForPolicyProcessing(seconds)"
                .Switch = "/wait:"
                .ExclusiveList = "/sync-"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            .Item(2) = myWaitForPolicyProcessingSecondsItem

            Dim myLogoffAfterPolicyRefreshItem = New Form1.MyListviewItemStruct
            With myLogoffAfterPolicyRefreshItem
                .Index = 3
                .NameText = "LogoffAfterPolicyRefresh"
                .Switch = "/logoff"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            .Item(3) = myLogoffAfterPolicyRefreshItem

            Dim myRebootAfterPolicyRefreshItem = New Form1.MyListviewItemStruct
            With myRebootAfterPolicyRefreshItem
                .Index = 4
                .NameText = "RebootAfterPolicyRefresh"
                .Switch = "/boot"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(4) = myRebootAfterPolicyRefreshItem

            Dim mySynchronizeNextForegroundPolicyItem = New Form1.MyListviewItemStruct
            With mySynchronizeNextForegroundPolicyItem
                .Index = 5
                .NameText = "SynchronizeNextForegroundPolicy"
                .Switch = "/sync"
                .InputControlType = InputControlTypeEnum.CheckBox
                .ExclusiveList = "/force-/wait:-"
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            .Item(5) = mySynchronizeNextForegroundPolicyItem

            Dim HelpItem = New Form1.MyListviewItemStruct
            With HelpItem
                .Index = 6
                .NameText = "Help"
                ' Help sets no InputControlType and is the only row here with ExecuteOnDBLClick
                ' and IsHelpItem.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
            .Item(6) = HelpItem

        End With

        ' The filled structure goes back to the caller. Unlike the DSRM branch, nothing is written
        ' into the shared tree, and ParentName is left unset.
        Return MyData
    End Function

End Module
