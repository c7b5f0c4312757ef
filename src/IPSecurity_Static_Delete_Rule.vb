' Describes the parameters of the delete rule command as a flat, end-of-branch table of five
' items: text fields for Name, ID and Policy, an All switch, and a Help item. Name, ID and All
' share the ExclusiveToAll flag, while Policy is exempt from it. Name, ID and Policy are marked
' required. SyntaxID runs from 7 to 11 in step with the item index.
Option Compare Text
Imports Microsoft.Win32
Imports System.Math

Module IPSecurity_Static_Delete_Rule
    Function InitializeNetshIPSecurityStaticDeleteRuleData() As Form1.MyListviewItemsStruct
        With InitializeNetshIPSecurityStaticDeleteRuleData
            .Count = 5
            ' Sizing the array from Count keeps the two in step, so Count 5 gives indexes 0 to 4.
            ReDim .Item(.Count - 1)
            ' Unlike the parent Delete table, this table lets data be gathered from items other
            ' than the selected one.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Static Delete Rule"

            With .Item(0)
                .Index = 0
                .NameText = "Name"
                .Switch = "name="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .ExclusiveToAll = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "ID"
                .Switch = "id="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .ExclusiveToAll = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "All"
                .Switch = "all"
                ' All uses input type 2 instead of the text type 1. It carries no IsRequired flag,
                ' and its switch has no trailing equals sign.
                .InputControlType = 2
                .QuoteIfSpace = True
                .ExclusiveToAll = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(3)
                .Index = 3
                .NameText = "Policy"
                .Switch = "policy="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .ExemptFromExclusiveToAll = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 11
            End With

        End With
    End Function
End Module
