' Supplies the shared CSV checkbox switch. It fills slot 9 of the shared item table on the first
' call only and returns that slot on every call.
Imports CommandXpress.CommonVariables
Module _RepAdmin_CSV_Shared_Switch
    Function InitializeRepAdminCSVSharedSwitchData() As Form1.MyListviewItemStruct
        ' Starts True and is cleared after the first fill, so later calls skip the assignments and
        ' return whatever slot 9 then holds.
        Static bIsAllSet As Boolean = True

        If bIsAllSet = True Then
            Form1.MyListviewItemStruct.SharedItems.Item(09).Index = 04
            Form1.MyListviewItemStruct.SharedItems.Item(09).NameText = "CSV"
            Form1.MyListviewItemStruct.SharedItems.Item(09).Switch = "/csv"
            Form1.MyListviewItemStruct.SharedItems.Item(09).SharedItemIndex = 09      'What NTDSUtility function does this item belong to ?
            Form1.MyListviewItemStruct.SharedItems.Item(09).InputControlType = 02   'Check Box
            Form1.MyListviewItemStruct.SharedItems.Item(09).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            Form1.MyListviewItemStruct.SharedItems.Item(09).SyntaxID = 24
            bIsAllSet = False
        End If
        InitializeRepAdminCSVSharedSwitchData = Form1.MyListviewItemStruct.SharedItems.Item(09)
    End Function

End Module
