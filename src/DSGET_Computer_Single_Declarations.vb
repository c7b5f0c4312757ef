' Builds the parameter list for one command node in the shared global tree
' ADCommandsVirtualListviewTree_. It writes twelve entries into the node at path 1, 1, 0, 0. Each
' entry gives a label, the switch text, an input control type, a colour group, whether to quote
' values that contain spaces, and a SyntaxID. The node's Count, leaf flag and selection state are
' set first. Then each slot of the array is filled in order.
Option Compare Text

Module DSGET_Computer_Single_Declarations
    Public Function InitializeDSGETComputerSingle() As Form1.MyListviewItemsStruct

        ' Every assignment in this block writes into the node at indices 1, 1, 0, 0 of the global
        ' tree, not into a local copy. Calling the function again overwrites that same node.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems
            ' Count must equal the number of slots that ReDim .Item(11) creates: upper bound 11
            ' gives 12 slots. Adding an entry means raising both values.
            .Count = 12
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' A value of -1 means no entry is selected when the node is first built.
            .CurrentlySelectedItem = -1
            .ParentName = "DSGET Computer"
            ReDim .Item(11)
            ' The first entry has no Switch, so its text box value goes in as a bare argument. It
            ' is the only entry marked IsRequired.
            With .Item(0)
                .NameText = "ComputerDN"
                .Index = 0
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 4
                .IsRequired = True
            End With

            With .Item(1)
                .NameText = "MemberOf"
                .Switch = "-memberof"
                .Index = 1
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 5
            End With

            ' In this file SyntaxID equals Index plus 4 for entries 0 to 10, for example Index 2
            ' gives 6. The help entry breaks that run with 18.
            With .Item(2)
                .NameText = "Expand"
                .Switch = "-expand"
                .Index = 2
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 6
            End With

            With .Item(3)
                .NameText = "Server"
                .Switch = "-s"
                .Index = 3
                .InputControlType = InputControlTypeEnum.TextBox
                ' Server's ExclusiveList holds Domain's switch followed by a dash, and Domain's
                ' list holds Server's. If either switch text changes, update both entries.
                .ExclusiveList = "-d-"
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 7
            End With

            With .Item(4)
                .NameText = "Domain"
                .Switch = "-d"
                .Index = 4
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveList = "-s-"
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With

            With .Item(5)
                .NameText = "RemoteUserName"
                .Switch = "-u"
                .Index = 5
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 9
            End With

            With .Item(6)
                .NameText = "RemotePassword"
                .Switch = "-p"
                .Index = 6
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 10
            End With

            With .Item(7)
                .NameText = "ContinuousMode"
                .Switch = "-c"
                .Index = 7
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 11
            End With

            With .Item(8)
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 8
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 12
            End With

            With .Item(9)
                .NameText = "ListOutput"
                .Switch = "-l"
                .Index = 9
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 13
            End With

            With .Item(10)
                .NameText = "Input/OutputFormat"
                .Switch = ""
                .Index = 10
                ' The combo box has an empty Switch and sets ForceTextValueAsSwitch. Each choice
                ' below carries its own switch text instead.
                .InputControlType = InputControlTypeEnum.ComboBox
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 14
                With .ComboBoxItems
                    ' ReDim .Item(2) creates three slots (UC, UCO, UCI), which matches Count = 3.
                    ReDim .Item(2)
                    .Count = 3
                    .Item(0).NameText = "UC"
                    .Item(0).Switch = "-uc"
                    .Item(1).NameText = "UCO"
                    .Item(1).Switch = "-uco"
                    .Item(2).NameText = "UCI"
                    .Item(2).Switch = "-uci"
                End With

            End With

            ' The help entry sets no InputControlType. It is flagged with IsHelpItem and
            ' ExecuteOnDBLClick, and it uses its own background colour instead of a group colour.
            With .Item(11)
                .NameText = "Help"
                .Switch = "/?"
                .Index = 11
                .IsHelpItem = True
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .SyntaxID = 18
            End With
        End With
    End Function
End Module
