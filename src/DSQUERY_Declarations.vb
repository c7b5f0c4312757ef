Option Compare Text

Imports CommandXpress.Form1

''' <summary>
''' Every step below writes into one shared node, Item(1).Item(4) of ADCommandsVirtualListviewTree_,
''' so calling the function changes the tree in place and does not build a separate structure.
''' </summary>
Module DSQUERY_Declarations

    ''' <summary>
    ''' Builds the object-type list under Item(1), Item(4) of the shared tree. It holds ten types,
    ''' each followed by the call that fills that type's own options.
    ''' </summary>
    Public Function InitializeDSQUERYData() As Form1.MyListviewItemsStruct

        ' Count 10 matches the upper bound 9 allocated below.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Count = 10
        ' True here, while each type's option list beneath sets False and IsEndOfBranch True.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' False marks this level as not being a leaf. Each of its ten entries gets a sub-list of
        ' its own, filled by the initializer called right after that entry's fields are set.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = False
        ' -1 lies outside the valid slots 0 to 9, so it means nothing at this level is selected
        ' yet. It is reset on every call, which clears any selection left from an earlier build.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        ' Reassigning Item drops any earlier entries, so a second call rebuilds the list from
        ' scratch. Every type initializer below indexes into this array, so none can run before
        ' it.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item = New MyListviewItemStruct(9) {}
        ' Each of the ten blocks has the same shape: five field assignments for one slot, then
        ' that type's initializer. Adding a type means raising Count, raising the array bound and
        ' writing the next Index together, because all three must agree.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).NameText = "Computer"
        ' For each type, Switch repeats NameText, SyntaxID is 2 and Index equals the slot number.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).Switch = "Computer"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SyntaxID = 2
        ' Index repeats the array position so an entry can report its own slot. For example,
        ' Computer sits at 0 and reports 0, and Partition sits at 8 and reports 8.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).Index = 0
        ' All ten slots set this to True, so no type at this level behaves differently on
        ' double-click.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        ' This call runs only after the array exists and slot 0's fields are set, so it always
        ' sees a fully labelled Computer entry.
        DSQUERY_Computer_Declarations.InitializeDSQUERYComputer()
        '----
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).NameText = "Contact"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).Switch = "Contact"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).Index = 1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).ExecuteOnDBLClick = True
        ' InitializeDSQUERYContact writes only into this entry's SubListviewItems and leaves the
        ' NameText, Switch and other fields set above untouched.
        DSQUERY_Contact_Declarations.InitializeDSQUERYContact()
        '-----
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).NameText = "Group"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).Switch = "Group"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).Index = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        ' The initializers run in slot order, 0 through 9, each straight after its own slot is
        ' labelled. When Group's initializer runs, slots 3 to 9 still hold default values.
        DSQUERY_Group_Declarations.InitializeDSQUERYGroup()
        '-----
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).NameText = "OU"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).Switch = "OU"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).Index = 3
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).ExecuteOnDBLClick = True
        ' From here on the pattern repeats unchanged; only NameText, Switch and Index differ
        ' between slots.
        DSQUERY_OU_Declarations.InitializeDSQUERYOU()
        '------
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).NameText = "Server"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).Switch = "Server"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).Index = 4
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).ExecuteOnDBLClick = True
        DSQUERY_Server_Declarations.InitializeDSQUERYServer()
        '------
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).NameText = "Site"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).Switch = "Site"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).Index = 5
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).ExecuteOnDBLClick = True
        ' Site takes slot 5. Moving a block to a different slot also means changing its Index, or
        ' the two would disagree.
        DSQUERY_Site_Declarations.InitializeDSQUERYSite()
        '---
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).NameText = "User"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).Switch = "User"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).Index = 6
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).ExecuteOnDBLClick = True
        DSQUERY_User_Declarations.InitializeDSQUERYUser()
        '-----
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).NameText = "Quota"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).Switch = "Quota"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).Index = 7
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).ExecuteOnDBLClick = True
        ' Like every other type, Quota gets SyntaxID 2. Apart from NameText and Index, only Switch
        ' tells the ten entries apart.
        DSQUERY_Quota_Declarations.InitializeDSQUERYQuota()
        '-----
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).NameText = "Partition"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).Switch = "Partition"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SyntaxID = 2
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).Index = 8
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).ExecuteOnDBLClick = True
        ' Partition is the last named type. Slot 9 after it holds the wildcard entry.
        DSQUERY_Partition_Declarations.InitializeDSQUERYPartition()
        '----------
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).NameText = " *         "
        ' This is the only slot where NameText is not equal to Switch. The display text pads the
        ' asterisk with spaces, so only Switch holds the bare token.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).Switch = "*"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).SyntaxID = 2
        ' 9 is the highest valid slot for an array declared with upper bound 9. Writing an entry
        ' at 10 would throw an IndexOutOfRangeException unless the allocation and Count were
        ' enlarged first.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).Index = 9
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).ExecuteOnDBLClick = True
        ' After this call all ten slots and their sub-lists are filled, and nothing more is
        ' written to this level before the function ends.
        DSQUERY_star_Declarations.InitializeDSQUERYstar()

    End Function

End Module
