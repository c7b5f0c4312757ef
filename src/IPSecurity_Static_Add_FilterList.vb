''' <summary>
''' Builds one Form1.MyListviewItemsStruct for the netsh ipsec static add filterlist command, in
''' which each item pairs a displayed name with its command-line switch, its input control and its
''' background colour.
''' </summary>
Module IPSecurity_Static_Add_FilterList

    ''' <summary>
    ''' The smallest Add list: a required Name, an optional Description and Help, returned through
    ''' the implicit function result.
    ''' </summary>
    Public Function InitializeNetshIPSecurityStaticAddFilterListData() As Form1.MyListviewItemsStruct
        '///////////////////////////////////////////////////////////////////////////////////////////////////

        With InitializeNetshIPSecurityStaticAddFilterListData
            ' Count 3 matches the upper bound of 2.
            .Count = 3
            ' New ...(2) {} allocates indices 0 to 2, and each Index below is set to its own
            ' position, so Item(n).Index equals n.
            .Item = New Form1.MyListviewItemStruct(2) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the 0 to 2 range of Item, so no item starts out selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Static Add FilterList"

            '------------------------------------------
            With .Item(0)
                .Index = 0
                .NameText = "Name"
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Only Name sets IsRequired; Description leaves it at its default.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            '------------------------------------------
            With .Item(1)
                .Index = 1
                .NameText = "Description"
                .Switch = "description="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                ' Name and Description share the group 1 colour, while Help uses the help colour.
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            '------------------------------------------
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                ' Help sets no InputControlType or QuoteIfSpace, because /? carries no value.
                .Switch = "/?"
                ' Help is run on double click rather than taking a value.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
        End With
    End Function
End Module
