' Builds and returns the leaf level for the interface set interface command, with name, admin
' state, connect state, new name and help. InitializeNetshInterfaceSetData places the result under
' its interface item. Two of the parameters offer fixed choices through combo lists, and the other
' data parameters are free text.
Option Compare Text
Module Interface_Set_Interface

    Function InitializeNetshInterfaceSetInterfaceData() As Form1.MyListviewItemsStruct


        ' Count 5 makes the ReDim produce indices 0 to 4, one for each entry below.
        InitializeNetshInterfaceSetInterfaceData.Count = 5
        ReDim InitializeNetshInterfaceSetInterfaceData.Item(InitializeNetshInterfaceSetInterfaceData.Count - 1)

        InitializeNetshInterfaceSetInterfaceData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshInterfaceSetInterfaceData.IsEndOfBranch = True
        InitializeNetshInterfaceSetInterfaceData.CurrentlySelectedItem = -1
        InitializeNetshInterfaceSetInterfaceData.ParentName = "Netsh interface set interface"

        '       netsh interface set interface 
        '   [name=]<string>
        '    [admin=]ENABLED|DISABLED) 
        '   [connect=]CONNECTED|DISCONNECTED) 
        '   [[newname=]<string>]


        With InitializeNetshInterfaceSetInterfaceData.Item(0)
            .Index = 0
            .NameText = "Name"
            .Switch = "name="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            ' The three parameters that the syntax note shows without outer brackets (name, admin
            ' and connect) are the ones marked IsRequired; newname is not.
            .IsRequired = True
            .SyntaxID = 6
        End With


        With InitializeNetshInterfaceSetInterfaceData.Item(1)
            .Index = 1
            .NameText = "Administer"
            .Switch = "admin="
            .InputControlType = 4
            ' Upper bound 1 gives two combo slots, which agrees with Count 2; the label Enabled
            ' maps to the switch value enabled.
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Enabled"
            .ComboBoxItems.Item(0).Switch = "enabled"
            .ComboBoxItems.Item(1).NameText = "Disabled"
            .ComboBoxItems.Item(1).Switch = "disabled"
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .IsRequired = True
            .SyntaxID = 7
        End With

        With InitializeNetshInterfaceSetInterfaceData.Item(2)
            .Index = 2
            .NameText = "Connect"
            .Switch = "connect="
            .InputControlType = 4
            ' Uses the same two-slot layout as the admin list, with connected and disconnected as
            ' the values written into the command.
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Connected"
            .ComboBoxItems.Item(0).Switch = "connected"
            .ComboBoxItems.Item(1).NameText = "Disconnected"
            .ComboBoxItems.Item(1).Switch = "disconnected"
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .IsRequired = True
            .SyntaxID = 8
        End With


        With InitializeNetshInterfaceSetInterfaceData.Item(3)
            .Index = 3
            ' NewName has no IsRequired, so the command can be built without it.
            .NameText = "NewName"
            .Switch = "newname="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .SyntaxID = 9
        End With


        ' Help is the last entry; adding a parameter means raising Count and shifting this Index.
        With InitializeNetshInterfaceSetInterfaceData.Item(4)
            .Index = 4
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 10
        End With

    End Function

End Module
