' Builds the Net Print Job field list: an optional computer name, a required job number, an Action
' combo box and a help entry. The Action entry carries its choices as a nested list of display
' names paired with switches.
Option Compare Text
Option Explicit On
Option Strict On

Module Net_Print_Job
    Public Function InitializeNetPrintJobData() As Form1.MyListviewItemsStruct
        With InitializeNetPrintJobData
            .Count = 4
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net Print Job"
            With .Item(0)
                .Index = 0
                .NameText = "ComputerName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetPrintJo_4_SWITCH_TextBox
            End With
            With .Item(1)
                .Index = 1
                .NameText = "JobNumber"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetPrintJo_5_SWITCH_TextBox
            End With
            With .Item(2)
                .Index = 2
                .NameText = "Action"
                .Switch = ""
                .InputControlType = InputControlTypeEnum.ComboBox
                ' Action's own Switch is empty and it is flagged with ForceTextValueAsSwitch. Each
                ' choice below pairs a shown name with a switch text, for example Hold with /hold.
                .ForceTextValueAsSwitch = True
                .ComboBoxItems.Count = 3
                ' The nested list uses the same Count-then-ReDim order as the outer list: Count 3
                ' gives choice slots 0 to 2.
                ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                .ComboBoxItems.Item(0).NameText = "Hold"
                .ComboBoxItems.Item(0).Switch = "/hold"
                .ComboBoxItems.Item(1).NameText = "Release"
                .ComboBoxItems.Item(1).Switch = "/release"
                .ComboBoxItems.Item(2).NameText = "Delete"
                .ComboBoxItems.Item(2).Switch = "/delete"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetPrintJo_6_SWITCH_Combobox
            End With
            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "help Print Job"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = enumSyntaxTypeID.StandardHelpSwitch_1
            End With
        End With
    End Function
End Module
