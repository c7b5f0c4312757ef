' Describes the fields for the Show branch of Net Share: an optional positional share name, marked
' QuoteIfSpace, and a help item that runs on double-click.
Option Compare Text
Module Net_Share_Show

    Public Function InitializeNetShareShowData() As Form1.MyListviewItemsStruct

        With InitializeNetShareShowData
            .Count = 2
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            ' IsEndOfBranch marks this as a last-level list. Its items hold input values and set
            ' no SubListviewItems.
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net Share"

            'NetShareName
            With .Item(0)
                .Index = 0
                .NameText = "ShareName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With

            'Also Help
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "help Share"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 2
            End With

        End With

    End Function
End Module
