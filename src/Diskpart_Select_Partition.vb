' Builds the one-field leaf table for the Partition branch of Diskpart select: a required text box
' under the switch text partition=.
Option Compare Text

Module Diskpart_Select_Partition

    Function InitializeDiskpartSelectPartitionData() As Form1.MyListviewItemsStruct

        With InitializeDiskpartSelectPartitionData
            .Count = 1
            ReDim .Item(0)
            .ExtractDataOfSelectedItemOnly = False
            ' The table is marked as a branch end, and its only item sets no SubListviewItems, so
            ' nothing hangs below it.
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1


            With .Item(0)
                .Index = 0
                .NameText = "Partition"
                .Switch = "partition="
                .ConcatenateTextValueToPrevText = True
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

        End With


    End Function



End Module
