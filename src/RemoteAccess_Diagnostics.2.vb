Option Compare Text
Option Explicit On 

Imports System
Imports Microsoft.Win32
Imports System.IO
Imports System.Math
Imports System.ComponentModel

#Region " Netsh Remote Access Diagnostics Show Logs "

''' <summary>
''' Parameter list for show logs. Type and destination are required; compression, hours and
''' verbose are optional; Help comes last.
''' </summary>
Module RemoteAccess_Diagnostics_Show_Logs
    Public Function InitializeNetshRemoteAccessDiagnosticsShowLogsData() As Form1.MyListviewItemsStruct
        'THE COUNT HAS BEEN SET AT THE FOLLOWING AT THE SUGGESTION OF NOT CLOWNING THE STRUCTURE UPON DECLARATION.
        Dim MyListView As New Form1.MyListviewItemsStruct
        MyListView.Count = 6 '5 COMMANDS PLUS HELP.
        ' Six slots, 0 to 5, with Help in the last one.
        ReDim MyListView.Item(MyListView.Count - 1)

        MyListView.ExtractDataOfSelectedItemOnly = False 'FALSE IF THIS IS A COMMAND PARAMETER GROUP.
        MyListView.IsEndOfBranch = True

        MyListView.CurrentlySelectedItem = -1
        MyListView.ParentName = "Netsh RemoteAccess Diagnostics Show Logs"

        With MyListView.Item(0)
            .Index = 0
            .NameText = "Type"
            .Switch = "type="
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            ' The type choice, file or email, decides what the destination field should hold.
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "File"
            .ComboBoxItems.Item(0).Switch = "file"
            .ComboBoxItems.Item(1).NameText = "Email"
            .ComboBoxItems.Item(1).Switch = "email"
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With MyListView.Item(1)
            .Index = 1
            .NameText = "Destination"
            .Switch = "destination="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            ' Uses the same BrowseDialogType as the output file field of the dump list.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With MyListView.Item(2)
            'THIS ITEM IS A BOOL, AND SHALL BE " DEFAULTS TO BLANK INDICATING DONT USE".
            .Index = 2
            .NameText = "Compression"
            .Switch = "compression="
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            ' Not marked IsRequired, unlike type and destination.
            .ComboBoxItems = structures.enabledDisabledCombo_
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' SyntaxID counts 7 to 12 down this list, with Help last.
            .SyntaxID = 9
        End With

        With MyListView.Item(3)
            .Index = 3
            .NameText = "Hours"
            .Switch = "hours="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With

        With MyListView.Item(4)
            'THIS ITEM IS A BOOL, AND SHALL BE " DEFAULTS TO BLANK INDICATING DONT USE".
            .Index = 4
            .NameText = "Verbose"
            .Switch = "verbose="
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            .ComboBoxItems = structures.enabledDisabledCombo_
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 11
        End With

        'THIS ITEM IS ESSENTIALLY THE SAME ACROSS ALL CONTEXT SENSITIVE HELP ITEM LISTS.
        'IF, HOWEVER, IT IS SOMEHOW OPERATIONALLY DIFFERENT, JUST ADD IT TO THE LIST.
        With MyListView.Item(5)
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 12
        End With

        InitializeNetshRemoteAccessDiagnosticsShowLogsData = MyListView
    End Function
End Module

#End Region

#Region " Netsh RemoteAccess Diagnostics Show Rastracing "

''' <summary>
''' Show rastracing parameters: one optional component name, then Help.
''' </summary>
Module RemoteAccess_Diagnostics_Show_RASTracing
    Public Function InitializeNetshRemoteAccessDiagnosticsShowRASTracingData() As Form1.MyListviewItemsStruct
        'THE COUNT HAS BEEN SET AT THE FOLLOWING AT THE SUGGESTION OF NOT CLOWNING THE STRUCTURE UPON DECLARATION.
        Dim MyListView As New Form1.MyListviewItemsStruct
        MyListView.Count = 2 '1 COMMAND PLUS HELP.
        ReDim MyListView.Item(MyListView.Count - 1)

        MyListView.ExtractDataOfSelectedItemOnly = False 'FALSE IF THIS IS A COMMAND PARAMETER GROUP.
        MyListView.IsEndOfBranch = True
        MyListView.CurrentlySelectedItem = -1
        MyListView.ParentName = "Netsh RemoteAccess diag show rasTracing"

        With MyListView.Item(0)
            .Index = 0
            .NameText = "Component"
            .Switch = "component="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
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

        InitializeNetshRemoteAccessDiagnosticsShowRASTracingData = MyListView
    End Function
End Module

#End Region

#Region " Netsh Remote Access Diagnostics Show "

''' <summary>
''' Show menu with nine entries. All, configuration, installation, logs and rastracing carry
''' sublists; the other entries run on a double-click.
''' </summary>
Module RemoteAccess_Diagnostics_Show
    Public Function InitializeNetshRemoteAccessDiagnosticsShowData() As Form1.MyListviewItemsStruct
        Dim MyListView As Form1.MyListviewItemsStruct
        ' Upper bound 8 for the nine entries counted below.
        ReDim MyListView.Item(8) '9 COMMANDS.

        MyListView.Count = 9
        MyListView.ExtractDataOfSelectedItemOnly = True
        MyListView.CurrentlySelectedItem = -1 'INITIALLY NO ITEM CLICKED

        MyListView.ParentName = "Netsh RemoteAccess Diagnostics Show"

        'THIS ITEM HAS IT'S OWN STRING GROUP.
        With MyListView.Item(0)
            .NameText = "All"
            .Switch = "all"
            .SyntaxID = structures.synTaxIDenum.listviewitem
            .Index = 0

            ' Each sublist is built while this list is built, so one call here builds the
            ' whole show subtree.
            .SubListviewItems = InitializeNetshRemoteAccessDiagnosticsShowAllData()
        End With

        'THIS ITEM REQUIRES COMMAND PARAMETERS.
        With MyListView.Item(1)
            .NameText = "CMTracing"
            .Switch = "cmtracing"
            .SyntaxID = structures.synTaxIDenum.listviewitem
            .Index = 1
            .ExecuteOnDBLClick = True
            .IsLeaf = True
        End With

        'THIS ITEM REQUIRES COMMAND PARAMETERS.
        With MyListView.Item(2)
            .NameText = "Configuration"
            .Switch = "configuration"
            .SyntaxID = structures.synTaxIDenum.listviewitem
            .Index = 2

            .SubListviewItems = InitializeNetshRemoteAccessDiagnosticsShowConfigurationData()
        End With

        'THIS ITEM REQUIRES COMMAND PARAMETERS.
        With MyListView.Item(3)
            .NameText = "Installation"
            .Switch = "installation"
            .SyntaxID = structures.synTaxIDenum.listviewitem
            .Index = 3

            .SubListviewItems = InitializeNetshRemoteAccessDiagnosticsShowInstallationData()
        End With

        'THIS ITEM HAS IT'S OWN STRING GROUP.
        'LOGS:
        '1. Type - enum file|email - Required
        '2. Destination - Text File|Email addr 
        '3. Compression - enum Enabled/Disabled
        '4. Hours - Number of hours before end of day to email file.
        '5. Verbose - enum Enabled/Disabled
        With MyListView.Item(4)
            .NameText = "Logs"
            .Switch = "logs"
            .SyntaxID = structures.synTaxIDenum.listviewitem
            .Index = 4

            .SubListviewItems = InitializeNetshRemoteAccessDiagnosticsShowLogsData()

        End With

        'THIS ITEM REQUIRES COMMAND PARAMETERS.
        With MyListView.Item(5)
            .NameText = "ModemTracing"
            .Switch = "modemtracing"
            .SyntaxID = structures.synTaxIDenum.listviewitem
            .Index = 5
            .ExecuteOnDBLClick = True
            .IsLeaf = True
        End With

        'THIS ITEM HAS IT'S OWN STRING GROUP.
        With MyListView.Item(6)
            .NameText = "RASTracing"
            .Switch = "rastracing"
            .SyntaxID = structures.synTaxIDenum.listviewitem
            .Index = 6
            .ExecuteOnDBLClick = True
            .IsLeaf = True

            ' This entry is marked as a double-click leaf and is also given a parameter list.
            .SubListviewItems = InitializeNetshRemoteAccessDiagnosticsShowRASTracingData()
        End With

        'THIS ITEM REQUIRES COMMAND PARAMETERS.
        With MyListView.Item(7)
            .NameText = "SecEventLog"
            ' The label and switch differ here: the menu shows SecEventLog, but the command
            ' gets securityeventlog.
            .Switch = "securityeventlog"
            .SyntaxID = structures.synTaxIDenum.listviewitem
            .Index = 7
            .ExecuteOnDBLClick = True
            .IsLeaf = True
        End With

        'THIS ITEM REQUIRES COMMAND PARAMETERS.
        With MyListView.Item(8)
            .NameText = "TraceFacilities"
            .Switch = "tracefacilities"
            .SyntaxID = structures.synTaxIDenum.listviewitem
            .Index = 8
            .ExecuteOnDBLClick = True
            .IsLeaf = True
        End With

        InitializeNetshRemoteAccessDiagnosticsShowData = MyListView
    End Function
End Module

#End Region

#Region " Netsh Diag Remote Access "

''' <summary>
''' Top of the diagnostics tree, with the dump, set and show entries.
''' </summary>
Module RemoteAccess_Diagnostics
    Public Function InitializeNetshRemoteAccessDiagnosticsData() As Form1.MyListviewItemsStruct
        Dim MyListView As Form1.MyListviewItemsStruct
        ReDim MyListView.Item(2) '3 COMMANDS.

        MyListView.Count = 3
        MyListView.ExtractDataOfSelectedItemOnly = True
        MyListView.CurrentlySelectedItem = -1 'INITIALLY NO ITEM CLICKED

        MyListView.ParentName = "Netsh RemoteAccess"


        'THIS ITEM REQUIRES COMMAND PARAMETERS.
        With MyListView.Item(0)
            .NameText = "Dump"
            .Switch = "dump"
            ' These entries use the literal SyntaxID 4, where the menus below them use
            ' synTaxIDenum.listviewitem.
            .SyntaxID = 4
            .Index = 0
            .ExecuteOnDBLClick = True
            .IsLeaf = True
            ' Dump is marked as a double-click leaf and still carries a sublist, like
            ' rastracing under show.
            .SubListviewItems = InitializeNetshRemoteAccessDiagnosticsDumpData()
        End With

        'THIS ITEM REQUIRES COMMAND PARAMETERS.
        With MyListView.Item(1)
            .NameText = "Set"
            .Switch = "set"
            .SyntaxID = 4
            .Index = 1

            .SubListviewItems = InitializeNetshRemoteAccessDiagnosticsSetData()
        End With

        'THIS ITEM HAS IT'S OWN STRING GROUP.
        With MyListView.Item(2)
            .NameText = "Show"
            .Switch = "show"
            .SyntaxID = 4
            .Index = 2

            .SubListviewItems = InitializeNetshRemoteAccessDiagnosticsShowData()
        End With

        InitializeNetshRemoteAccessDiagnosticsData = MyListView
    End Function
End Module

#End Region
