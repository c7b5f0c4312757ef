' Fills the "Netsh Interface IPv6 Add PrefixPolicy" node of the shared command tree in place, at
' index path 7, 3, 4, 1, 3. The node holds five entries: three required text-box parameters, an
' optional two-choice store selector and a help entry, with SyntaxID values running from 7 to 11.
' The array must be sized before the With .Item blocks run, because they index into it.
Option Compare Text
Option Strict Off
Option Explicit On

Module IPv6_IPv6_Add_PrefixPolicy


    Public Function InitializeNetshInterfaceIPv6IPv6AddPrefixPolicyData() As Form1.MyListviewItemsStruct


        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems. _
            Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems
            .Count = 5
            ' Count 5 gives Item(0) to Item(4). Raising Count without adding a With block leaves a
            ' default item, and an index beyond Count - 1 raises IndexOutOfRangeException.
            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface IPv6 Add PrefixPolicy"

            With .Item(0)
                .Index = 0
                .NameText = "Prefix"
                .Switch = "prefix="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Precedence"
                .Switch = "precedence="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "Label"
                .Switch = "label="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            ' Store never sets IsRequired, so it stays False after the ReDim. It is the only
            ' non-help entry here that is not required.
            With .Item(3)
                .Index = 3
                .NameText = "Store"
                .Switch = "store="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

                ' ComboBoxItems gets a fresh two-element array before its fields are written.
                ' ComboBoxItems.Count is then set by hand to 2 and must match that length. Each
                ' entry pairs display text with a switch value, for example "Persistent" with
                ' "persistent".
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct() {New Form1.MyComboBoxItemStruct, New Form1.MyComboBoxItemStruct}

                .ComboBoxItems.Count = 2

                .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
                .ComboBoxItems.Item(0).Switch = "active"
                .ComboBoxItems.Item(1).NameText = "Persistent"
                .ComboBoxItems.Item(1).Switch = "persistent"

                .SyntaxID = 10

            End With

            ' The help entry is placed last, at Count - 1 = 4. It uses the help background colour
            ' and the "/?" switch instead of an input control.
            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 11
            End With
        End With


    End Function
End Module
