' Builds and returns the leaf level for the interface show credentials command: a required
' interface name and help. InitializeNetshInterfaceShowData stores it under its credentials item.
Option Compare Text
Module Interface_Show_Credentials

    Function InitializeNetshInterfaceShowCredentialsData() As Form1.MyListviewItemsStruct


        ' Count 2 with the ReDim to Count - 1 yields indices 0 and 1.
        InitializeNetshInterfaceShowCredentialsData.Count = 2
        ReDim InitializeNetshInterfaceShowCredentialsData.Item(InitializeNetshInterfaceShowCredentialsData.Count - 1)

        InitializeNetshInterfaceShowCredentialsData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshInterfaceShowCredentialsData.IsEndOfBranch = True
        InitializeNetshInterfaceShowCredentialsData.CurrentlySelectedItem = -1
        InitializeNetshInterfaceShowCredentialsData.ParentName = "Netsh interface show Credentials"


        With InitializeNetshInterfaceShowCredentialsData.Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            ' The name is required here, while the same field in the show interface leaf is
            ' optional.
            .IsRequired = True
            .SyntaxID = 6
        End With


        With InitializeNetshInterfaceShowCredentialsData.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 10

        End With

    End Function

End Module
