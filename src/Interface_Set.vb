' Builds the branch level under interface set. It has two child commands, credentials and
' interface, and each gets its leaf level from InitializeNetshInterfaceSetCredentialsData or
' InitializeNetshInterfaceSetInterfaceData. Unlike the leaves, this level sets
' ExtractDataOfSelectedItemOnly and leaves IsEndOfBranch at its default, since its items lead to
' further levels instead of carrying parameters.
Option Compare Text
Module Interface_set
    Function InitializeNetshInterfaceSetData() As Form1.MyListviewItemsStruct
        ' Upper bound 1 gives the two slots that Count declares.
        InitializeNetshInterfaceSetData.Item = New Form1.MyListviewItemStruct(1) {}
        InitializeNetshInterfaceSetData.Count = 2

        InitializeNetshInterfaceSetData.ExtractDataOfSelectedItemOnly = True
        InitializeNetshInterfaceSetData.CurrentlySelectedItem = -1
        InitializeNetshInterfaceSetData.ParentName = "Netsh Interface set"

        InitializeNetshInterfaceSetData.Item(0).NameText = "Credentials"
        InitializeNetshInterfaceSetData.Item(0).Switch = "credentials"
        InitializeNetshInterfaceSetData.Item(0).SyntaxID = 4

        InitializeNetshInterfaceSetData.Item(0).Index = 0
        ' INCLUDE SUBMENU ITEMS
        InitializeNetshInterfaceSetData.Item(0).SubListviewItems = InitializeNetshInterfaceSetCredentialsData()


        '*****************************************************************
        InitializeNetshInterfaceSetData.Item(1).NameText = "Interface"
        InitializeNetshInterfaceSetData.Item(1).Switch = "interface"
        InitializeNetshInterfaceSetData.Item(1).SyntaxID = 4


        InitializeNetshInterfaceSetData.Item(1).Index = 1

        ' INCLUDE SUBMENU ITEMS
        InitializeNetshInterfaceSetData.Item(1).SubListviewItems = InitializeNetshInterfaceSetInterfaceData()


    End Function

End Module
