' Supplies the shared /ldap checkbox switch. It fills slot 8 of the shared table the first time
' and returns that slot on later calls.
Imports CommandXpress.CommonVariables
Module _RepAdmin_LDAP_Shared_Switch
    Function InitializeRepAdminLDAPSharedSwitchData() As Form1.MyListviewItemStruct
        Static bIsAllSet As Boolean = True

        If bIsAllSet = True Then
            ' Index 3 matches the fourth slot the list builders store it at, between RPC and CSV,
            ' and SyntaxID 23 follows the same order.
            Form1.MyListviewItemStruct.SharedItems.Item(08).Index = 03
            Form1.MyListviewItemStruct.SharedItems.Item(08).NameText = "LDAP"
            Form1.MyListviewItemStruct.SharedItems.Item(08).Switch = "/ldap"
            Form1.MyListviewItemStruct.SharedItems.Item(08).SharedItemIndex = 08      'What NTDSUtility function does this item belong to ?
            Form1.MyListviewItemStruct.SharedItems.Item(08).InputControlType = 02   'Check Box
            Form1.MyListviewItemStruct.SharedItems.Item(08).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            Form1.MyListviewItemStruct.SharedItems.Item(08).SyntaxID = 23
            bIsAllSet = False
        End If
        InitializeRepAdminLDAPSharedSwitchData = Form1.MyListviewItemStruct.SharedItems.Item(08)
    End Function
End Module
