' Sets up the DSGET User node, slot 5 under the shared parent, as a non-final branch with two
' children, Single and Multiple, each named and then filled by its own initializer.
Option Compare Text
Option Explicit On
Module DSGET_User_Declarations
    Public Function InitializeDSGETUser() As Form1.MyListviewItemsStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems
            .Count = 2
            ' ExtractDataOfSelectedItemOnly is True here, unlike on the Site and Subnet nodes.
            .ExtractDataOfSelectedItemOnly = True
            .IsEndOfBranch = False
            .CurrentlySelectedItem = -1
            .ParentName = "DSGET User"
            ReDim .Item(1)
            .Item(0).NameText = "Single" 'Single User
            .Item(0).Index = 0
            .Item(0).SyntaxID = 3
            InitializeDSGETUserSingle()
            .Item(1).NameText = "Multiple" 'Multiple Users
            .Item(1).Index = 1
            .Item(1).SyntaxID = 3
            InitializeDSGETUserMultiple()
        End With
    End Function
End Module
