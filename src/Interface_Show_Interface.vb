' Builds and returns the leaf level for the interface show interface command: an optional
' interface name and help. InitializeNetshInterfaceShowData stores the result under its interface
' item.
Option Compare Text
Module Interface_Show_Interface

    Function InitializeNetshInterfaceShowInterfaceData() As Form1.MyListviewItemsStruct


        ' Two entries, at indices 0 and 1 after the ReDim.
        InitializeNetshInterfaceShowInterfaceData.Count = 2
        ReDim InitializeNetshInterfaceShowInterfaceData.Item(InitializeNetshInterfaceShowInterfaceData.Count - 1)

        InitializeNetshInterfaceShowInterfaceData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshInterfaceShowInterfaceData.IsEndOfBranch = True
        InitializeNetshInterfaceShowInterfaceData.CurrentlySelectedItem = -1
        InitializeNetshInterfaceShowInterfaceData.ParentName = "Netsh interface show interface"


        With InitializeNetshInterfaceShowInterfaceData.Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            ' No IsRequired is set, so this name may be omitted, unlike the one in the show
            ' credentials leaf; this fits the parent item being runnable on double-click.
            .SyntaxID = 6
        End With


        With InitializeNetshInterfaceShowInterfaceData.Item(1)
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
