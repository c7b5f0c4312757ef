' Builds the branch level under interface show, with two child commands, credentials and
' interface. It attaches to each the leaf level returned by
' InitializeNetshInterfaceShowCredentialsData or InitializeNetshInterfaceShowInterfaceData. Like
' the interface set branch, it sets ExtractDataOfSelectedItemOnly and not IsEndOfBranch.
Option Compare Text
Module Interface_Show
    Function InitializeNetshInterfaceShowData() As Form1.MyListviewItemsStruct
        InitializeNetshInterfaceShowData.Item = New Form1.MyListviewItemStruct(1) {}
        InitializeNetshInterfaceShowData.Count = 2

        InitializeNetshInterfaceShowData.ExtractDataOfSelectedItemOnly = True
        InitializeNetshInterfaceShowData.CurrentlySelectedItem = -1
        InitializeNetshInterfaceShowData.ParentName = "Netsh Interface show"


        InitializeNetshInterfaceShowData.Item(0).NameText = "Credentials"
        InitializeNetshInterfaceShowData.Item(0).Switch = "credentials"
        InitializeNetshInterfaceShowData.Item(0).SyntaxID = 4
        InitializeNetshInterfaceShowData.Item(0).Index = 0
        ' INCLUDE SUBMENU ITEMS
        InitializeNetshInterfaceShowData.Item(0).SubListviewItems = InitializeNetshInterfaceShowCredentialsData()


        '*****************************************************************
        InitializeNetshInterfaceShowData.Item(1).NameText = "Interface"
        InitializeNetshInterfaceShowData.Item(1).Switch = "interface"
        InitializeNetshInterfaceShowData.Item(1).SyntaxID = 4


        InitializeNetshInterfaceShowData.Item(1).Index = 1
        ' Only the interface child is marked to run on double-click; the credentials child, whose
        ' leaf has a required name, is not.
        InitializeNetshInterfaceShowData.Item(1).ExecuteOnDBLClick = True

        ' INCLUDE SUBMENU ITEMS
        InitializeNetshInterfaceShowData.Item(1).SubListviewItems = InitializeNetshInterfaceShowInterfaceData()


    End Function

End Module
