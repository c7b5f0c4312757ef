' Builds the children of the IPSecLogInterval setting at slot 2 of the Dynamic Set Config list: a
' required Value entry typed into a text box, followed by a Help entry. Config creates and labels
' slot 2 and then calls this once. All results land in the global tree rather than in the returned
' structure.
Option Compare Text
Option Strict Off
Option Explicit On
Imports CommandXpress.Form1

Module IPSecurity_Dynamic_Set_Config_IPSecLogInterval
    Public Function InitializeNetshIPSecurityDynamicSetConfigIPSecLogIntervalData() As MyListviewItemsStruct
        ' Count 2 must stay one above the ReDim upper bound of 1. The ReDim, lacking Preserve,
        ' clears earlier children on each call.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Count = 2
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh IPSecurity Dynamic Set Config"


        Dim NetshIPSecurityDynamicSetConfigIPSecLogIntervalData As MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0)

            .Index = 0
            .NameText = "Value"
            .Switch = "value="
            ' A text box rather than a combo box, so no ComboBoxItems are sized here and the user
            ' types the value freely. IsRequired marks the entry as mandatory.
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True

            .ConcatenateTextValueToPrevText = True

            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8

        End With


        ' Help sits at Index 1, matching its array slot, and is flagged to execute on double
        ' click.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1)

            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9

        End With



        Return NetshIPSecurityDynamicSetConfigIPSecLogIntervalData

    End Function
End Module
