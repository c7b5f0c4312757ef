' Defines the parameters for the restore policy examples command: one required release choice
' picked from a two-entry combo list, and a Help item. The table is marked as the end of its
' branch, with no item selected at the start.
Option Compare Text
Module IPSecurity_Static_RestorePolicyExamples
    Function InitializeNetshIPSecurityStaticRestorePolicyExamplesData() As Form1.MyListviewItemsStruct
        With InitializeNetshIPSecurityStaticRestorePolicyExamplesData
            .Count = 2
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Static RestorePolicyExamples"


            With .Item(0)
                .Index = 0
                .NameText = "Release"
                .Switch = "release="
                ' Type 4 is paired with a filled ComboBoxItems list, as in the yes/no items
                ' elsewhere.
                .InputControlType = 4
                .QuoteIfSpace = True
                .IsRequired = True
                ' Upper bound 1 makes two slots, matching the Count of 2 set on the next line.
                ' Each slot pairs display text with its switch value.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Windows 2000"
                .ComboBoxItems.Item(0).Switch = "win2K"
                .ComboBoxItems.Item(1).NameText = "Windows 2003"
                .ComboBoxItems.Item(1).Switch = "Win2003"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
        End With
    End Function
End Module
