' Builds the leaf list for the IGMP install command, made of a log-level combo entry with four
' choices and a closing help entry.
Option Compare Text
Option Explicit Off

Imports System

Module Routing_IP_IGMP_Install

#Region "Functions"


#End Region

#Region "Globals"

#End Region


#Region "Properties"

    Public Function InitializeNetshRoutingIPIGMPInstallData() As Form1.MyListviewItemsStruct

        Dim result As New Form1.MyListviewItemsStruct

        ' Count 2 with ReDim upper bound 1 gives the two entries at indices 0 and 1.
        result.Count = 2
        ReDim result.Item(1)

        result.ExtractDataOfSelectedItemOnly = False

        result.IsEndOfBranch = True
        result.CurrentlySelectedItem = -1
        result.ParentName = "Netsh routing IP IGMP Install"

        'loglevel
        result.Item(0) = New Form1.MyListviewItemStruct
        result.Item(0).Index = 0
        result.Item(0).NameText = "LogLevel"
        result.Item(0).Switch = "loglevel="

        ' The set-global list builds the same four choices but marks its log-level entry required;
        ' this entry is not marked IsRequired.
        result.Item(0).InputControlType = Form1.InputControlTypeEnum.ComboBox
        result.Item(0).QuoteIfSpace = True


        ' The four log-level choices fill slots 0 to 3 in the order none, error, warn, info.
        ' NameText holds the capitalized label and Switch holds the lowercase text.
        result.Item(0).ComboBoxItems.Count = 4
        ReDim result.Item(0).ComboBoxItems.Item(3)

        result.Item(0).ComboBoxItems.Item(0).NameText = "None"
        result.Item(0).ComboBoxItems.Item(0).Switch = "none"

        result.Item(0).ComboBoxItems.Item(1).NameText = "Error"
        result.Item(0).ComboBoxItems.Item(1).Switch = "error"

        result.Item(0).ComboBoxItems.Item(2).NameText = "Warn"
        result.Item(0).ComboBoxItems.Item(2).Switch = "warn"

        result.Item(0).ComboBoxItems.Item(3).NameText = "Info"
        result.Item(0).ComboBoxItems.Item(3).Switch = "info"


        result.Item(0).ConcatenateTextValueToPrevText = True
        result.Item(0).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(0).SyntaxID = 7

        ' help item
        result.Item(1) = New Form1.MyListviewItemStruct
        ' The help entry takes SyntaxID 8, one past the log-level entry's 7.
        result.Item(1).Index = 1
        result.Item(1).NameText = "Help"
        result.Item(1).Switch = "/?"
        result.Item(1).ExecuteOnDBLClick = True
        result.Item(1).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        result.Item(1).IsHelpItem = True
        result.Item(1).SyntaxID = 8

        Return result
    End Function


#End Region

#Region "Events"

#End Region

End Module
