Option Compare Text
Option Explicit On 

''' <summary>
''' Builds the /NodeDelete list. It has the shared server item, a required Zone and NodeName, the
''' /tree and /f items, and Help last.
''' </summary>
Module DNSCMDNodeDelete
    'Contains the basic structure of the /NodeDelete parameter, except the SrvName parameter to be inherited from DNSCMDServerSharedSwitch

Public Function InitializeDNSCMDNodeDeleteData() As Form1.MyListviewItemsStruct
    Dim DNSCMDNodeDelete As Form1.MyListviewItemsStruct


    ' 6 items give an upper bound of 5, with Help at index 5.
    DNSCMDNodeDelete.Count = 6
    ReDim DNSCMDNodeDelete.Item(DNSCMDNodeDelete.Count - 1)
    DNSCMDNodeDelete.ExtractDataOfSelectedItemOnly = False
    DNSCMDNodeDelete.IsEndOfBranch = True     'Meaning the end branch is already reached. No more sub-branches. Proceed to DNSCmd parameters for configuration
    DNSCMDNodeDelete.CurrentlySelectedItem = -1   'Special variable, deselect item in listview
    DNSCMDNodeDelete.ParentName = "DNSCMD /NodeDelete"
    '/* Inherit the Server Shared Switch Data -start -- */
    'Inherit SrvName </ServerName> parameter
    DNSCMDNodeDelete.Item(0) = InitializeDNSCMDServerSharedSwitchData()

        'Continue normal code below...
    With DNSCMDNodeDelete.Item(1)
        .Index = 1  'Item on the second row
        .NameText = "Zone"
        .InputControlType = 5
        ' Two preset choices, RootHints and Cache, fill ComboBoxItems 0 and 1.
        .ComboBoxItems.Count = 2
        ReDim .ComboBoxItems.Item(DNSCMDNodeDelete.Item(1).ComboBoxItems.Count - 1)
        .ComboBoxItems.Item(0).NameText = "RootHints" : .ComboBoxItems.Item(0).Switch = "/roothints"
        .ComboBoxItems.Item(1).NameText = "Cache" : .ComboBoxItems.Item(1).Switch = "/cache"
        .QuoteIfSpace = True
        .IsRequired = True  'This switch is required to execute the command. If the user does not specify this, execution will not proceed.
        ' Zone is the only item here in colour group 3, which sets it apart from the other items.
        .PermanentBgColor = structures.globalItemGroup_3_BackgroundColoR_
        .SyntaxID = 5
    End With

    With DNSCMDNodeDelete.Item(2)
        .Index = 2
        .NameText = "NodeName"
        .InputControlType = 5
        .ComboBoxItems.Count = 1
        ReDim .ComboBoxItems.Item(DNSCMDNodeDelete.Item(2).ComboBoxItems.Count - 1)
        ' The ZoneRoot preset is the text "@" itself, not a slash switch.
        .ComboBoxItems.Item(0).NameText = "ZoneRoot" : .ComboBoxItems.Item(0).Switch = "@"
        .IsRequired = True  'This switch is required to execute the command. If the user does not specify this, execution will not proceed.
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 6
    End With


    With DNSCMDNodeDelete.Item(3)
        .Index = 3
        .NameText = "Tree"
        .Switch = "/tree"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 7
    End With

    With DNSCMDNodeDelete.Item(4)
        .Index = 4
        .NameText = "DoNotAskForConfirmation"
        .Switch = "/f"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 8
    End With


    'HelpItem: This index is saved as a global structure so that this will be accessible for retrieval everytime
    With DNSCMDNodeDelete.Item(5)
        .Index = 5
        .NameText = "Help"
        .Switch = "/?"
        .ExecuteOnDBLClick = True
        .PermanentBgColor = structures.globalHelpItemBackgroundColor_
        .IsHelpItem = True
        .SyntaxID = 9
    End With

    Return DNSCMDNodeDelete
End Function
End Module
