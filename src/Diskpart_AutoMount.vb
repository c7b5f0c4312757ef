''' <summary>
''' Builds the option list for diskpart's automount step as one combo-box entry whose three choices
''' each carry their own switch text.
''' </summary>
Module Diskpart_AutoMount
    Public Function InitializeDiskpartAutoMountData() As Form1.MyListviewItemsStruct
        Dim MyListview As New Form1.MyListviewItemsStruct

        With MyListview
            .Count = 1 '<--- Number of items in listview
            ReDim .Item(.Count - 1) 'zero is the first array so - 1
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            'Setting
            Dim Setting As New Form1.MyListviewItemStruct
            With Setting
                .Index = 0
                .NameText = "Setting"
                ' The entry has no Switch of its own. Instead, ComboBoxItems holds the choices,
                ' with NameText for each label and Switch for its lowercase token.
                .InputControlType = 5 'This create a list of switches with values parsed as values.
                ' ComboBoxItems is sized the same way as the outer list: Count first, then ReDim
                ' to Count - 1, giving slots 0 to 2 for three choices.
                .ComboBoxItems.Count = 3
                ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                .ComboBoxItems.Item(0).NameText = "Enable"
                .ComboBoxItems.Item(0).Switch = "enable"

                .ComboBoxItems.Item(1).NameText = "Disable"
                .ComboBoxItems.Item(1).Switch = "disable"

                .ComboBoxItems.Item(2).NameText = "Scrub"
                .ComboBoxItems.Item(2).Switch = "scrub"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            .Item(0) = Setting
        End With

        Return MyListview
    End Function
End Module
