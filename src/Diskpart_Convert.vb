Option Strict On

Module Diskpart_Convert
    ''' <summary>
    ''' Unlike the option lists, this level is a choice among four target formats. Each one is a
    ''' leaf run on its own.
    ''' </summary>
    Public Function InitializeDiskpartConvertData() As Form1.MyListviewItemsStruct
        Dim MyListview As New Form1.MyListviewItemsStruct

        With MyListview
            ' ReDim .Item(3) gives slots 0 to 3, matching Count = 4. Change both together.
            ReDim .Item(3)
            .Count = 4
            ' Only the selected target is extracted, so picking one of the four leaves puts just
            ' its switch on the line.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            '--------------------------------------------------------------------------------------------------
            ' Add item:
            .Item(0).NameText = "Basic" '<--- item name is same as gui text.
            .Item(0).Switch = "basic"
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0 'MUST BE SET!
            .Item(0).ExecuteOnDBLClick = True 'Meaning: if the user double clicks this item/command then immediately execute this command.
            ' IsLeaf with no SubListviewItems ends the tree at this item.
            .Item(0).IsLeaf = True

            '--------------------------------------------------------------------------------------------------
            ' Add item:
            .Item(1).NameText = "Dynamic" '<--- item name is same as gui text.
            .Item(1).Switch = "dynamic"
            .Item(1).SyntaxID = 3
            .Item(1).Index = 1 'MUST BE SET!
            .Item(1).ExecuteOnDBLClick = True 'Meaning: if the user double clicks this item/command then immediately execute this command.
            .Item(1).IsLeaf = True

            '--------------------------------------------------------------------------------------------------
            ' Add item:
            .Item(2).NameText = "GPT" '<--- item name is same as gui text.
            .Item(2).Switch = "gpt"
            .Item(2).SyntaxID = 3
            .Item(2).Index = 2 'MUST BE SET!
            .Item(2).ExecuteOnDBLClick = True 'Meaning: if the user double clicks this item/command then immediately execute this command.
            .Item(2).IsLeaf = True

            '--------------------------------------------------------------------------------------------------
            ' Add item:
            .Item(3).NameText = "MBR" '<--- item name is same as gui text.
            .Item(3).Switch = "mbr"
            .Item(3).SyntaxID = 3
            .Item(3).Index = 3 'MUST BE SET!
            .Item(3).ExecuteOnDBLClick = True 'Meaning: if the user double clicks this item/command then immediately execute this command.
            .Item(3).IsLeaf = True
        End With

        Return MyListview
    End Function
End Module
