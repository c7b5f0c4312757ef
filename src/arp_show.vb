' Builds the final parameter list under ARP Show: optional InternetAddress and InterfaceAddress
' text inputs, the latter carrying the -N switch, and a Help entry with -? that runs on
' double-click. The list ends its branch and is returned through the function-name variable.
Option Compare Text


Module ARP_Show

    Public Function InitializeARPShowData() As Form1.MyListviewItemsStruct

        Dim myListviewItemStruct_ As Form1.MyListviewItemStruct 'temporary variable

        InitializeARPShowData.Count = 3 'number of items in ListViewItems_
        ' Upper bound 2 gives three slots, 0 to 2, matching Count.
        InitializeARPShowData.Item = New Form1.MyListviewItemStruct(2) {}
        InitializeARPShowData.ExtractDataOfSelectedItemOnly = False
        InitializeARPShowData.IsEndOfBranch = True
        InitializeARPShowData.CurrentlySelectedItem = -1
        InitializeARPShowData.ParentName = "ARP"

        myListviewItemStruct_ = New Form1.MyListviewItemStruct 'temporary variable
        myListviewItemStruct_.Index = 0
        ' Unlike the Add and Delete lists, IsRequired is not set here, so this address may be left
        ' empty.
        myListviewItemStruct_.NameText = "InternetAddress"
        myListviewItemStruct_.InputControlType = 1 'textbox
        myListviewItemStruct_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myListviewItemStruct_.SyntaxID = 3
        InitializeARPShowData.Item(0) = myListviewItemStruct_

        Dim myLvi_REGISTRY_ADD_TYPE_SZ As New Form1.MyListviewItemStruct 'temporary variable
        myLvi_REGISTRY_ADD_TYPE_SZ.Index = 1
        myLvi_REGISTRY_ADD_TYPE_SZ.NameText = "InterfaceAddress"
        ' Of the two inputs, only this one has a switch of its own, -N; the other has none.
        myLvi_REGISTRY_ADD_TYPE_SZ.Switch = "-N"
        myLvi_REGISTRY_ADD_TYPE_SZ.InputControlType = 1 'textbox
        myLvi_REGISTRY_ADD_TYPE_SZ.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myLvi_REGISTRY_ADD_TYPE_SZ.SyntaxID = 4
        InitializeARPShowData.Item(1) = myLvi_REGISTRY_ADD_TYPE_SZ

        Dim myLvi_REGISTRY_ADD_helpi As New Form1.MyListviewItemStruct 'temporary variable
        myLvi_REGISTRY_ADD_helpi.Index = 2
        myLvi_REGISTRY_ADD_helpi.NameText = "Help"
        myLvi_REGISTRY_ADD_helpi.Switch = "-?"
        myLvi_REGISTRY_ADD_helpi.ExecuteOnDBLClick = True
        myLvi_REGISTRY_ADD_helpi.PermanentBgColor = globalHelpItemBackgroundColor_
        myLvi_REGISTRY_ADD_helpi.IsHelpItem = True
        myLvi_REGISTRY_ADD_helpi.SyntaxID = 5
        InitializeARPShowData.Item(2) = myLvi_REGISTRY_ADD_helpi

    End Function

End Module
