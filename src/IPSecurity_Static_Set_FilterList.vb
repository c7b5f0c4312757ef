' Defines the parameters for changing an existing filter list, with Help last. The list is picked
' by Name or GUID, and it may be given a new name and a description. Name and GUID are both marked
' required, and each one names the other's switch in its ExclusiveList string. The table ends its
' branch, and SyntaxID runs from 7 to 11 with the index.
Option Compare Text
Imports Microsoft.Win32
Imports System.Math
Module IPSecurity_Static_Set_FilterList
    Function InitializeNetshIPSecurityStaticSetFilterListData() As Form1.MyListviewItemsStruct
        With InitializeNetshIPSecurityStaticSetFilterListData
            .Count = 5
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Static Set FilterList"


            With .Item(0)
                .Index = 0
                .NameText = "Name"
                .Switch = "name="
                .InputControlType = 1
                .QuoteIfSpace = True
                ' Name and GUID list each other here, so the pair is set up symmetrically.
                ' Changing one switch means updating the other item's ExclusiveList too.
                .ExclusiveList = "guid=-"
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "GUID"
                .Switch = "guid="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .ExclusiveList = "name=-"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            ' NewName is optional here, as in the filter action list.
            With .Item(2)
                .Index = 2
                .NameText = "NewName"
                .Switch = "newname="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            ' Description, like NewName, has no IsRequired flag.
            With .Item(3)
                .Index = 3
                .NameText = "Description"
                .Switch = "description="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            ' Help sets no input type and runs on double-click, as in the other tables.
            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 11
            End With
        End With
    End Function
End Module
