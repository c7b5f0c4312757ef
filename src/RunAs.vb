' Builds the eight-entry option list for the runas command and rebuilds it on every call, since
' nothing is cached, unlike the GPResult list. Entries are written directly into their slots of a
' fixed 0 to 7 array through the function's own return variable, ending with the help entry.
Option Compare Text
Option Strict On
Option Explicit On
Imports CommandXpress.Form1
Module RunAs
    Public Function InitializeRunAsData() As MyListviewItemsStruct
        InitializeRunAsData.Count = 8
        InitializeRunAsData.Item = New MyListviewItemStruct(7) {}
        InitializeRunAsData.ExtractDataOfSelectedItemOnly = False
        InitializeRunAsData.IsEndOfBranch = True
        InitializeRunAsData.CurrentlySelectedItem = -1
        InitializeRunAsData.ParentName = "RunAs"

        With InitializeRunAsData.Item(0)
            .Index = 0
            .NameText = "User"
            .Switch = "/user:"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            ' Index and SyntaxID orders differ here. User and Program sit at Index 0 and 1 but
            ' carry SyntaxID 7 and 8, after the flag entries numbered 2 to 6, and Help takes 9.
            .SyntaxID = 7
        End With

        With InitializeRunAsData.Item(1)
            .Index = 1
            .NameText = "Program"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            ' User and Program share color group 4; the remaining option entries use group 1.
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .SyntaxID = 8
        End With

        With InitializeRunAsData.Item(2)
            .Index = 2
            .NameText = "LoadUserProfile"
            ' As with GPResult's OutputDetail, this entry has no Switch of its own.
            ' ForceTextValueAsSwitch is set, and the combo items hold the full switches /profile
            ' and /noprofile.
            .ForceTextValueAsSwitch = True
            .InputControlType = InputControlTypeEnum.EditableComboBox
            ' ReDim to upper bound 1 gives the two slots that Count = 2 describes. Here the array
            ' is sized before Count is set, the reverse of the GPResult order, with the same
            ' result.
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Yes"
            .ComboBoxItems.Item(0).Switch = "/profile"
            .ComboBoxItems.Item(1).NameText = "No"
            .ComboBoxItems.Item(1).Switch = "/noprofile"
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 2
        End With

        With InitializeRunAsData.Item(3)
            .Index = 3
            .NameText = "UseCurrentEnvironment"
            .Switch = "/env"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
        End With

        With InitializeRunAsData.Item(4)
            .Index = 4
            .NameText = "NetOnly"
            .Switch = "/netonly"
            ' NetOnly and SaveCredentials name each other's Switch in ExclusiveList, each followed
            ' by a hyphen.
            .ExclusiveList = "/savecred-"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With
        With InitializeRunAsData.Item(5)
            .Index = 5
            .NameText = "SaveCredentials"
            .Switch = "/savecred"
            .ExclusiveList = "/netonly-"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With

        With InitializeRunAsData.Item(6)
            .Index = 6
            .NameText = "SmartCard"
            .Switch = "/smartcard"
            .InputControlType = InputControlTypeEnum.CheckBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
        End With

        With InitializeRunAsData.Item(7)
            .Index = 7
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With
    End Function
End Module
