' Builds the option list for the OSPF "set global" command: one required log-level combo box whose
' five choices are defined inline, followed by the help entry. Like the other leaf lists, it is
' marked IsEndOfBranch.
Imports System.Windows.Forms
Imports System.Drawing
Friend Module Routing_IP_OSPF_Set_Global

#Region "Netsh ROUTING IP OSPF Set Global"

    Public Function InitializeNetshRoutingIPOSPFSetGlobalData() As Form1.MyListviewItemsStruct
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        With MyListviewItems
            .Count = 2
            ' Count 2 with upper bound 1 gives slots 0 and 1.
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IP OSPF Set Global"
        End With


        Dim DisableAndEnableLoggingItem As New Form1.MyListviewItemStruct
        With DisableAndEnableLoggingItem
            .Index = 0
            .NameText = "Loglevel"
            .Switch = "loglevel="
            .InputControlType = Form1.controlTypes.ComboBox
            .QuoteIfSpace = True
            .IsRequired = True
            ' Count and the ReDim bound must agree: Count = 5 with bound 4 gives entries 0 to 4.
            .ComboBoxItems.Count = 5
            ReDim .ComboBoxItems.Item(4)
            ' Each choice pairs a shown label in NameText with a token in Switch. For instance,
            ' entry 2 pairs "Errors and Warnings" with "warn".
            .ComboBoxItems.Item(0).NameText = "No events"
            .ComboBoxItems.Item(0).Switch = "none"
            .ComboBoxItems.Item(1).NameText = "Errors"
            .ComboBoxItems.Item(1).Switch = "error"
            .ComboBoxItems.Item(2).NameText = "Errors and Warnings"
            .ComboBoxItems.Item(2).Switch = "warn"
            .ComboBoxItems.Item(3).NameText = "Errors, Warnings, and Information"
            .ComboBoxItems.Item(3).Switch = "info"
            .ComboBoxItems.Item(4).NameText = "Transient events"
            .ComboBoxItems.Item(4).Switch = "silent"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With
        MyListviewItems.Item(0) = DisableAndEnableLoggingItem

        Dim helpItem As New Form1.MyListviewItemStruct
        ' Help comes last, at slot 1, with SyntaxID 11, the same value that the area list's help
        ' entry uses.
        With helpItem
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 11
        End With
        MyListviewItems.Item(1) = helpItem

        Return MyListviewItems
    End Function

#End Region

End Module
