' Builds and returns the leaf level for the interface set credentials command: interface name,
' user, domain, password and help, five entries in total. InitializeNetshInterfaceSetData stores
' the result as the SubListviewItems of its credentials item.
Option Compare Text
Module Interface_Set_Credentials

    Function InitializeNetshInterfaceSetCredentialsData() As Form1.MyListviewItemsStruct


        ' Count 5 and the ReDim to Count - 1 give indices 0 to 4, and the Index on each item below
        ' repeats its position.
        InitializeNetshInterfaceSetCredentialsData.Count = 5
        ReDim InitializeNetshInterfaceSetCredentialsData.Item(InitializeNetshInterfaceSetCredentialsData.Count - 1)

        InitializeNetshInterfaceSetCredentialsData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshInterfaceSetCredentialsData.IsEndOfBranch = True
        InitializeNetshInterfaceSetCredentialsData.CurrentlySelectedItem = -1
        InitializeNetshInterfaceSetCredentialsData.ParentName = "Netsh interface set Credentials"

        '       netsh interface set Credentials 
        '   [name=]<string>
        '    [user=]<string>
        '    [[domain=]<string>]
        '    [[password=]<string>]


        With InitializeNetshInterfaceSetCredentialsData.Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            ' Name and user carry IsRequired, matching the syntax note above that shows them
            ' without outer brackets; domain and password are bracketed and stay optional.
            .IsRequired = True
            .SyntaxID = 6
        End With


        With InitializeNetshInterfaceSetCredentialsData.Item(1)
            .Index = 1
            .NameText = "User"
            .Switch = "user="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .IsRequired = True
            .SyntaxID = 7
        End With

        With InitializeNetshInterfaceSetCredentialsData.Item(2)
            .Index = 2
            .NameText = "Domain"
            .Switch = "domain="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .SyntaxID = 8
        End With

        With InitializeNetshInterfaceSetCredentialsData.Item(3)
            .Index = 3
            .NameText = "Password"
            ' Password is a plain text item like the others: type 1, no combo list, and
            ' QuoteIfSpace set.
            .Switch = "password="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .SyntaxID = 9
        End With


        ' Help sits last at index 4 and, like the help entries in the other builders, runs on
        ' double-click and gets no input control type.
        With InitializeNetshInterfaceSetCredentialsData.Item(4)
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
