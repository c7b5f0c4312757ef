' Defines the parameter list for IPX Set Global: a LogLevel pick list with four levels plus a help
' entry, in a node marked IsEndOfBranch.
Option Strict On
Option Explicit On 

Module Routing_IPX_Set_Global

''' <summary>
''' InitializeNetshRoutingIPXSetGlobalData
''' </summary>
Public Function InitializeNetshRoutingIPXSetGlobalData() As Form1.MyListviewItemsStruct

    With InitializeNetshRoutingIPXSetGlobalData
        ReDim .Item(1)
        .Count = 2
        .ExtractDataOfSelectedItemOnly = False
        .IsEndOfBranch = True
        .CurrentlySelectedItem = -1

        With .Item(0)
            .Index = 0
            .NameText = "LogLevel"
            ' The Switch ends in = and the item sets ConcatenateTextValueToPrevText, as every
            ' keyword= item in these files does; choosing Errors_Only pairs LOGLEVEL= with the
            ' Switch Errors_Only.
            .Switch = "LOGLEVEL="
            .InputControlType = 4
            .QuoteIfSpace = True
            ' ReDim .ComboBoxItems.Item(3) gives four slots, matching Count = 4; None is the only
            ' choice whose Switch differs from its NameText, and only in case.
            ReDim .ComboBoxItems.Item(3)
            .ComboBoxItems.Count = 4
            .ComboBoxItems.Item(0).NameText = "None" : .ComboBoxItems.Item(0).Switch = "NONE"
            .ComboBoxItems.Item(1).NameText = "Errors_Only" : .ComboBoxItems.Item(1).Switch = "Errors_Only"
            .ComboBoxItems.Item(2).NameText = "Warnings_And_Errors" : .ComboBoxItems.Item(2).Switch = "Warnings_And_Errors"
            .ComboBoxItems.Item(3).NameText = "Maximum_Information" : .ComboBoxItems.Item(3).Switch = "Maximum_Information"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With .Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

    End With

End Function

End Module
