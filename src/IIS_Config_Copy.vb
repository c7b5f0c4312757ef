' Builds the argument list for the copy command. The shared server, user and password entries fill
' slots 0 to 2, followed by the target server, target user and target password, with a help entry
' last. The list is a branch end and is attached as the child of the Copy item in the
' configuration list.
Option Compare Text
Module IIS_Config_Copy

    Public Function InitializeIISConfigCopyData() As Form1.MyListviewItemsStruct

        Dim IIS_Config_Copy_COLBUFF As Form1.MyListviewItemsStruct
        IIS_Config_Copy_COLBUFF = New Form1.MyListviewItemsStruct
        With IIS_Config_Copy_COLBUFF
            .Count = 7
            ' Count 7 sizes the array to slots 0 to 6; the seven assignments below fill each slot
            ' once.
            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            ' Server
            .Item(0) = _IIS_Server_Switch.InitializeIISServerSharedSwitchData

            ' User
            .Item(1) = _IIS_User_Shared_Switch.InitializeIISUserSharedSwitchData

            ' Password
            .Item(2) = _IIS_Password_Shared_Switch.InitializeIISPasswordSharedSwitchData

            ' TargetServer
            Dim AddItem As New Form1.MyListviewItemStruct

            With AddItem
                ' Slot and Index agree at 3, and SyntaxID is Index plus three (6). The later
                ' entries follow the same rule, up to Help at Index 6 with SyntaxID 9.
                .Index = 3
                .NameText = "TargetServer"
                .Switch = "/ts"
                .InputControlType = InputControlTypeEnum.TextBox
                ' All three target entries are required, but only TargetServer is flagged
                ' QuoteIfSpace; TargetUser and TargetPassword leave that flag unset.
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            .Item(3) = AddItem

            ' TargetUser
            Dim AddItem2 As New Form1.MyListviewItemStruct

            With AddItem2
                .Index = 4
                .NameText = "TargetUser"
                .Switch = "/tu"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(4) = AddItem2

            ' TargetPassword
            Dim AddItem3 As New Form1.MyListviewItemStruct

            With AddItem3
                .Index = 5
                .NameText = "TargetPassword"
                .Switch = "/tp"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            .Item(5) = AddItem3

            ' Add Help
            Dim AddItemHelp As New Form1.MyListviewItemStruct

            With AddItemHelp
                .Index = 6
                .NameText = "Help"
                ' The help switch names the subcommand, giving /copy /? instead of a bare /?.
                .Switch = "/copy /?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
            .Item(6) = AddItemHelp

        End With

        Return IIS_Config_Copy_COLBUFF

    End Function

End Module
