' Supplies the shared Domain\User switch (/u:). It sets slot 5 of the shared table on the first
' call only and returns that slot every time.
Imports CommandXpress.CommonVariables
Module _RepAdmin_User_Shared_Switch

    Function InitializeRepAdminUserSharedSwitchData() As Form1.MyListviewItemStruct
        Static bIsAllSet As Boolean = True

        If bIsAllSet = True Then
            ' Index 0 matches the first slot callers place this switch at. QuoteIfSpace and the
            ' concatenate flag are set the same way as on the password switch, which callers place
            ' directly after this one.
            Form1.MyListviewItemStruct.SharedItems.Item(05).Index = 0
            Form1.MyListviewItemStruct.SharedItems.Item(05).NameText = "Domain\User"
            Form1.MyListviewItemStruct.SharedItems.Item(05).Switch = "/u:"
            Form1.MyListviewItemStruct.SharedItems.Item(05).SharedItemIndex = 05      'What NTDSUtility function does this item belong to ?
            Form1.MyListviewItemStruct.SharedItems.Item(05).InputControlType = 01    'textvalue
            Form1.MyListviewItemStruct.SharedItems.Item(05).QuoteIfSpace = True
            Form1.MyListviewItemStruct.SharedItems.Item(05).ConcatenateTextValueToPrevText = True
            Form1.MyListviewItemStruct.SharedItems.Item(05).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            Form1.MyListviewItemStruct.SharedItems.Item(05).SyntaxID = 20
            bIsAllSet = False
        End If
        InitializeRepAdminUserSharedSwitchData = Form1.MyListviewItemStruct.SharedItems.Item(05)
    End Function
End Module
