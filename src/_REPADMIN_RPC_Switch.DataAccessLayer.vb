' Supplies the shared /rpc checkbox switch. It fills slot 7 of the shared table once and returns
' that slot on each call.
Imports CommandXpress.CommonVariables
Module _RepAdmin_RPC_Shared_Switch
    Function InitializeRepAdminRPCSharedSwitchData() As Form1.MyListviewItemStruct
        Static bIsAllSet As Boolean = True

        If bIsAllSet = True Then
            ' Index 2 matches the third slot the RepAdmin list builders store this at, after user
            ' and password. SyntaxID 22 sits between password's 21 and LDAP's 23.
            Form1.MyListviewItemStruct.SharedItems.Item(07).Index = 02
            Form1.MyListviewItemStruct.SharedItems.Item(07).NameText = "RPC"
            Form1.MyListviewItemStruct.SharedItems.Item(07).Switch = "/rpc"
            Form1.MyListviewItemStruct.SharedItems.Item(07).SharedItemIndex = 07      'What NTDSUtility function does this item belong to ?
            Form1.MyListviewItemStruct.SharedItems.Item(07).InputControlType = 02   'Check Box
            Form1.MyListviewItemStruct.SharedItems.Item(07).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            Form1.MyListviewItemStruct.SharedItems.Item(07).SyntaxID = 22
            bIsAllSet = False
        End If
        InitializeRepAdminRPCSharedSwitchData = Form1.MyListviewItemStruct.SharedItems.Item(07)
    End Function
End Module
