Option Compare Text
Option Explicit Off

Imports System

''' <summary>
''' Builds the list data for deleting an IGMP routing interface: it creates a two-slot item list,
''' fills slot 0 with a required text-box entry for the interface name and slot 1 with a help entry,
''' marks the list as a branch end, and returns it.
''' </summary>
Module Routing_IP_IGMP_Delete_Interface

#Region "Functions"


#End Region

#Region "Globals"

#End Region


#Region "Properties"

    ''' <summary>
    ''' Leaf list for removing an IGMP interface. It holds only the required interface name and
    ''' help.
    ''' </summary>
    Public Function InitializeNetshRoutingIPIGMPDeleteInterfaceData() As Form1.MyListviewItemsStruct

        Dim result As New Form1.MyListviewItemsStruct

        result.Count = 2
        ' Count 2 matches ReDim Item(1), giving slots 0 and 1.
        ReDim result.Item(1)

        result.ExtractDataOfSelectedItemOnly = False

        result.IsEndOfBranch = True
        ' The value -1 lies outside the valid slots 0 and 1, so it points at neither item when the
        ' list is first built.
        result.CurrentlySelectedItem = -1
        result.ParentName = "Netsh routing IGMP Delete Interface"


        'name
        result.Item(0) = New Form1.MyListviewItemStruct
        ' Each item's Index equals its array slot, so the name entry uses 0 and the help entry
        ' uses 1.
        result.Item(0).Index = 0
        result.Item(0).NameText = "InterfaceName"
        result.Item(0).Switch = "name="

        result.Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
        result.Item(0).QuoteIfSpace = True
        result.Item(0).IsRequired = True
        result.Item(0).ConcatenateTextValueToPrevText = True
        result.Item(0).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        result.Item(0).SyntaxID = 7

        ' help item
        result.Item(1) = New Form1.MyListviewItemStruct
        ' Unlike the name entry, the help entry sets no input control type and no required flag,
        ' and it uses its own help background colour.
        result.Item(1).Index = 1
        result.Item(1).NameText = "Help"
        result.Item(1).Switch = "/?"
        result.Item(1).ExecuteOnDBLClick = True
        result.Item(1).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        result.Item(1).IsHelpItem = True
        result.Item(1).SyntaxID = 18

        Return result
    End Function

#End Region

#Region "Events"

#End Region

End Module
