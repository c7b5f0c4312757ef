Option Compare Text

''' <summary>
''' Fills one node of the shared NetCommandsVirtualListviewTree_ with seven parameter entries for
''' the "Netsh DHCP Server Scope Set ReservedOptionValue" command. The node is first resized and
''' given its flags, then each entry is built in a local structure and copied into its slot. There
''' are three required group 1 fields, two optional class-name fields, a required value field and a
''' Help entry. Each entry's Index matches the slot it is stored in, and its SyntaxID runs in the
''' same order.
''' </summary>
Module DHCP_Server_Scope_Set_ReservedOptionValue

    ''' <summary>
    ''' Same layout as Set OptionValue with ReservedIP inserted first. Every later Index and
    ''' SyntaxID is therefore one higher, giving seven slots, 0 to 6.
    ''' </summary>
    Function InitializeNetshDHCPServerScopeSetReservedOptionValueData() As Form1.MyListviewItemsStruct

        ' Count 7 pairs with ReDim Item(7 - 1): indices 0 to 6.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.Count = 7

        ' ReDim without Preserve discards whatever entries this node held before, so it has to run
        ' before the seven slot assignments below; calling the function again rebuilds the node
        ' from empty.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.Item(7 - 1)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.ExtractDataOfSelectedItemOnly = False

        ' None of the seven entries below is given SubListviewItems of its own, so this node is
        ' the last level of the path.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.IsEndOfBranch = True

        ' -1 lies outside the valid slot range 0 to 6, so no entry starts out selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.CurrentlySelectedItem = -1

        ' The command text is kept on the node, while each entry carries only its own parameter
        ' name.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.ParentName = "Netsh DHCP Server Scope Set ReservedOptionValue"


        ' ReservedIP, OptionCode and OptionDataType are the required group 1 fields, in slots 0 to
        ' 2.
        Dim reservedip As New Form1.MyListviewItemStruct
        With reservedip
            ' Indexes are written one-based minus one, so item n sits at slot n - 1; here 1 - 1 =
            ' 0, matching the slot it is stored in below.
            .Index = 1 - 1
            .NameText = "ReservedIP"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxIDs here run 8 to 14 in slot order, so for every entry SyntaxID equals Index
            ' plus 8: slot 0 gets 8 and slot 6 gets 14.
            .SyntaxID = 8
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.Item(1 - 1) = reservedip


        Dim optioncode5 As New Form1.MyListviewItemStruct
        With optioncode5
            .Index = 2 - 1
            .NameText = "OptionCode"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.Item(2 - 1) = optioncode5


        Dim optiondatatype5 As New Form1.MyListviewItemStruct
        With optiondatatype5
            .Index = 3 - 1
            .NameText = "OptionDataType"
            ' This field sets no Switch of its own; its text comes from the Switch of the chosen
            ' ComboBoxItems entry.
            .InputControlType = InputControlTypeEnum.ComboBox
            .IsRequired = True
            ' Five choices, indices 0 to 4. Count = 5 below must match.
            ReDim .ComboBoxItems.Item(5 - 1)
            .ComboBoxItems.Count = 5
            ' Same list as the data-type choices in Set OptionValue. If a type is added or
            ' removed, keep both lists in step.
            .ComboBoxItems.Item(1 - 1).NameText = "BYTE"
            ' For all five choices NameText and Switch hold the same word, so the label shown and
            ' the value stored never differ.
            .ComboBoxItems.Item(1 - 1).Switch = "BYTE"
            .ComboBoxItems.Item(2 - 1).NameText = "WORD"
            .ComboBoxItems.Item(2 - 1).Switch = "WORD"
            .ComboBoxItems.Item(3 - 1).NameText = "DWORD"
            .ComboBoxItems.Item(3 - 1).Switch = "DWORD"
            .ComboBoxItems.Item(4 - 1).NameText = "STRING"
            .ComboBoxItems.Item(4 - 1).Switch = "STRING"
            .ComboBoxItems.Item(5 - 1).NameText = "IPADDRESS"
            .ComboBoxItems.Item(5 - 1).Switch = "IPADDRESS"
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.Item(3 - 1) = optiondatatype5


        ' Optional class-name fields, like those in Set OptionValue. Same "=" switches and
        ' ConcatenateTextValueToPrevText flag, now in slots 3 and 4.
        Dim userclassname5 As New Form1.MyListviewItemStruct
        With userclassname5
            .Index = 4 - 1
            .NameText = "UserClassName"
            .Switch = "user="
            .InputControlType = InputControlTypeEnum.TextBox
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .SyntaxID = 11
            ' The group 2 colour sets these optional fields apart from the required group 1 fields
            ' in slots 0 to 2.
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.Item(4 - 1) = userclassname5


        Dim vendorclassname5 As New Form1.MyListviewItemStruct
        With vendorclassname5
            .Index = 5 - 1
            .NameText = "VendorClassName"
            .Switch = "vendor="
            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .SyntaxID = 12
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.Item(5 - 1) = vendorclassname5


        ' Required even though it carries the group 2 colour of the optional class names before
        ' it.
        Dim reservedoptionvalue As New Form1.MyListviewItemStruct
        With reservedoptionvalue
            .Index = 6 - 1
            .NameText = "ReservedOptionValue"
            ' Like the group 1 fields, this one has no Switch, so only its typed text is used.
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .SyntaxID = 13
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.Item(6 - 1) = reservedoptionvalue


        ' Help takes slot 6, the highest index the ReDim above allows.
        Dim help11 As New Form1.MyListviewItemStruct
        ' Help is the only entry that sets no InputControlType or QuoteIfSpace, so both keep the
        ' defaults of a new MyListviewItemStruct.
        With help11
            .Index = 7 - 1
            .NameText = "Help"
            ' "/?" is the Switch used by Help, and ExecuteOnDBLClick lets a double click act on it
            ' directly without entering any text.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .SyntaxID = 14
        End With
        ' With this assignment all seven slots, 0 to 6, are filled, which matches the Count of 7
        ' set at the top.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4 - 1).SubListviewItems.Item(7 - 1) = help11

    End Function

End Module
