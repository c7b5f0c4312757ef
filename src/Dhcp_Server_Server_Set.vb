' Fills seven leaf nodes of the shared NetCommandsVirtualListviewTree_ with the parameter rows of
' DHCP server set commands. Each node is reached by the index path 7, 1, 2, 8 plus a last index
' from 3 to 9. Every function follows the same steps: it sizes the node's row array and Count
' together, marks the node as a branch end with no selection, and gives it a ParentName label. It
' then writes the parameter rows, with a help row in the last slot. Rows that offer fixed choices
' get a two-entry combo list, written after the row itself. Each function writes only its own
' node, so they can run in any order, but only once the nodes along the path above exist.
Option Compare Text

Module DHCP_Server_Server_Set_DatabaseCleanupInterval

    ''' <summary>
    ''' Fills the DatabaseCleanupInterval node with one required text row and the help row. All
    ''' writes go to NetCommandsVirtualListviewTree_, which must already hold every node along this
    ''' path before the call.
    ''' </summary>
    Public Function InitializeNetshDHCPServerServerSetDBCleanupIntervalData() As Form1.MyListviewItemsStruct
        ' Count and the array allocated on the next line must agree. In VB, New
        ' MyListviewItemStruct(1) {} declares an upper bound of 1, giving two slots at indices 0
        ' and 1, which matches Count = 2. Changing one without the other leaves Count out of step
        ' with the slots that exist.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.Count = 2
        ' The whole row array is replaced, so calling this again discards any rows the node held
        ' before. It has to be allocated here, ahead of the writes to Item(0) and Item(1), because
        ' indexing a Nothing array would throw.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside the valid slot range 0 to 1, so the node starts with no row selected. A
        ' freshly built node never points at a row.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        ' This ParentName string is only a label stored on the node. Which node gets filled is
        ' decided by the index path on each line, not by this text, so renaming it does not move
        ' the data.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh DHCP Server Set DatabaseCleanupInterval"

        ' Slot 0 holds the node's only required parameter. It uses InputControlType 1 and gets no
        ' ComboBoxItems, so the value is entered freely rather than picked from a list.
        ' QuoteIfSpace and the group background colour are set the same way on every parameter row
        ' in this file.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.Item(0) = New Form1.MyListviewItemStruct With { _
            .Index = 0, _
            .NameText = "NewInterval", _
            .InputControlType = 1, _
            .IsRequired = True, _
            .QuoteIfSpace = True, _
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, _
            .SyntaxID = 6 _
        }

        ' The help row always takes the last slot and carries the /? switch with
        ' ExecuteOnDBLClick. It leaves IsRequired unset and uses the help background colour
        ' instead of the group colour. Its SyntaxID is one above that of the parameter row before
        ' it.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(3).SubListviewItems.Item(1) = New Form1.MyListviewItemStruct With { _
            .Index = 1, _
            .NameText = "Help", _
            .Switch = "/?", _
            .ExecuteOnDBLClick = True, _
            .PermanentBgColor = globalHelpItemBackgroundColor_, _
            .IsHelpItem = True, _
            .SyntaxID = 7 _
        }

    End Function

End Module 'Netsh DHCP Server Server Set DatabaseCleanupInterval

Module DHCP_Server_Server_Set_DatabaseLoggingFlag

    ''' <summary>
    ''' Builds the node at last index 4 with the same two-row layout as the cleanup interval node.
    ''' The difference is that its required row is a two-choice list instead of free input.
    ''' </summary>
    Public Function InitializeNetshDHCPServerServerSetDBLoggingFlagData() As Form1.MyListviewItemsStruct
        ' Two rows again: the FlagSetting choice in slot 0 and help in slot 1. So Count = 2
        ' matches the array bounded at 1 on the next line.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Count = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh DHCP Server Set DatabaseLoggingFlag"

        ' InputControlType 4 is the type given to every row in this file that receives
        ' ComboBoxItems. The list is attached after this assignment because assigning a New row
        ' here replaces the whole row, which would drop any list set earlier.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Item(0) = New Form1.MyListviewItemStruct With { _
            .Index = 0, _
            .NameText = "FlagSetting", _
            .InputControlType = 4, _
            .IsRequired = True, _
            .QuoteIfSpace = True, _
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, _
            .SyntaxID = 6 _
        }

        ' New MyComboBoxItemStruct(1) {} yields two entries, which matches Count = 2 on the next
        ' line. The array must exist before the NameText and Switch writes that follow, or those
        ' element writes would fail.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Item(0).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Item(0).ComboBoxItems.Count = 2
        ' Entries are stored so that each array index equals its numeric Switch string: Reset sits
        ' at index 0 with "0", and Set at index 1 with "1". Every two-choice list in this file
        ' keeps that same pairing.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Item(0).ComboBoxItems.Item(0).NameText = "Reset"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Item(0).ComboBoxItems.Item(0).Switch = "0"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Item(0).ComboBoxItems.Item(1).NameText = "Set"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Item(0).ComboBoxItems.Item(1).Switch = "1"


        ' This is the same help row as in the cleanup interval node, placed in slot 1, the last of
        ' the two.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(4).SubListviewItems.Item(1) = New Form1.MyListviewItemStruct With { _
            .Index = 1, _
            .NameText = "Help", _
            .Switch = "/?", _
            .ExecuteOnDBLClick = True, _
            .PermanentBgColor = globalHelpItemBackgroundColor_, _
            .IsHelpItem = True, _
            .SyntaxID = 7 _
        }

    End Function

End Module 'Netsh DHCP Server Server Set DatabaseLoggingFlag

Module DHCP_Server_Server_Set_DatabaseName

    ''' <summary>
    ''' Builds the node at last index 5 with the same two-row layout as the cleanup interval node:
    ''' one required free-input row followed by help.
    ''' </summary>
    Public Function InitializeNetshDHCPServerServerSetDBNameData() As Form1.MyListviewItemsStruct
        ' As in the sibling nodes, the Count of 2 here and the bound of 1 on the next line
        ' describe the same two slots.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.Count = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.ParentName = "Netsh DHCP Server Set DatabaseName"

        ' Unlike NewPath in the node at index 6, this row sets no BrowseDialogType, so nothing
        ' beyond free input is attached to the file name value.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.Item(0) = New Form1.MyListviewItemStruct With { _
            .Index = 0, _
            .NameText = "NewFileName", _
            .InputControlType = 1, _
            .IsRequired = True, _
            .QuoteIfSpace = True, _
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, _
            .SyntaxID = 6 _
        }

        ' The help row fills slot 1, the last slot allocated above.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(5).SubListviewItems.Item(1) = New Form1.MyListviewItemStruct With { _
            .Index = 1, _
            .NameText = "Help", _
            .Switch = "/?", _
            .ExecuteOnDBLClick = True, _
            .PermanentBgColor = globalHelpItemBackgroundColor_, _
            .IsHelpItem = True, _
            .SyntaxID = 7 _
        }

    End Function

End Module 'Netsh DHCP Server Server Set DatabaseName

Module DHCP_Server_Server_Set_DatabasePath

    ''' <summary>
    ''' Builds the node at last index 6 with the two-row layout. Its required row also carries a
    ''' browse dialog setting.
    ''' </summary>
    Public Function InitializeNetshDHCPServerServerSetDatabasePathData() As Form1.MyListviewItemsStruct
        ' Count 2 again, matching the two slots allocated on the next line.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Count = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.ParentName = "Netsh DHCP Server Set DatabasePath"

        ' This is the only row in the file that sets BrowseDialogType, choosing
        ' FolderBrowserDialog from BrowseDialogTypeEnum. Its other fields match the free-input
        ' rows of the sibling nodes.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item(0) = New Form1.MyListviewItemStruct With { _
            .Index = 0, _
            .NameText = "NewPath", _
            .InputControlType = 1, _
            .IsRequired = True, _
            .QuoteIfSpace = True, _
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog, _
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, _
            .SyntaxID = 6 _
        }

        ' The help row in slot 1 is identical to those of the other two-row nodes.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item(1) = New Form1.MyListviewItemStruct With { _
            .Index = 1, _
            .NameText = "Help", _
            .Switch = "/?", _
            .ExecuteOnDBLClick = True, _
            .PermanentBgColor = globalHelpItemBackgroundColor_, _
            .IsHelpItem = True, _
            .SyntaxID = 7 _
        }

    End Function

End Module 'Netsh DHCP Server Server Set DatabasePath

Module DHCP_Server_Server_Set_DatabaseRestoreFlag

    ''' <summary>
    ''' Builds the node at last index 7. Its layout matches the logging flag node exactly: a
    ''' required Reset/Set choice in slot 0 and help in slot 1.
    ''' </summary>
    Public Function InitializeNetshDHCPServerServerSetDatabaseRestoreFlagData() As Form1.MyListviewItemsStruct
        ' Count 2 pairs with the array bounded at 1 on the next line.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Count = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.ParentName = "Netsh DHCP Server Set DatabaseRestoreFlag"

        ' FlagSetting uses the same row name, control type and SyntaxID as the logging flag row.
        ' The two nodes differ only in their tree index and ParentName.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item(0) = New Form1.MyListviewItemStruct With { _
            .Index = 0, _
            .NameText = "FlagSetting", _
            .InputControlType = 4, _
            .IsRequired = True, _
            .QuoteIfSpace = True, _
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, _
            .SyntaxID = 6 _
        }

        ' The two-entry combo array is allocated only after the row is assigned above, so the
        ' fresh row keeps this list.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item(0).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item(0).ComboBoxItems.Count = 2
        ' Again index 0 is Reset with Switch "0" and index 1 is Set with "1", so entry position
        ' and Switch value coincide.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item(0).ComboBoxItems.Item(0).NameText = "Reset"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item(0).ComboBoxItems.Item(0).Switch = "0"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item(0).ComboBoxItems.Item(1).NameText = "Set"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item(0).ComboBoxItems.Item(1).Switch = "1"


        ' The help row goes in the last slot, 1, with SyntaxID 7 like the other two-row nodes.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item(1) = New Form1.MyListviewItemStruct With { _
            .Index = 1, _
            .NameText = "Help", _
            .Switch = "/?", _
            .ExecuteOnDBLClick = True, _
            .PermanentBgColor = globalHelpItemBackgroundColor_, _
            .IsHelpItem = True, _
            .SyntaxID = 7 _
        }

    End Function

End Module 'Netsh DHCP Server Server Set DatabaseRestoreFlag

Module DHCP_Server_Server_Set_DetectConflictRetry

    ''' <summary>
    ''' Builds the node at last index 8, the final two-row node before the five-row DNS
    ''' configuration node.
    ''' </summary>
    Public Function InitializeNetshDHCPServerServerSetDetectConflictRetryData() As Form1.MyListviewItemsStruct
        ' Count 2 pairs with the array bounded at 1 on the next line.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(8).SubListviewItems.Count = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(8).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(8).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(8).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(8).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(8).SubListviewItems.ParentName = "Netsh DHCP Server Set DetectConflictRetry"

        ' RetryNumber is a free-input row with type 1, like the interval and name rows, so no
        ' combo list restricts it to fixed choices.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(8).SubListviewItems.Item(0) = New Form1.MyListviewItemStruct With { _
            .Index = 0, _
            .NameText = "RetryNumber", _
            .InputControlType = 1, _
            .IsRequired = True, _
            .QuoteIfSpace = True, _
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, _
            .SyntaxID = 6 _
        }

        ' The help row fills slot 1.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(8).SubListviewItems.Item(1) = New Form1.MyListviewItemStruct With { _
            .Index = 1, _
            .NameText = "Help", _
            .Switch = "/?", _
            .ExecuteOnDBLClick = True, _
            .PermanentBgColor = globalHelpItemBackgroundColor_, _
            .IsHelpItem = True, _
            .SyntaxID = 7 _
        }

    End Function

End Module 'Netsh DHCP Server Server Set DetectConflictRetry

Module DHCP_Server_Server_Set_DNSConfig

    ''' <summary>
    ''' Builds the node at last index 9, the largest in this file. It has four choice rows, of which
    ''' only the first is required, followed by help.
    ''' </summary>
    Public Function InitializeNetshDHCPServerServerSetDNSConfigData() As Form1.MyListviewItemsStruct
        ' There are five rows: four parameters in slots 0 to 3 and help in slot 4. New
        ' MyListviewItemStruct(4) {} has upper bound 4, which gives the five slots that Count = 5
        ' names.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Count = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item = New Form1.MyListviewItemStruct(4) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.ParentName = "Netsh DHCP Server Set DNSConfig"

        ' Only DynamicUpdates is marked IsRequired. Rows 1 to 3 leave it unset, so they stay
        ' optional.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(0) = New Form1.MyListviewItemStruct With { _
            .Index = 0, _
            .NameText = "DynamicUpdates", _
            .InputControlType = 4, _
            .IsRequired = True, _
            .QuoteIfSpace = True, _
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, _
            .SyntaxID = 6 _
        }

        ' The combo array is written after the row assignment, so the New row above does not wipe
        ' it.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(0).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(0).ComboBoxItems.Count = 2
        ' Disable is stored at index 0 with "0" and Enable at index 1 with "1", following the same
        ' index-equals-Switch pairing as the flag lists.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(0).ComboBoxItems.Item(0).NameText = "Disable"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(0).ComboBoxItems.Item(0).Switch = "0"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(0).ComboBoxItems.Item(1).NameText = "Enable"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(0).ComboBoxItems.Item(1).Switch = "1"


        ' In this node SyntaxID rises by one per slot, from 6 at slot 0 through 10 at the help
        ' row, whereas the two-row nodes use only 6 and 7.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(1) = New Form1.MyListviewItemStruct With { _
            .Index = 1, _
            .NameText = "LookupUpdateType", _
            .InputControlType = 4, _
            .QuoteIfSpace = True, _
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, _
            .SyntaxID = 7 _
        }

        ' This list also needs its two-entry array in place before the entry writes that follow.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(1).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(1).ComboBoxItems.Count = 2
        ' The two entries have longer display names, but their Switch values still follow index
        ' order: "0" at index 0 and "1" at index 1.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(1).ComboBoxItems.Item(0).NameText = "According to Client Request"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(1).ComboBoxItems.Item(0).Switch = "0"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(1).ComboBoxItems.Item(1).NameText = "Allways update Forward and Reverse Lookups"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(1).ComboBoxItems.Item(1).Switch = "1"


        ' This is an optional choice row in slot 2, with SyntaxID 8 continuing the per-slot
        ' sequence.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(2) = New Form1.MyListviewItemStruct With { _
            .Index = 2, _
            .NameText = "ExpiredLeaseFwdLookups", _
            .InputControlType = 4, _
            .QuoteIfSpace = True, _
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, _
            .SyntaxID = 8 _
        }

        ' It gets the same two-entry Disable/Enable list as DynamicUpdates, allocated after the
        ' row.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(2).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(2).ComboBoxItems.Count = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(2).ComboBoxItems.Item(0).NameText = "Disable"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(2).ComboBoxItems.Item(0).Switch = "0"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(2).ComboBoxItems.Item(1).NameText = "Enable"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(2).ComboBoxItems.Item(1).Switch = "1"


        ' This is an optional choice row in slot 3, the last parameter before help, with SyntaxID
        ' 9.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(3) = New Form1.MyListviewItemStruct With { _
            .Index = 3, _
            .NameText = "NonDynClientUpdate", _
            .InputControlType = 4, _
            .QuoteIfSpace = True, _
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, _
            .SyntaxID = 9 _
        }

        ' Another Disable/Enable pair follows, index 0 with "0" and index 1 with "1".
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(3).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(3).ComboBoxItems.Count = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(3).ComboBoxItems.Item(0).NameText = "Disable"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(3).ComboBoxItems.Item(0).Switch = "0"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(3).ComboBoxItems.Item(1).NameText = "Enable"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(3).ComboBoxItems.Item(1).Switch = "1"


        ' The help row moves to slot 4 here. Every row in the file sets Index equal to its array
        ' slot, so adding a parameter means shifting this row, its Index, the array bound and
        ' Count together.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(9).SubListviewItems.Item(4) = New Form1.MyListviewItemStruct With { _
            .Index = 4, _
            .NameText = "Help", _
            .Switch = "/?", _
            .ExecuteOnDBLClick = True, _
            .PermanentBgColor = globalHelpItemBackgroundColor_, _
            .IsHelpItem = True, _
            .SyntaxID = 10 _
        }

    End Function

End Module 'Netsh DHCP Server Server Set DNSConfig
