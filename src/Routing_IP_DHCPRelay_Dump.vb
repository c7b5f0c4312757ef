' Builds the leaf list for the DHCP relay dump command. It has an optional output-file textbox,
' with a save-file dialog for choosing the path, and a Help item.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_DHCPRelay_Dump


    Public Function InitializeNetshRoutingIPDHCPRelayDumpData() As Form1.MyListviewItemsStruct
        Dim ReturnItemsStruct As New Form1.MyListviewItemsStruct
        Dim TempItemStruct As Form1.MyListviewItemStruct

        ' ParentName is never assigned in this list, unlike in the DHCP relay Add and Delete leaf
        ' lists.
        With ReturnItemsStruct
            .Count = 2
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
        End With

        'OutputToFile
        TempItemStruct = New Form1.MyListviewItemStruct
        ' This is the only item in these files, apart from Help, whose Switch does not end in '='.
        ' It also sets neither ConcatenateTextValueToPrevText nor IsRequired, so the user may
        ' leave the file path empty.
        With TempItemStruct
            .Index = 0
            .NameText = "OutputToFile"
            .Switch = ">"
            .InputControlType = 1 'Textbox
            ' BrowseDialogType lets the path be chosen through a save-file dialog as well as
            ' typed.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        ReturnItemsStruct.Item(0) = TempItemStruct
        TempItemStruct = Nothing

        'Help item
        TempItemStruct = New Form1.MyListviewItemStruct
        With TempItemStruct
            .Index = 1
            .NameText = "Help"
            .Switch = "/?" 'globalHelpSwitch will be concatenated to it later
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With
        ReturnItemsStruct.Item(1) = TempItemStruct
        TempItemStruct = Nothing

        Return ReturnItemsStruct
    End Function

End Module
