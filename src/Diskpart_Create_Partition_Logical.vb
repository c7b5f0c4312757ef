' Builds the two-entry option list for diskpart's create partition logical step: optional "size="
' and "offset=" values, each typed into its own textbox. The settings are identical to those of
' the efi and extended builders.
Option Strict On

Module Diskpart_Create_Partition_Logical
    Public Function InitializeDiskpartCreatePartitionLogicalData() As Form1.MyListviewItemsStruct
        Dim MyListview As New Form1.MyListviewItemsStruct

        With MyListview
            ' After the ReDim, slots 0 and 1 exist, and each entry's Index must equal the slot it
            ' is stored in.
            .Count = 2 '<--- Number of items in listview
            ReDim .Item(.Count - 1) 'zero is the first array so - 1
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            'Size
            Dim Size As New Form1.MyListviewItemStruct
            With Size
                .Index = 0
                .NameText = "Size"
                .Switch = "size="
                .ConcatenateTextValueToPrevText = True
                .InputControlType = 1  ' this item has a textbox below it.
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            .item(0) = Size

            'Offset
            Dim Offset As New Form1.MyListviewItemStruct
            With Offset
                .Index = 1
                .NameText = "Offset"
                ' Neither value is marked required, and SyntaxIDs 6 and 7 match those used for
                ' size and offset in the other partition builders.
                .Switch = "offset="
                .ConcatenateTextValueToPrevText = True
                .InputControlType = 1  ' this item has a textbox below it.
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .item(1) = Offset
        End With

        Return MyListview
    End Function
End Module
