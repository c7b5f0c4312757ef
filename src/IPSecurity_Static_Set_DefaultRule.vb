' Builds the parameter table for setting a policy's default response rule: eight items ending in
' Help, with SyntaxID running from 7 to 14 alongside the index. Only Policy is required. QMPFS,
' Activate and Kerberos are combo items that reuse the shared yesNoCombo_ list. QMSecMethods, the
' preshared key and the root CA are free-text fields, quoted when they contain a space. Because
' this is an end-of-branch table, data can come from more than the selected item.
Option Compare Text
Imports Microsoft.Win32
Imports System.Math

Module IPSecurity_Static_Set_DefaultRule
    Function InitializeNetshIPSecurityStaticSetDefaultRuleData() As Form1.MyListviewItemsStruct
        With InitializeNetshIPSecurityStaticSetDefaultRuleData
            .Count = 8
            ' Count 8 resizes the array to indexes 0 to 7, so Help sits at index 7.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Static Set DefaultRule"


            With .Item(0)
                .Index = 0
                .NameText = "Policy"
                .Switch = "policy="
                .InputControlType = 1
                .QuoteIfSpace = True
                ' No other item in this table sets IsRequired, so every setting after the policy
                ' name is optional.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "QMPFS"
                .Switch = "qmpfs="
                .InputControlType = 4
                .QuoteIfSpace = True
                ' Yes/no items take their choices from the shared yesNoCombo_ instead of a local
                ' list.
                .ComboBoxItems = yesNoCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "Activate"
                .Switch = "activate="
                ' Activate and Kerberos omit QuoteIfSpace; among the yes/no items, only QMPFS sets
                ' it.
                .InputControlType = 4
                .ComboBoxItems = yesNoCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(3)
                .Index = 3
                .NameText = "QMSecMethods"
                .Switch = "qmsecmethods="
                ' QMSecMethods takes its value as one free-text entry, quoted if it holds a space.
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Kerberos"
                .Switch = "kerberos="
                .InputControlType = 4
                .ComboBoxItems = yesNoCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            With .Item(5)
                .Index = 5
                .NameText = "PresharedKey"
                ' The displayed name is PresharedKey, but the switch is the shorter psk=.
                .Switch = "psk="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 12
            End With

            With .Item(6)
                .Index = 6
                .NameText = "RootCA"
                .Switch = "rootca="
                ' RootCA is plain text input, with no browse dialog and no combo list.
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 13
            End With

            With .Item(7)
                .Index = 7
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 14
            End With

        End With
    End Function
End Module
