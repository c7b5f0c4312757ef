Option Compare Text

''' <summary>
''' Builds the top-level Diskpart menu as one structure and returns it. The structure holds 26
''' entries, and each entry carries a display name, a command word, a SyntaxID and its own Index. An
''' entry is either a leaf or has a sub-list, and every sub-list comes from another initializer
''' called while this structure is being filled. A single call therefore builds the whole menu tree
''' at once, down to each sub-list those initializers return. Each entry's Index must match its
''' array slot, so inserting an entry means renumbering every entry after it.
''' </summary>
Module Diskpart


    ''' <summary>
    ''' Top-level Diskpart menu. ReDim .Item(25) gives 26 slots, so Count must stay 26 and each
    ''' Index must equal its slot whenever items are added or moved.
    ''' </summary>
    Function InitializeDiskpartData() As Form1.MyListviewItemsStruct

        ' With on the function's own name works on its implicit return variable, so every
        ' assignment below writes straight into the returned structure and no Return statement is
        ' needed.
        With InitializeDiskpartData
            ' ReDim creates fresh default elements, so any field an entry does not set keeps its
            ' default. AddDisk, for example, leaves IsLeaf and ExecuteOnDBLClick at False.
            ReDim .Item(25)
            .Count = 26
            ' This level is flagged True, while the FSUtil behaviour-set list is flagged False.
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside 0 to Count-1, so no item starts out selected.
            .CurrentlySelectedItem = -1

            ' Unlike the other entries, this one has no Switch and uses SyntaxID 2. Its script
            ' sub-list supplies the command text.
            .Item(0).NameText = "RunScriptFile"
            .Item(0).SyntaxID = 2
            .Item(0).Index = 0
            ' The script sub-list is built during this call, so a change to that initializer shows
            ' up in this menu on the next call.
            .Item(0).SubListviewItems = Diskpart_Script.InitializeDiskpartScriptData()
            ' Double-clicking sends the bare Switch, so this entry starts the tool and the entry
            ' below sends "exit".
            .Item(1).NameText = "LAUNCH->>"
            .Item(1).Switch = "Diskpart"
            .Item(1).SyntaxID = 1
            .Item(1).Index = 1
            ' Leaf entries have no sub-list and are sent as just their Switch word.
            .Item(1).IsLeaf = True
            ' Both LAUNCH and EXIT are leaves that run on double-click, so neither one opens a
            ' sub-list.
            .Item(1).ExecuteOnDBLClick = True
            .Item(2).NameText = "<<-EXIT"
            .Item(2).Switch = "exit"
            .Item(2).SyntaxID = 1
            .Item(2).Index = 2
            .Item(2).IsLeaf = True
            .Item(2).ExecuteOnDBLClick = True
            .Item(3).NameText = "Active"
            .Item(3).Switch = "active"
            .Item(3).SyntaxID = 1
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True
            .Item(3).IsLeaf = True
            ' AddDisk has a sub-list but no ExecuteOnDBLClick, so it stays False and the bare
            ' "Add" word cannot be sent on its own.
            .Item(4).NameText = "AddDisk"
            .Item(4).Switch = "Add"
            .Item(4).SyntaxID = 1
            .Item(4).Index = 4
            .Item(4).SubListviewItems = InitializeDiskpartAddDiskData()
            ' Assign, AutoMount, Clean, Extend and Remove run on double-click and also open a
            ' sub-list. The bare word can therefore be sent without any options.
            .Item(5).NameText = "Assign"
            .Item(5).Switch = "assign"
            .Item(5).SyntaxID = 1
            .Item(5).Index = 5
            .Item(5).ExecuteOnDBLClick = True
            .Item(5).SubListviewItems = InitializeDiskpartAssignData()
            .Item(6).NameText = "AutoMount"
            .Item(6).Switch = "automount"
            .Item(6).SyntaxID = 1
            .Item(6).Index = 6
            .Item(6).ExecuteOnDBLClick = True
            .Item(6).SubListviewItems = InitializeDiskpartAutoMountData()
            ' BreakDisk, Convert, Create, Delete, Detail, GPTAttributes, List, RepairDisk and
            ' Select are pure branches in the same way, because each sets a sub-list and leaves
            ' ExecuteOnDBLClick at its default.
            .Item(7).NameText = "BreakDisk"
            .Item(7).Switch = "break"
            .Item(7).SyntaxID = 1
            .Item(7).Index = 7
            .Item(7).SubListviewItems = InitializeDiskpartBreakDiskData()
            .Item(8).NameText = "Clean"
            .Item(8).Switch = "clean "
            .Item(8).SyntaxID = 1
            .Item(8).Index = 8
            .Item(8).ExecuteOnDBLClick = True
            ' Clean's sub-list, like the script one, is named through its module, while the other
            ' initializers are called by bare name.
            .Item(8).SubListviewItems = Diskpart_Clean.InitializeDiskpartCleanData()
            .Item(9).NameText = "Convert"
            .Item(9).Switch = "convert"
            .Item(9).SyntaxID = 1
            .Item(9).Index = 9
            .Item(9).SubListviewItems = InitializeDiskpartConvertData()
            .Item(10).NameText = "Create"
            .Item(10).Switch = "create"
            .Item(10).SyntaxID = 1
            .Item(10).Index = 10
            .Item(10).SubListviewItems = InitializeDiskpartCreateData()
            .Item(11).NameText = "Delete"
            .Item(11).Switch = "delete"
            .Item(11).SyntaxID = 1
            .Item(11).Index = 11
            .Item(11).SubListviewItems = InitializeDiskpartDeleteData()
            .Item(12).NameText = "Detail"
            .Item(12).Switch = "detail"
            .Item(12).SyntaxID = 1
            .Item(12).Index = 12
            .Item(12).SubListviewItems = InitializeDiskpartDetailData()
            .Item(13).NameText = "Extend"
            .Item(13).Switch = "extend"
            .Item(13).SyntaxID = 1
            .Item(13).Index = 13
            .Item(13).ExecuteOnDBLClick = True
            .Item(13).SubListviewItems = InitializeDiskpartExtendData()
            .Item(14).NameText = "GPTAttributes"
            .Item(14).Switch = "gpt"
            .Item(14).SyntaxID = 1
            .Item(14).Index = 14
            .Item(14).SubListviewItems = InitializeDiskpartGPTAttributesData()
            .Item(15).NameText = "Help"
            ' Option Compare Text makes string comparisons in this file case-insensitive, but
            ' "Help" is still stored exactly as written.
            .Item(15).Switch = "Help"
            .Item(15).SyntaxID = 1
            .Item(15).Index = 15
            .Item(15).ExecuteOnDBLClick = True
            .Item(15).IsLeaf = True
            .Item(16).NameText = "Import"
            .Item(16).Switch = "import"
            .Item(16).SyntaxID = 1
            .Item(16).Index = 16
            .Item(16).ExecuteOnDBLClick = True
            .Item(16).IsLeaf = True
            .Item(17).NameText = "Inactive"
            .Item(17).Switch = "inactive"
            .Item(17).SyntaxID = 1
            .Item(17).Index = 17
            .Item(17).ExecuteOnDBLClick = True
            .Item(17).IsLeaf = True
            .Item(18).NameText = "List"
            .Item(18).Switch = "list"
            .Item(18).SyntaxID = 1
            .Item(18).Index = 18
            .Item(18).SubListviewItems = InitializeDiskpartListData()
            .Item(19).NameText = "Online"
            .Item(19).Switch = "online"
            .Item(19).SyntaxID = 1
            .Item(19).Index = 19
            .Item(19).ExecuteOnDBLClick = True
            .Item(19).IsLeaf = True
            .Item(20).NameText = "Remark"
            ' Remark sends only "rem" as a leaf, so any remark text has to come from elsewhere.
            .Item(20).Switch = "rem"
            .Item(20).SyntaxID = 1
            .Item(20).Index = 20
            .Item(20).ExecuteOnDBLClick = True
            .Item(20).IsLeaf = True
            .Item(21).NameText = "Remove"
            .Item(21).Switch = "remove"
            .Item(21).SyntaxID = 1
            .Item(21).Index = 21
            .Item(21).ExecuteOnDBLClick = True
            .Item(21).SubListviewItems = InitializeDiskpartRemoveData()
            .Item(22).NameText = "RepairDisk"
            .Item(22).Switch = "repair"
            .Item(22).SyntaxID = 1
            .Item(22).Index = 22
            .Item(22).SubListviewItems = InitializeDiskpartRepairDiskData()
            ' Rescan and Retain follow the same leaf pattern as Active, Help, Import, Inactive and
            ' Online: IsLeaf and ExecuteOnDBLClick are set, and there is no sub-list.
            .Item(23).NameText = "Rescan"
            .Item(23).Switch = "rescan"
            .Item(23).SyntaxID = 1
            .Item(23).Index = 23
            .Item(23).ExecuteOnDBLClick = True
            .Item(23).IsLeaf = True
            .Item(24).NameText = "Retain"
            .Item(24).Switch = "retain"
            .Item(24).SyntaxID = 1
            .Item(24).Index = 24
            .Item(24).ExecuteOnDBLClick = True
            .Item(24).IsLeaf = True
            .Item(25).NameText = "Select"
            .Item(25).Switch = "select"
            .Item(25).SyntaxID = 1
            ' Select sits in the last slot, 25, which is Count-1. Adding an entry after it needs
            ' ReDim .Item(26), Count = 27 and Index 26.
            .Item(25).Index = 25
            .Item(25).SubListviewItems = InitializeDiskpartSelectData()
        End With


    End Function

End Module
