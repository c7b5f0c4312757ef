Option Compare Text
Module RemoteAccess_AAAA_Set_AccoProvider
    ''' <summary>
    ''' Builds the final item set for "Netsh RemoteAccess AAAA Set Acco": a required "provider="
    ''' combo whose three choices are defined locally, plus a "/?" help entry.
    ''' </summary>
    Public Function InitializeNetshRemoteAccessAAAASetAccoProviderData() As Form1.MyListviewItemsStruct
        'Initialize main listview
        With InitializeNetshRemoteAccessAAAASetAccoProviderData
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess AAAA Set Acco"

            With .Item(0)
                .Index = 0
                .NameText = "Provider"
                .Switch = "provider="
                .InputControlType = 4
                .QuoteIfSpace = True
                .IsRequired = True
                ' Unlike the sets that assign enabledDisabledCombo_, the choices are filled in
                ' place. Count = 3 pairs with ReDim upper bound 2, giving indices 0 to 2. Each
                ' choice holds a NameText and a Switch, and the switch is the lowercase form of
                ' its NameText; for example, "Radius" gives "radius".
                .ComboBoxItems.Count = 3
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Item(0).NameText = "Windows"
                .ComboBoxItems.Item(0).Switch = "windows"

                .ComboBoxItems.Item(1).NameText = "Radius"
                .ComboBoxItems.Item(1).Switch = "radius"

                .ComboBoxItems.Item(2).NameText = "None"
                .ComboBoxItems.Item(2).Switch = "none"

                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With
        End With
    End Function
End Module
