' Builds the single-entry option list for diskpart's add disk step: one required "disk=" value
' entered in a textbox.
Option Strict On

Module Diskpart_AddDisk
    Public Function InitializeDiskpartAddDiskData() As Form1.MyListviewItemsStruct
        Dim MyListview As New Form1.MyListviewItemsStruct

        With MyListview
            ' With Count = 1 the ReDim makes only slot 0, so the Disk entry must use Index 0.
            .Count = 1 '<--- Number of items in listview
            ReDim .item(.Count - 1) 'zero is the first array so - 1
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            'Disk
            Dim Disk As New Form1.MyListviewItemStruct
            With Disk
                .Index = 0
                .NameText = "Disk"
                .Switch = "disk="
                ' The switch already ends in "=", and ConcatenateTextValueToPrevText is set with
                ' it, as in the other key= entries.
                .ConcatenateTextValueToPrevText = True
                .InputControlType = 1  ' this item has a textbox below it.
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            .item(0) = Disk
        End With

        Return MyListview
    End Function
End Module
