' Builds the final parameter list under ARP Add: two required text inputs, InternetAddress and
' EthernetAddress, an optional InterfaceAddress, and a Help entry that carries the -? switch and
' runs on double-click. Each entry is filled in a temporary and then stored in its slot. The list
' is flagged as the end of its branch.
Option Compare Text


Module ARP_Add

    Public Function InitializeARPAddData() As Form1.MyListviewItemsStruct

        Dim myListviewItemStruct_ As Form1.MyListviewItemStruct 'temporary variable

        InitializeARPAddData.Count = 4 'number of items in ListViewItems_
        ' Upper bound 3 gives four slots, 0 to 3, matching Count.
        InitializeARPAddData.Item = New Form1.MyListviewItemStruct(3) {}
        ' Unlike the parent ARP list, data here is not limited to the selected item.
        InitializeARPAddData.ExtractDataOfSelectedItemOnly = False
        InitializeARPAddData.IsEndOfBranch = True
        InitializeARPAddData.CurrentlySelectedItem = -1
        InitializeARPAddData.ParentName = "ARP"

        myListviewItemStruct_ = New Form1.MyListviewItemStruct 'temporary variable
        myListviewItemStruct_.Index = 0
        myListviewItemStruct_.NameText = "InternetAddress"
        myListviewItemStruct_.InputControlType = 1
        myListviewItemStruct_.IsRequired = True
        myListviewItemStruct_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myListviewItemStruct_.SyntaxID = 3
        InitializeARPAddData.Item(0) = myListviewItemStruct_

        Dim myLvi_REGISTRY_ADD_TYPE_SZ As New Form1.MyListviewItemStruct 'temporary variable
        myLvi_REGISTRY_ADD_TYPE_SZ.Index = 1
        myLvi_REGISTRY_ADD_TYPE_SZ.NameText = "EthernetAddress"
        myLvi_REGISTRY_ADD_TYPE_SZ.InputControlType = 1
        myLvi_REGISTRY_ADD_TYPE_SZ.IsRequired = True
        myLvi_REGISTRY_ADD_TYPE_SZ.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myLvi_REGISTRY_ADD_TYPE_SZ.SyntaxID = 4
        InitializeARPAddData.Item(1) = myLvi_REGISTRY_ADD_TYPE_SZ

        ' Assigning New resets the temporary, so the IsRequired set for entry 0 does not carry
        ' over and InterfaceAddress stays optional.
        myListviewItemStruct_ = New Form1.MyListviewItemStruct 'temporary variable
        myListviewItemStruct_.Index = 2
        myListviewItemStruct_.NameText = "InterfaceAddress"
        myListviewItemStruct_.InputControlType = 1
        myListviewItemStruct_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myListviewItemStruct_.SyntaxID = 5
        InitializeARPAddData.Item(2) = myListviewItemStruct_

        Dim myLvi_REGISTRY_ADD_helpi As New Form1.MyListviewItemStruct 'temporary variable
        myLvi_REGISTRY_ADD_helpi.Index = 3
        myLvi_REGISTRY_ADD_helpi.NameText = "Help"
        myLvi_REGISTRY_ADD_helpi.Switch = "-?"
        myLvi_REGISTRY_ADD_helpi.ExecuteOnDBLClick = True
        ' The help entry takes the help colour and IsHelpItem instead of the group colour used by
        ' the input entries.
        myLvi_REGISTRY_ADD_helpi.PermanentBgColor = globalHelpItemBackgroundColor_
        myLvi_REGISTRY_ADD_helpi.IsHelpItem = True
        myLvi_REGISTRY_ADD_helpi.SyntaxID = 6
        InitializeARPAddData.Item(3) = myLvi_REGISTRY_ADD_helpi

        Return InitializeARPAddData

    End Function

End Module
