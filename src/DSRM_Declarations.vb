' Fills the DSRM branch of the shared command tree with twelve option rows. Each row holds a
' switch text, an input control kind, a colour group and a SyntaxID. The rows are written straight
' into the sub-list at ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(5), not into a
' local structure, so both of those parent slots must already exist when this runs. Pos_DSRM goes
' up by one after each row, so every row's Index equals the array slot it is stored in.
Option Explicit On
Option Strict On
Imports System
Imports Microsoft.Win32

Module DSRM_Declarations
    Function InitializeDSRMData() As Form1.MyListviewItemsStruct

        Dim Pos_DSRM As Integer

        ' Count and the ReDim bound must agree: ReDim .Item(11) creates slots 0 through 11. That
        ' matches Count = 12 and the twelve rows added below, from ObjectDN at slot 0 to Help at
        ' slot 11.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(5).SubListviewItems
            .Count = 12
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the 0 to 11 slot range, so it refers to no row.
            .CurrentlySelectedItem = -1
            .ParentName = "DSRM"
            ReDim .Item(11)

            Pos_DSRM = 0
            ' The first row is edited in place on the default slot that ReDim just created. Every
            ' later row is built in a local and then copied into its slot. In both cases the slot
            ' and the Index come from Pos_DSRM.
            With .Item(Pos_DSRM)
                .NameText = "ObjectDN(s)"
                .Index = Pos_DSRM
                .InputControlType = InputControlTypeEnum.TextBox
                ' Rows share a background colour by group: ObjectDN uses group 1; NoPrompt,
                ' Subtree and Exclude use group 2; Server, Domain, RemoteUserName and
                ' RemotePassword use group 4; ContinuousMode, QuietMode and Input/OutputFormat use
                ' group 5; Help has its own help colour.
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                ' QuoteIfSpace is set on each text-box row in this branch (ObjectDN, Server,
                ' Domain, RemoteUserName, RemotePassword) and on no check-box row.
                .QuoteIfSpace = True
                .SyntaxID = 3
                ' ObjectDN is the only row in this branch marked IsRequired.
                .IsRequired = True
            End With
            Pos_DSRM += 1

            Dim MyNoPromptItem = New Form1.MyListviewItemStruct
            With MyNoPromptItem
                .NameText = "NoPrompt"
                ' Check-box rows carry a complete switch such as -noprompt and no ExclusiveList or
                ' QuoteIfSpace setting.
                .Switch = "-noprompt"
                .Index = Pos_DSRM
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 4
            End With
            .Item(Pos_DSRM) = MyNoPromptItem
            Pos_DSRM += 1

            Dim MySubtreeItem = New Form1.MyListviewItemStruct
            With MySubtreeItem
                .NameText = "Subtree"
                .Switch = "-subtree"
                .Index = Pos_DSRM
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 5
            End With
            .Item(Pos_DSRM) = MySubtreeItem
            Pos_DSRM += 1

            Dim MyExcludeItem = New Form1.MyListviewItemStruct
            With MyExcludeItem
                .NameText = "Exclude"
                .Switch = "-exclude"
                .Index = Pos_DSRM
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 6
            End With
            .Item(Pos_DSRM) = MyExcludeItem
            Pos_DSRM += 1

            Dim MyServerItem = New Form1.MyListviewItemStruct
            With MyServerItem
                .NameText = "Server"
                .Switch = "-s"
                .Index = Pos_DSRM
                .InputControlType = InputControlTypeEnum.TextBox
                ' ExclusiveList holds other rows' switches, each followed by a dash. Server lists
                ' -d and Domain lists -s, so the two rows name each other.
                .ExclusiveList = "-d-"
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                ' SyntaxID rises with each row from 3, but skips 7 between Exclude (6) and Server
                ' (8).
                .SyntaxID = 8
            End With
            .Item(Pos_DSRM) = MyServerItem
            Pos_DSRM += 1

            Dim MyDomainItem = New Form1.MyListviewItemStruct
            With MyDomainItem
                .NameText = "Domain"
                .Switch = "-d"
                .Index = Pos_DSRM
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveList = "-s-"
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 9
            End With
            .Item(Pos_DSRM) = MyDomainItem

            Pos_DSRM += 1

            Dim MyRemoteUserNameItem = New Form1.MyListviewItemStruct
            With MyRemoteUserNameItem
                .NameText = "RemoteUserName"
                .Switch = "-u"
                .Index = Pos_DSRM
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 10
            End With
            .Item(Pos_DSRM) = MyRemoteUserNameItem
            Pos_DSRM += 1


            Dim MyRemotePasswordItem = New Form1.MyListviewItemStruct
            With MyRemotePasswordItem
                .NameText = "RemotePassword"
                .Switch = "-p"
                .Index = Pos_DSRM
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 11
            End With
            .Item(Pos_DSRM) = MyRemotePasswordItem
            Pos_DSRM += 1


            Dim MyContinuousModeItem = New Form1.MyListviewItemStruct
            With MyContinuousModeItem
                .NameText = "ContinuousMode"
                .Switch = "-c"
                .Index = Pos_DSRM
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 12
            End With
            .Item(Pos_DSRM) = MyContinuousModeItem
            Pos_DSRM += 1


            Dim MyQuietModeItem = New Form1.MyListviewItemStruct
            With MyQuietModeItem
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = Pos_DSRM
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 13
            End With
            .Item(Pos_DSRM) = MyQuietModeItem
            Pos_DSRM += 1


            Dim MyInputOutputFormatItem = New Form1.MyListviewItemStruct
            With MyInputOutputFormatItem
                .NameText = "Input/OutputFormat"
                ' This row has an empty Switch and sets ForceTextValueAsSwitch, so its only switch
                ' text is in the three combo entries (-uc, -uco, -uci).
                .Switch = ""
                .Index = Pos_DSRM
                .InputControlType = InputControlTypeEnum.ComboBox
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 14
                ' ReDim .Item(2) makes entries 0 to 2, matching ComboBoxItems.Count = 3.
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Count = 3
                .ComboBoxItems.Item(0).NameText = "UC"
                .ComboBoxItems.Item(0).Switch = "-uc"
                .ComboBoxItems.Item(1).NameText = "UCO"
                .ComboBoxItems.Item(1).Switch = "-uco"
                .ComboBoxItems.Item(2).NameText = "UCI"
                .ComboBoxItems.Item(2).Switch = "-uci"

            End With
            .Item(Pos_DSRM) = MyInputOutputFormatItem
            Pos_DSRM += 1

            Dim MyHelpItem = New Form1.MyListviewItemStruct
            With MyHelpItem
                .NameText = "Help"
                ' Help is the only row that sets no InputControlType, and it is flagged
                ' ExecuteOnDBLClick and IsHelpItem. Its switch /? starts with a slash, while the
                ' other switches in this branch start with a dash.
                .Switch = "/?"
                .Index = Pos_DSRM
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .SyntaxID = 15
            End With
            .Item(Pos_DSRM) = MyHelpItem

        End With

    End Function


End Module
