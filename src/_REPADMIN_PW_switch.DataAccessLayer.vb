' Supplies the shared password switch (/pw:) for the RepAdmin input lists. It fills slot 6 of the
' shared table on the first call and returns that slot on every call.
Imports CommandXpress.CommonVariables
Module _RepAdmin_Password_Shared_Switch

    Function InitializeRepAdminPasswordSharedSwitchData() As Form1.MyListviewItemStruct
        ' Cleared after the first fill, so the fields below are set only once per run. Index 1
        ' matches the second position callers store this switch at, right after the user switch.
        Static bIsAllSet As Boolean = True

        If bIsAllSet = True Then
            Form1.MyListviewItemStruct.SharedItems.Item(06).Index = 1
            Form1.MyListviewItemStruct.SharedItems.Item(06).NameText = "Password"
            Form1.MyListviewItemStruct.SharedItems.Item(06).Switch = "/pw:"
            Form1.MyListviewItemStruct.SharedItems.Item(06).SharedItemIndex = 06      'What NTDSUtility function does this item belong to ?
            Form1.MyListviewItemStruct.SharedItems.Item(06).InputControlType = 01    'textvalue
            Form1.MyListviewItemStruct.SharedItems.Item(06).QuoteIfSpace = True
            Form1.MyListviewItemStruct.SharedItems.Item(06).ConcatenateTextValueToPrevText = True
            Form1.MyListviewItemStruct.SharedItems.Item(06).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            Form1.MyListviewItemStruct.SharedItems.Item(06).SyntaxID = 21
            bIsAllSet = False
        End If
        InitializeRepAdminPasswordSharedSwitchData = Form1.MyListviewItemStruct.SharedItems.Item(06)
    End Function
End Module
