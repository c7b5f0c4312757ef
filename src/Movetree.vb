' Builds and returns the nine option rows for the Movetree branch: an Operation combo, server and
' subtree text boxes, credential text boxes, a Verbose check box and Help. Rows go into literal
' slots that match their hard-coded Index, and SyntaxID rises by one, from 3 at slot 0 to 11 at
' slot 8. Four rows are marked IsRequired: Operation, both server rows and the destination subtree
' row, but not the source subtree row.
Option Explicit On
Option Strict On
Imports System
Imports Microsoft.Win32
Module Movetree

    Function InitializeMovetreeData() As Form1.MyListviewItemsStruct

        Dim MyData As Form1.MyListviewItemsStruct

        With MyData
            .Count = 9
            ' ReDim to Count - 1 gives slots 0 to 8 for the nine rows. Each row writes to a
            ' literal slot, so Count must stay at least 9 or .Item(8) goes out of range.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            Dim myOperationItem = New Form1.MyListviewItemStruct
            With myOperationItem
                .Index = 0
                ' Operation sets no Switch of its own. Its switch text comes only from the four
                ' combo entries, with ForceTextValueAsSwitch set, the same pattern as the DSRM
                ' Input/OutputFormat row.
                .NameText = "Operation"
                ' ReDim .Item(3) yields entries 0 to 3, matching Count = 4. For example, choosing
                ' Continue selects entry 2, whose Switch is /continue.
                ReDim .ComboBoxItems.Item(3)
                .ComboBoxItems.Count = 4
                .ComboBoxItems.Item(0).NameText = "Start"
                .ComboBoxItems.Item(0).Switch = "/start"
                .ComboBoxItems.Item(1).NameText = "StartWithoutChecking"
                .ComboBoxItems.Item(1).Switch = "/startnocheck"
                .ComboBoxItems.Item(2).NameText = "Continue"
                .ComboBoxItems.Item(2).Switch = "/continue"
                .ComboBoxItems.Item(3).NameText = "Check"
                .ComboBoxItems.Item(3).Switch = "/check"
                .ForceTextValueAsSwitch = True
                .InputControlType = InputControlTypeEnum.ComboBox
                .IsRequired = True
                ' Operation alone uses colour group 3. The server and subtree rows use group 1,
                ' and the credential and Verbose rows use group 2.
                .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 3
            End With
            .Item(0) = myOperationItem

            Dim mySourceServerItem = New Form1.MyListviewItemStruct
            With mySourceServerItem
                .Index = 1
                .NameText = "SourceServerFQPrimaryDNSName"
                .Switch = "/s"
                .InputControlType = InputControlTypeEnum.TextBox
                ' The server and subtree DN rows set QuoteIfSpace; the username and password rows
                ' below do not.
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            .Item(1) = mySourceServerItem

            Dim myDestinationServerItem = New Form1.MyListviewItemStruct
            With myDestinationServerItem
                .Index = 2
                .NameText = "DestinationServerFQPrimaryDNSName"
                .Switch = "/d"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            .Item(2) = myDestinationServerItem

            Dim mySourceSubtreeItem = New Form1.MyListviewItemStruct
            With mySourceSubtreeItem
                .Index = 3
                .NameText = "SourceSubtreeRootDN"
                ' This is the only server or DN row without IsRequired, so the source subtree can
                ' be left empty while its destination counterpart cannot.
                .Switch = "/sdn"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            .Item(3) = mySourceSubtreeItem

            Dim myDestinationSubtreeItem = New Form1.MyListviewItemStruct
            With myDestinationSubtreeItem
                .Index = 4
                .NameText = "DestinationSubtreeRootDN"
                .Switch = "/ddn"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(4) = myDestinationSubtreeItem

            Dim myUsernameItem = New Form1.MyListviewItemStruct
            With myUsernameItem
                .Index = 5
                ' VB string literals do not treat the backslash as an escape, so this label
                ' displays exactly as Domain\Username.
                .NameText = "Domain\Username"
                .Switch = "/u"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 8
            End With
            .Item(5) = myUsernameItem

            Dim myPasswordItem = New Form1.MyListviewItemStruct
            With myPasswordItem
                .Index = 6
                .NameText = "Password"
                .Switch = "/p"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 9
            End With
            .Item(6) = myPasswordItem

            Dim myVerboseItem = New Form1.MyListviewItemStruct
            With myVerboseItem
                .Index = 7
                .NameText = "Verbose"
                .Switch = "/verbose"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 10
            End With
            .Item(7) = myVerboseItem

            Dim helpItem = New Form1.MyListviewItemStruct
            With helpItem
                ' Help is the last row at slot 8. As in the other branches, it sets no
                ' InputControlType and relies on ExecuteOnDBLClick and IsHelpItem.
                .Index = 8
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 11
            End With
            .Item(8) = helpItem

        End With

        ' Rows left unset keep their default field values, since only the listed properties are
        ' assigned in each With block.
        Return MyData
    End Function
End Module
