Option Compare Text
Module WINS_Server_Delete_Owners

    ''' <summary>
    ''' Builds the leaf option list for "netsh wins server delete owners": two parameters and a help
    ''' entry, three items in all. The Delete menu attaches the result as SubListviewItems of its
    ''' Owners entry.
    ''' </summary>
    Public Function InitializeNetshWINSServerDeleteOwnersData() As Form1.MyListviewItemsStruct
        'So 2 of the main container properties are .ItemCount and .Item(). ItemCount is the count of all items, such as 10. So we would have
        'an ItemCount of 10 and we will have .Item(0 to 9), so we will have .Item(10) of them.
        'Adding properties to the MyListviewItemStruct's is supposed to be after this InitialData function is called
        'to add data or can add data in this function afterwards. But we can't add subitems afterwards
        'because when the Form1_Load function is loading all the MainSubitems, the top item will have a specific structure name such as 
        'NetshIPv4 and all the second column items will have a structure name such as NetshInterfaceIPv4Context so I'll have to call the appropriate 
        'NetshInterfaceIPv4Context function from within the NetshIPv4 function in this module, even though NetshInterfaceIPv4Context is going to
        'be used by other main items in the future, such as the IPv6 main item so there will be a sticking point when I need to add other
        'children of Netsh to the IPv6 main item.
        Dim MyTempListviewItems As New Form1.MyListviewItemsStruct


        ' ReDim takes the upper bound, so Item(2) gives slots 0 to 2. Count has to be set to 3 to
        ' match, and both must change together when an item is added.
        ReDim MyTempListviewItems.Item(2)
        MyTempListviewItems.Count = 3

        MyTempListviewItems.ExtractDataOfSelectedItemOnly = False

        ' Leaf lists in this group set IsEndOfBranch. The Delete menu that holds them does not.
        MyTempListviewItems.IsEndOfBranch = True

        MyTempListviewItems.CurrentlySelectedItem = True

        MyTempListviewItems.ParentName = "Netsh WINS Server Delete Owners"

        '*******Priorities *************
        'Because we have so many dialogs, it helps to find out what are the most important/unique/needed properties of groups of same or similiar commands
        'currently, a lot of the commands I developed the LHS.NameText properly including the switch, but I would still need to finalize the switch per RHS.NameText
        'that I will show on the dialogs/rightside/etc., so I can get started by changing the RHS.NameText values and RHS.Switch values.
        'Or changing the RHS.IsReq, etc. once it is automated.
        'And then when changing the dialogs, I would remember to change the LHS.NameText property to the RHS.NameText and LHS.Switch
        'to the RHS.Switch
        '*******Priorities *************


        '***********************************************************
        'Parameters in Mandatory Parameters Section
        '***********************************************************
        Dim Item_0_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        'Mandatory Parameter 1 of the 1st column in netsh wins server delete owners
        With Item_0_of_1stCol_InNetshParameter_
            ' Index has to equal the slot the item is stored in below, Item(0). The two are set
            ' separately, so keep them in step by hand.
            .Index = 0

            'Needs to be 256*3 or each one tested to see which can display the whole item.
            'A single cell can hold 85 at a time then dashes are enetered. The app could easily add
            '\n after 85, 170 and 255 chars if < 256. If array size is 10, then first parameter
            'is 256*2 = 512 + 3*10(for dashes and 1\n after each segment of 85)
            .NameText = "Servers"
            ' The switch ends in "=", so no separator is needed between it and the entered value.
            .Switch = "servers="
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            ' Servers is marked required. The Option entry below has no IsRequired, and its list
            ' marks a default.
            .IsRequired = True

            .SyntaxID = 6

        End With

        MyTempListviewItems.Item(0) = Item_0_of_1stCol_InNetshParameter_


        Dim Item_1_of_1stCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        'Mandatory Parameter 2 of the 1st column in netsh wins server delete owners
        With Item_1_of_1stCol_InNetshParameter_
            .Index = 1


            'Needs to be 256*3 or each one tested to see which can display the whole item.
            'A single cell can hold 85 at a time then dashes are enetered. The app could easily add
            '\n after 85, 170 and 255 chars if < 256. If array size is 10, then first parameter
            'is 256*2 = 512 + 3*10(for dashes and 1\n after each segment of 85)
            .NameText = "Option"
            .Switch = "op="
            .InputControlType = 4
            .QuoteIfSpace = True

            ' Count 2 with ReDim Item(1) follows the same upper-bound rule as the main list.
            .ComboBoxItems.Count = 2
            ReDim .ComboBoxItems.Item(1)
            ' Here the tombstone entry is 0 with switch "0" and Delete is "1". The Records list
            ' has them the other way round, so don't copy switch values between the two files.
            .ComboBoxItems.Item(0).NameText = "Tombestone (Default)"
            .ComboBoxItems.Item(0).Switch = "0"
            .ComboBoxItems.Item(1).NameText = "Delete"
            .ComboBoxItems.Item(1).Switch = "1"

            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_


            ' SyntaxID runs 6, 7, 8 in item order here.
            .SyntaxID = 7

        End With

        MyTempListviewItems.Item(1) = Item_1_of_1stCol_InNetshParameter_


        ''****************************************************
        ''Parameters in Optional Parameters Section
        ''****************************************************
        Dim Item_1_of_2ndCol_InNetshParameter_ As New Form1.MyListviewItemStruct
        ' Help goes last and uses the help background color, so it stands apart from parameter
        ' group 1.
        With Item_1_of_2ndCol_InNetshParameter_
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"

            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True

            .SyntaxID = 8

        End With

        MyTempListviewItems.Item(2) = Item_1_of_2ndCol_InNetshParameter_

        ' Assigning to the function name sets the return value, and the caller gets the whole list
        ' including Count.
        InitializeNetshWINSServerDeleteOwnersData = MyTempListviewItems

    End Function

End Module
