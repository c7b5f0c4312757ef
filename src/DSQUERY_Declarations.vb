Option Compare Text

Imports CommandXpress.Form1

Module DSQUERY_Declarations

    ''' <summary>
    ''' Builds the object-type list under Item(1), Item(4) of the shared tree. It holds ten types,
    ''' each followed by the call that fills that type's own options.
    ''' </summary>
    Public Function InitializeDSQUERYData() As Form1.MyListviewItemsStruct

        ' Count 10 matches the upper bound 9 allocated below.
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Count = 10
        ' True here, while each type's option list beneath sets False and IsEndOfBranch True.
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = False
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        ' Reassigning Item drops any earlier entries, so a second call rebuilds the list from
        ' scratch. Every type initializer below indexes into this array, so none can run before
        ' it.
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item = New MyListviewItemStruct(9) {}
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).NameText = "Computer"
        ' For each type, Switch repeats NameText, SyntaxID is 2 and Index equals the slot number.
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).Switch = "Computer"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SyntaxID = 2
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).Index = 0
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        DSQUERY_Computer_Declarations.InitializeDSQUERYComputer()
        '----
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).NameText = "Contact"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).Switch = "Contact"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SyntaxID = 2
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).Index = 1
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).ExecuteOnDBLClick = True
        ' InitializeDSQUERYContact writes only into this entry's SubListviewItems and leaves the
        ' NameText, Switch and other fields set above untouched.
        DSQUERY_Contact_Declarations.InitializeDSQUERYContact()
        '-----
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).NameText = "Group"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).Switch = "Group"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).SyntaxID = 2
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).Index = 2
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        DSQUERY_Group_Declarations.InitializeDSQUERYGroup()
        '-----
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).NameText = "OU"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).Switch = "OU"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).SyntaxID = 2
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).Index = 3
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(3).ExecuteOnDBLClick = True
        DSQUERY_OU_Declarations.InitializeDSQUERYOU()
        '------
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).NameText = "Server"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).Switch = "Server"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SyntaxID = 2
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).Index = 4
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).ExecuteOnDBLClick = True
        DSQUERY_Server_Declarations.InitializeDSQUERYServer()
        '------
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).NameText = "Site"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).Switch = "Site"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SyntaxID = 2
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).Index = 5
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).ExecuteOnDBLClick = True
        DSQUERY_Site_Declarations.InitializeDSQUERYSite()
        '---
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).NameText = "User"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).Switch = "User"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).SyntaxID = 2
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).Index = 6
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(6).ExecuteOnDBLClick = True
        DSQUERY_User_Declarations.InitializeDSQUERYUser()
        '-----
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).NameText = "Quota"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).Switch = "Quota"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).SyntaxID = 2
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).Index = 7
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(7).ExecuteOnDBLClick = True
        DSQUERY_Quota_Declarations.InitializeDSQUERYQuota()
        '-----
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).NameText = "Partition"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).Switch = "Partition"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).SyntaxID = 2
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).Index = 8
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(8).ExecuteOnDBLClick = True
        DSQUERY_Partition_Declarations.InitializeDSQUERYPartition()
        '----------
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).NameText = " *         "
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).Switch = "*"
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).SyntaxID = 2
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).Index = 9
        ADCommandsVirtualListviewTrEE_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(9).ExecuteOnDBLClick = True
        DSQUERY_star_Declarations.InitializeDSQUERYstar()

    End Function

End Module
