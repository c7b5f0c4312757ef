' Builds a one-row leaf list with a single required "Name" entry, identical in every field to the
' LServer list.
Option Compare Text

Module NSLookup_Server
    Function InitializeNSLookupServerData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        tmp.Count = 1
        ReDim tmp.Item(0)
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        tmp.CurrentlySelectedItem = -1

        Dim nameItem As Form1.MyListviewItemStruct
        nameItem.Index = 0
        nameItem.NameText = "Name"
        nameItem.InputControlType = 1
        ' Same values as the LServer builder, so changing one without the other makes the two
        ' lists differ.
        nameItem.IsRequired = True
        nameItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        nameItem.SyntaxID = 3
        tmp.Item(0) = nameItem


        Return tmp
    End Function
End Module
