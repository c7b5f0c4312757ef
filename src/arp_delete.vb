' Builds the final parameter list under ARP Delete: a required InternetAddress text input, an
' optional InterfaceAddress text input, and a Help entry with the -? switch that runs on
' double-click. The list is marked as the end of its branch and is returned through the
' function-name variable.
Option Compare Text


Module ARP_Delete

    Public Function InitializeARPDeleteData() As Form1.MyListviewItemsStruct

        Dim myListviewItemStruct_ As Form1.MyListviewItemStruct 'temporary variable

        InitializeARPDeleteData.Count = 3 'number of items in ListViewItems_
        ' Upper bound 2 gives three slots, 0 to 2, matching Count.
        InitializeARPDeleteData.Item = New Form1.MyListviewItemStruct(2) {}
        InitializeARPDeleteData.ExtractDataOfSelectedItemOnly = False
        InitializeARPDeleteData.IsEndOfBranch = True
        InitializeARPDeleteData.CurrentlySelectedItem = -1
        InitializeARPDeleteData.ParentName = "ARP"

        myListviewItemStruct_ = New Form1.MyListviewItemStruct 'temporary variable
        myListviewItemStruct_.Index = 0
        myListviewItemStruct_.NameText = "InternetAddress"
        myListviewItemStruct_.InputControlType = 1 'textbox
        myListviewItemStruct_.IsRequired = True
        myListviewItemStruct_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myListviewItemStruct_.SyntaxID = 3
        InitializeARPDeleteData.Item(0) = myListviewItemStruct_

        Dim myLvi_REGISTRY_ADD_TYPE_SZ As New Form1.MyListviewItemStruct 'temporary variable
        myLvi_REGISTRY_ADD_TYPE_SZ.Index = 1
        ' No IsRequired is set here, so this input is optional while InternetAddress above is
        ' required.
        myLvi_REGISTRY_ADD_TYPE_SZ.NameText = "InterfaceAddress"
        myLvi_REGISTRY_ADD_TYPE_SZ.InputControlType = 1 'textbox
        myLvi_REGISTRY_ADD_TYPE_SZ.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myLvi_REGISTRY_ADD_TYPE_SZ.SyntaxID = 4
        InitializeARPDeleteData.Item(1) = myLvi_REGISTRY_ADD_TYPE_SZ

        Dim myLvi_REGISTRY_ADD_helpi As New Form1.MyListviewItemStruct 'temporary variable
        myLvi_REGISTRY_ADD_helpi.Index = 2
        myLvi_REGISTRY_ADD_helpi.NameText = "Help"
        myLvi_REGISTRY_ADD_helpi.Switch = "-?"
        myLvi_REGISTRY_ADD_helpi.ExecuteOnDBLClick = True
        myLvi_REGISTRY_ADD_helpi.PermanentBgColor = globalHelpItemBackgroundColor_
        myLvi_REGISTRY_ADD_helpi.IsHelpItem = True
        myLvi_REGISTRY_ADD_helpi.SyntaxID = 5
        ' With no Return statement, the function yields whatever was assigned to
        ' InitializeARPDeleteData, including these three items.
        InitializeARPDeleteData.Item(2) = myLvi_REGISTRY_ADD_helpi

    End Function

End Module
