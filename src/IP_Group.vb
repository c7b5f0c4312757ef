Option Compare Text
Option Explicit On 

Imports System
Imports Microsoft.Win32
Imports System.Math

#Region " RemoteAccess Add (IP) Help "

''' <summary>
''' Parameter list for the range subcommand of the add menu: two required text fields for the
''' ends of the address range, then Help.
''' </summary>
Module RemoteAccess_IP_Add_Range
    ''' <summary>
    ''' Returns a newly filled list on every call; the add menu calls it once while building its
    ''' own list.
    ''' </summary>
    Public Function InitializeNetshRemoteAccessIPAddRangeData() As Form1.MyListviewItemsStruct
        'RemoteAccess Add IP Help - Structure Data

        'THE COUNT HAS BEEN SET AT THE FOLLOWING AT THE SUGGESTION OF NOT CLOWNING THE STRUCTURE UPON DECLARATION.
        Dim MyListView As New Form1.MyListviewItemsStruct
        ' Count must match the array size. ReDim takes the upper bound, so Count 3 gives slots
        ' 0 to 2. Changing one without the other leaves an empty slot or an item past the
        ' count.
        MyListView.Count = 3
        ReDim MyListView.Item(MyListView.Count - 1)
        MyListView.ExtractDataOfSelectedItemOnly = False 'FALSE IF THIS IS A COMMAND PARAMETER GROUP.
        MyListView.IsEndOfBranch = True

        ' -1 means nothing is selected yet, since 0 is already the index of the first item.
        MyListView.CurrentlySelectedItem = -1
        MyListView.ParentName = "Netsh RemoteAccess Add IP"

        With MyListView.Item(0)
            ' Index repeats the item's slot in the array; keep the two equal when items are
            ' inserted or reordered.
            .Index = 0
            .NameText = "From"
            ' The '=' is part of the switch string, so the value typed into the box does not
            ' carry it.
            .Switch = "from="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' In these parameter lists SyntaxID runs upward from 7 in item order, and Help
            ' takes the number after the last field.
            .SyntaxID = 7
        End With

        With MyListView.Item(1)
            .Index = 1
            .NameText = "To"
            .Switch = "to="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        'THIS ITEM IS ESSENTIALLY THE SAME ACROSS ALL CONTEXT SENSITIVE HELP ITEM LISTS.
        'IF, HOWEVER, IT IS SOMEHOW OPERATIONALLY DIFFERENT, JUST ADD IT TO THE LIST.
        With MyListView.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            ' Help has no InputControlType and nothing to fill in; it is marked to run on a
            ' double-click instead.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With

        InitializeNetshRemoteAccessIPAddRangeData = MyListView
    End Function
End Module

''' <summary>
''' Menu list under add, with a single entry, range, whose parameters come from the range list
''' above.
''' </summary>
Module RemoteAccess_IP_Add
    Public Function InitializeNetshRemoteAccessIPAddData() As Form1.MyListviewItemsStruct
        Dim MyListView As Form1.MyListviewItemsStruct
        ' Declared without New, unlike the parameter lists. The upper bound 0 gives the one
        ' slot that Count 1 below describes.
        ReDim MyListView.Item(0)

        MyListView.Count = 1
        ' Menu lists set this True; the parameter groups they open set it False.
        MyListView.ExtractDataOfSelectedItemOnly = True
        MyListView.CurrentlySelectedItem = -1 'INITIALLY NO ITEM CLICKED

        MyListView.ParentName = "Netsh RemoteAccess IP Add"

        With MyListView.Item(0)
            .NameText = "Range"
            .Switch = "range"
            .SyntaxID = structures.synTaxIDenum.listviewitem
            .Index = 0

            ' Building this menu also builds the whole range sublist, so any change to that
            ' list shows up under this entry.
            .SubListviewItems = InitializeNetshRemoteAccessIPAddRangeData()
        End With

        InitializeNetshRemoteAccessIPAddData = MyListView
    End Function
End Module

#End Region

#Region " RemoteAccess Delete (IP) Help "

''' <summary>
''' Same layout as the add range list: from and to, both required, then Help. The two lists are
''' separate code and must be kept in step by hand.
''' </summary>
Module RemoteAccess_IP_Delete_Range
    Public Function InitializeNetshRemoteAccessIPDeleteRangeData() As Form1.MyListviewItemsStruct
        'RemoteAccess Delete IP Help - Structure Data

        'THE COUNT HAS BEEN SET AT THE FOLLOWING AT THE SUGGESTION OF NOT CLOWNING THE STRUCTURE UPON DECLARATION.
        Dim MyListView As New Form1.MyListviewItemsStruct
        MyListView.Count = 3
        ReDim MyListView.Item(MyListView.Count - 1)
        MyListView.ExtractDataOfSelectedItemOnly = False 'FALSE IF THIS IS A COMMAND PARAMETER GROUP.
        MyListView.IsEndOfBranch = True

        MyListView.CurrentlySelectedItem = -1
        MyListView.ParentName = "Netsh RemoteAccess Delete IP"

        With MyListView.Item(0)
            .Index = 0
            .NameText = "From"
            .Switch = "from="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With MyListView.Item(1)
            .Index = 1
            .NameText = "To"
            .Switch = "to="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        'THIS ITEM IS ESSENTIALLY THE SAME ACROSS ALL CONTEXT SENSITIVE HELP ITEM LISTS.
        'IF, HOWEVER, IT IS SOMEHOW OPERATIONALLY DIFFERENT, JUST ADD IT TO THE LIST.
        With MyListView.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With

        InitializeNetshRemoteAccessIPDeleteRangeData = MyListView
    End Function
End Module

''' <summary>
''' Delete menu. Range opens its own parameter list; pool has no parameters and runs from a
''' double-click.
''' </summary>
Module RemoteAccess_IP_Delete
    Public Function InitializeNetshRemoteAccessIPDeleteData() As Form1.MyListviewItemsStruct
        Dim MyListView As Form1.MyListviewItemsStruct
        ' Upper bound 1 for the two entries, matching Count 2 below.
        ReDim MyListView.Item(1)

        MyListView.Count = 2
        ' VB converts the integer 1 to True here, the same setting the other menu lists give
        ' with True.
        MyListView.ExtractDataOfSelectedItemOnly = 1
        MyListView.CurrentlySelectedItem = -1 'INITIALLY NO ITEM CLICKED

        MyListView.ParentName = "Netsh RemoteAccess IP Delete" 'THIS IS USED IN AN INITIALADDCMDSTR(), FOR HELP MESSAGES AND ON THE TOP OF THE COMMAND SCROLL MENU.

        With MyListView.Item(0)
            .NameText = "Range"
            .Switch = "range"
            .SyntaxID = structures.synTaxIDenum.listviewitem
            .Index = 0

            .SubListviewItems = InitializeNetshRemoteAccessIPDeleteRangeData()
        End With

        With MyListView.Item(1)
            .NameText = "Pool"
            .Switch = "pool"
            .SyntaxID = structures.synTaxIDenum.listviewitem
            .Index = 1
            .ExecuteOnDBLClick = True
            ' Pool gets no SubListviewItems. IsLeaf with ExecuteOnDBLClick marks it as a
            ' complete command by itself.
            .IsLeaf = True

        End With

        InitializeNetshRemoteAccessIPDeleteData = MyListView
    End Function
End Module

#End Region

#Region " RemoteAccess Dump (IP) Help "

''' <summary>
''' Dump takes one optional field, where to write the output, plus Help.
''' </summary>
Module RemoteAccess_IP_Dump
    Public Function InitializeNetshRemoteAccessIPDumpData() As Form1.MyListviewItemsStruct
        'THE COUNT HAS BEEN SET AT THE FOLLOWING AT THE SUGGESTION OF NOT CLOWNING THE STRUCTURE UPON DECLARATION.
        Dim MyListView As New Form1.MyListviewItemsStruct
        MyListView.Count = 2
        ReDim MyListView.Item(MyListView.Count - 1)

        MyListView.ExtractDataOfSelectedItemOnly = False 'FALSE IF THIS IS A COMMAND PARAMETER GROUP.
        MyListView.IsEndOfBranch = True
        MyListView.CurrentlySelectedItem = -1

        MyListView.ParentName = "Netsh RemoteAccess IP Dump"

        'PERMAMENT BACKGROUND COLOR BEING SET PER ITEM.
        'NOW, IF I CONCATENATETEXTVALUETOPREVTEXT I CAN SIMPLY LOOP THROUGH ALL MY ROUTINE COMPUTING AND CHECKING
        'WITHOUT HAVING A CONSTANT LOOKING FOR THE SWITCH AND THEN THE APPROPRIATE FORMAT.

        With MyListView.Item(0)
            .Index = 0
            .NameText = "OutputToFile"
            ' The switch is the shell's output redirection with a trailing space. A path
            ' entered as C:\ras.txt therefore reads "> C:\ras.txt" after the command.
            .Switch = "> "
            ' Not marked IsRequired, so dump can be built without a file.
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With MyListView.Item(1) 'HELP.
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' Help is 8 here because only one field comes before it.
            .SyntaxID = 8
        End With

        InitializeNetshRemoteAccessIPDumpData = MyListView
    End Function
End Module

#End Region

#Region " RemoteAccess Set Access (IP) "

''' <summary>
''' Set access: one required mode choice, all or serveronly, then Help.
''' </summary>
Module RemoteAccess_IP_Set_Access
    Public Function InitializeNetshRemoteAccessIPSetAccessData() As Form1.MyListviewItemsStruct
        'THE COUNT HAS BEEN SET AT THE FOLLOWING AT THE SUGGESTION OF NOT CLOWNING THE STRUCTURE UPON DECLARATION.
        Dim MyListView As New Form1.MyListviewItemsStruct
        MyListView.Count = 2
        ReDim MyListView.Item(MyListView.Count - 1)

        MyListView.ExtractDataOfSelectedItemOnly = False 'FALSE IF THIS IS A COMMAND PARAMETER GROUP.
        MyListView.IsEndOfBranch = True
        MyListView.CurrentlySelectedItem = -1

        MyListView.ParentName = "Netsh RemoteAccess Set Access"

        With MyListView.Item(0)
            .Index = 0
            .NameText = "Mode"
            .Switch = "mode="
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            ' Combo entries follow the same sizing rule as the items: upper bound 1 for Count
            ' 2. NameText is the label and Switch the word placed after mode=.
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "All"
            .ComboBoxItems.Item(0).Switch = "all"
            .ComboBoxItems.Item(1).NameText = "Server Only"
            .ComboBoxItems.Item(1).Switch = "serveronly"
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With MyListView.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

        InitializeNetshRemoteAccessIPSetAccessData = MyListView
    End Function
End Module

#End Region

#Region " RemoteAccess Set AddrAssign (IP) "

''' <summary>
''' Set addrassign: method chooses between auto and pool.
''' </summary>
Module RemoteAccess_IP_Set_AddrAssign
    Public Function InitializeNetshRemoteAccessIPSetAddrAssignData() As Form1.MyListviewItemsStruct
        'THE COUNT HAS BEEN SET AT THE FOLLOWING AT THE SUGGESTION OF NOT CLOWNING THE STRUCTURE UPON DECLARATION.
        Dim MyListView As New Form1.MyListviewItemsStruct
        MyListView.Count = 2
        ReDim MyListView.Item(MyListView.Count - 1)

        MyListView.ExtractDataOfSelectedItemOnly = False 'FALSE IF THIS IS A COMMAND PARAMETER GROUP.
        MyListView.IsEndOfBranch = True
        MyListView.CurrentlySelectedItem = -1

        MyListView.ParentName = "Netsh RemoteAccess Set AddrAssign"

        With MyListView.Item(0)
            .Index = 0
            .NameText = "Method"
            .Switch = "method="
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Auto"
            .ComboBoxItems.Item(0).Switch = "auto"
            .ComboBoxItems.Item(1).NameText = "Pool"
            ' "pool" here is a value of method=, not the pool subcommand of the delete menu.
            .ComboBoxItems.Item(1).Switch = "pool"
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With MyListView.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

        InitializeNetshRemoteAccessIPSetAddrAssignData = MyListView
    End Function
End Module

#End Region

#Region " RemoteAccess set AddrReq (IP) "

''' <summary>
''' Set addrreq: mode is allow or deny.
''' </summary>
Module RemoteAccess_IP_Set_AddrRequest
    Public Function InitializeNetshRemoteAccessIPSetAddrRequestData() As Form1.MyListviewItemsStruct
        'THE COUNT HAS BEEN SET AT THE FOLLOWING AT THE SUGGESTION OF NOT CLOWNING THE STRUCTURE UPON DECLARATION.
        Dim MyListView As New Form1.MyListviewItemsStruct
        MyListView.Count = 2
        ReDim MyListView.Item(MyListView.Count - 1)

        MyListView.ExtractDataOfSelectedItemOnly = False 'FALSE IF THIS IS A COMMAND PARAMETER GROUP.
        MyListView.IsEndOfBranch = True
        MyListView.CurrentlySelectedItem = -1

        MyListView.ParentName = "Netsh RemoteAccess Set AddrReq"

        With MyListView.Item(0)
            .Index = 0
            .NameText = "mode"
            .Switch = "mode="
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Allow"
            .ComboBoxItems.Item(0).Switch = "allow"
            .ComboBoxItems.Item(1).NameText = "Deny"
            .ComboBoxItems.Item(1).Switch = "deny"
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With MyListView.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

        InitializeNetshRemoteAccessIPSetAddrRequestData = MyListView
    End Function
End Module

#End Region

#Region " RemoteAccess BroadcastNameResolution (IP) "

''' <summary>
''' Set broadcastnameresolution: mode comes from the shared enabled/disabled list.
''' </summary>
Module RemoteAccess_IP_Set_BroadcastNameResolution
    Public Function InitializeNetshRemoteAccessIPSetBroadcastNameResolutionData() As Form1.MyListviewItemsStruct
        'THE COUNT HAS BEEN SET AT THE FOLLOWING AT THE SUGGESTION OF NOT CLOWNING THE STRUCTURE UPON DECLARATION.
        Dim MyListView As New Form1.MyListviewItemsStruct
        MyListView.Count = 2
        ReDim MyListView.Item(MyListView.Count - 1)

        MyListView.ExtractDataOfSelectedItemOnly = False 'FALSE IF THIS IS A COMMAND PARAMETER GROUP.
        MyListView.IsEndOfBranch = True
        MyListView.CurrentlySelectedItem = -1

        MyListView.ParentName = "Netsh RemoteAccess Set BroadcastNameResolution"

        With MyListView.Item(0)
            .Index = 0
            .NameText = "mode"
            .Switch = "mode="
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .IsRequired = True
            ' Reuses the shared enabled/disabled entries instead of filling ComboBoxItems
            ' here, so there is no ReDim or Count to keep in step.
            .ComboBoxItems = structures.enabledDisabledCombo_
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With MyListView.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

        InitializeNetshRemoteAccessIPSetBroadcastNameResolutionData = MyListView
    End Function
End Module

#End Region

#Region " RemoteAccess Set Negotiation (IP) "

''' <summary>
''' Set negotiation offers the same allow/deny choice as addrreq, but builds it separately;
''' change both if the choices change.
''' </summary>
Module RemoteAccess_IP_Set_Negotiation
    Public Function InitializeNetshRemoteAccessIPSetNegotiationData() As Form1.MyListviewItemsStruct
        'THE COUNT HAS BEEN SET AT THE FOLLOWING AT THE SUGGESTION OF NOT CLOWNING THE STRUCTURE UPON DECLARATION.
        Dim MyListView As New Form1.MyListviewItemsStruct
        MyListView.Count = 2
        ReDim MyListView.Item(MyListView.Count - 1)

        MyListView.ExtractDataOfSelectedItemOnly = False 'FALSE IF THIS IS A COMMAND PARAMETER GROUP.
        MyListView.IsEndOfBranch = True
        MyListView.CurrentlySelectedItem = -1

        MyListView.ParentName = "Netsh RemoteAccess Set Negotiation"

        With MyListView.Item(0)
            .Index = 0
            .NameText = "mode"
            .Switch = "mode="
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Allow"
            .ComboBoxItems.Item(0).Switch = "allow"
            .ComboBoxItems.Item(1).NameText = "Deny"
            .ComboBoxItems.Item(1).Switch = "deny"
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With MyListView.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

        InitializeNetshRemoteAccessIPSetNegotiationData = MyListView
    End Function
End Module

#End Region
