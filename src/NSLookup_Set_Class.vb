' Builds a one-row leaf list whose sole "Setting" entry is required and carries
' ConcatenateTextValueToPrevText, a flag no other list in these files sets.
Option Compare Text

Imports VB = Microsoft.VisualBasic

Module NSLookup_Set_Class
    Public Function InitializeNSLookupSetClassData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        tmp.Count = 1
        ReDim tmp.Item(0)
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        tmp.CurrentlySelectedItem = -1

        Dim settingItem As Form1.MyListviewItemStruct
        settingItem.Index = 0
        settingItem.NameText = "Setting"
        settingItem.InputControlType = 1
        settingItem.IsRequired = True
        ' Set only in this builder; every other row in these files leaves this flag unassigned.
        settingItem.ConcatenateTextValueToPrevText = True
        settingItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        settingItem.SyntaxID = 4
        tmp.Item(0) = settingItem
        Return tmp
    End Function
End Module
