' Fills the sibling leaf node for netsh ipsecurity dynamic set qmpolicy, one slot after the
' mmpolicy node under the same parent in NetCommandsVirtualListviewTree_. It follows the same two
' steps: it sizes and flags the node, then fills five items. It also adds two ComboBox parameters,
' whose fixed choices each pair a displayed name with the text placed after the switch.
Option Compare Text
Option Explicit On
Option Strict On

Module IPSecurity_Dynamic_Set_QMPolicy 'to view netsh ipsecurity dynamic set Qmpolicy help, click: start--> run-->cmd/c netsh ipsecurity dynamic  set Qmpolicy ? 		> c:\Int3.txt

    Public Function InitializeNetshIPSecurityDynamicSetQMPolicyData() As Form1.MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems
            ' This gives five slots, 0 through 4, from ReDim .Item(5 - 1); if Count were set after
            ' the ReDim, the array would be sized from the old value.
            .Count = 5
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Dynamic Set QMPolicy"
        End With


        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems
            With .Item(0)
                .Index = 0
                .NameText = "Name"
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Only Name is marked as required here.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With


            With .Item(1)
                .Index = 1
                .NameText = "Soft"
                .Switch = "soft="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' The choice list's upper bound of 1 must agree with Count 2, which gives slots 0
                ' and 1; for example, "Yes" is displayed and "yes" is the switch text.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "No" : .ComboBoxItems.Item(0).Switch = "no"
                .ComboBoxItems.Item(1).NameText = "Yes" : .ComboBoxItems.Item(1).Switch = "yes"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "PFSGroup"
                .Switch = "pfsgroup="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' Upper bound 4 and Count 5 must stay in step, so adding a group means raising
                ' both and filling the new slot.
                ReDim .ComboBoxItems.Item(4)
                .ComboBoxItems.Count = 5
                .ComboBoxItems.Item(0).NameText = "Group1" : .ComboBoxItems.Item(0).Switch = "grp1"
                .ComboBoxItems.Item(1).NameText = "Group2" : .ComboBoxItems.Item(1).Switch = "grp2"
                .ComboBoxItems.Item(2).NameText = "Group3" : .ComboBoxItems.Item(2).Switch = "grp3"
                .ComboBoxItems.Item(3).NameText = "GroupMM" : .ComboBoxItems.Item(3).Switch = "grpmm"
                .ComboBoxItems.Item(4).NameText = "NoPFS" : .ComboBoxItems.Item(4).Switch = "nopfs"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(3)
                .Index = 3
                .NameText = "QMSecMethods"
                .Switch = "qmsecmethods="
                ' Unlike Soft and PFSGroup, this parameter takes free text, which is quoted when
                ' it holds a space.
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            ' Help stays last, with SyntaxID 11 continuing the 7 to 10 run of the items above, and
            ' has no input control since it is run by double-click.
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
