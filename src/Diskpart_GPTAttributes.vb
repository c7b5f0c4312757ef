' Builds a one-entry list, ending its branch and with nothing selected, that holds the required
' Attributes value item.
Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_GPTAttributes
    Public Function InitializeDiskpartGPTAttributesData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        ' With Count = 1 the ReDim bound is 0.
        myTmpListviewItems.Count = 1
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = False
        myTmpListviewItems.IsEndOfBranch = True
        myTmpListviewItems.CurrentlySelectedItem = -1

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 0
        myTmpListviewItem.NameText = "Attributes"
        myTmpListviewItem.Switch = "attributes="
        ' This is the only item of InputControlType 1 in these lists that does not set
        ' QuoteIfSpace, so that flag stays at its default False.
        myTmpListviewItem.ConcatenateTextValueToPrevText = True
        myTmpListviewItem.InputControlType = 1
        ' This sole entry is the only item in the list marked as required.
        myTmpListviewItem.IsRequired = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 4
        myTmpListviewItems.Item(0) = myTmpListviewItem

        InitializeDiskpartGPTAttributesData = myTmpListviewItems
    End Function

End Module
