' Builds the two-entry option list for diskpart's break disk step: a required "disk=" value typed
' into a textbox and an optional "nokeep" flag. The flag carries no value of its own and is shown
' as a plain switch entry.
Option Strict On

Module Diskpart_BreakDisk
    Public Function InitializeDiskpartBreakDiskData() As Form1.MyListviewItemsStruct
        Dim MyListview As New Form1.MyListviewItemsStruct

        With MyListview
            .Count = 2 '<--- Number of items in listview
            ReDim .Item(.Count - 1) 'zero is the first array so - 1
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            'Disk
            Dim Disk As New Form1.MyListviewItemStruct
            With Disk
                .Index = 0
                .NameText = "Disk"
                ' The "=" belongs to the switch text, and ConcatenateTextValueToPrevText is set,
                ' matching the other key= entries in the diskpart lists.
                .Switch = "disk="
                .ConcatenateTextValueToPrevText = True
                .InputControlType = 1  ' this item has a textbox below it.
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            .Item(0) = Disk

            'RetainOneVolumeOnly
            Dim RetainOneVolumeOnly As New Form1.MyListviewItemStruct
            With RetainOneVolumeOnly
                .Index = 1
                .NameText = "RetainOneVolumeOnly"
                ' Unlike the disk entry, this flag uses input control 2 and is not marked
                ' required.
                .Switch = "nokeep"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            .Item(1) = RetainOneVolumeOnly
        End With

        Return MyListview
    End Function
End Module
