' Builds the top of the tree: a branch list of twelve fsutil commands in alphabetical order,
' eleven of which link through SubListviewItems to the list returned by their own initializer.
' Those initializers build further levels in turn, such as sparse, usn and volume with their leaf
' lists, so one call here builds the whole command tree. The Help entry at slot 5 is the one entry
' with no sub-list and is marked IsLeaf instead.
Option Compare Text
Option Explicit On
Option Strict On
Module FSUtility
    Public Function InitializeFSUtilityData() As Form1.MyListviewItemsStruct
        'This function initializes the structure of FSUtility 
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        ' Upper bound 11 gives slots 0 to 11, matching Count 12; inserting a command means
        ' shifting the later slots and their Index values.
        ReDim MyListviewItems.Item(11)
        MyListviewItems.Count = 12
        MyListviewItems.ExtractDataOfSelectedItemOnly = True
        MyListviewItems.CurrentlySelectedItem = -1
        MyListviewItems.Item(0).NameText = "Behavior"
        MyListviewItems.Item(0).Switch = "behavior"
        ' The top-level entries use SyntaxID 2, one less than the 3 given to entries of the
        ' sparse, usn and volume branch lists below them.
        MyListviewItems.Item(0).SyntaxID = 2
        MyListviewItems.Item(0).Index = 0
        MyListviewItems.Item(0).SubListviewItems = InitializeFSUtilBehaviorData()
        MyListviewItems.Item(1).NameText = "Dirty"
        MyListviewItems.Item(1).Switch = "dirty"
        MyListviewItems.Item(1).SyntaxID = 2
        MyListviewItems.Item(1).Index = 1
        MyListviewItems.Item(1).SubListviewItems = InitializeFSUtilDirtyData()
        MyListviewItems.Item(2).NameText = "File"
        MyListviewItems.Item(2).Switch = "file"
        MyListviewItems.Item(2).SyntaxID = 2
        MyListviewItems.Item(2).Index = 2
        MyListviewItems.Item(2).SubListviewItems = InitializeFSUtilFileData()
        MyListviewItems.Item(3).NameText = "FileSystemInfo"
        MyListviewItems.Item(3).Switch = "fsinfo"
        MyListviewItems.Item(3).SyntaxID = 2
        MyListviewItems.Item(3).Index = 3
        MyListviewItems.Item(3).SubListviewItems = InitializeFSUtilFileSystemInfoData()
        MyListviewItems.Item(4).NameText = "HardLinkCreate"
        ' This switch holds two words, hardlink and create, so the one entry covers a command and
        ' its subcommand without a separate branch list.
        MyListviewItems.Item(4).Switch = "hardlink create"
        MyListviewItems.Item(4).SyntaxID = 2
        MyListviewItems.Item(4).Index = 4
        MyListviewItems.Item(4).SubListviewItems = InitializeFSUtilHardLinkCreateData()
        MyListviewItems.Item(5).NameText = "Help"
        MyListviewItems.Item(5).Switch = "/?"
        MyListviewItems.Item(5).SyntaxID = 2
        MyListviewItems.Item(5).Index = 5
        ' This Help entry is set up differently from the help entries inside leaf lists: it gets
        ' IsLeaf instead of IsHelpItem, no help background colour and no sub-list.
        MyListviewItems.Item(5).ExecuteOnDBLClick = True
        MyListviewItems.Item(5).IsLeaf = True
        MyListviewItems.Item(6).NameText = "ObjectID"
        MyListviewItems.Item(6).Switch = "objectid"
        MyListviewItems.Item(6).SyntaxID = 2
        MyListviewItems.Item(6).Index = 6
        MyListviewItems.Item(6).SubListviewItems = InitializeFSUtilObjectIDData()
        MyListviewItems.Item(7).NameText = "Quota"
        MyListviewItems.Item(7).Switch = "quota"
        MyListviewItems.Item(7).SyntaxID = 2
        MyListviewItems.Item(7).Index = 7
        MyListviewItems.Item(7).SubListviewItems = InitializeFSUtilQuotaData()
        MyListviewItems.Item(8).NameText = "ReparsePoint"
        MyListviewItems.Item(8).Switch = "reparsepoint"
        MyListviewItems.Item(8).SyntaxID = 2
        MyListviewItems.Item(8).Index = 8
        MyListviewItems.Item(8).SubListviewItems = InitializeFSUtilReparsePointData()
        MyListviewItems.Item(9).NameText = "Sparse"
        MyListviewItems.Item(9).Switch = "sparse"
        MyListviewItems.Item(9).SyntaxID = 2
        MyListviewItems.Item(9).Index = 9
        MyListviewItems.Item(9).SubListviewItems = InitializeFSUtilSparseData()
        MyListviewItems.Item(10).NameText = "USN"
        MyListviewItems.Item(10).Switch = "usn"
        MyListviewItems.Item(10).SyntaxID = 2
        MyListviewItems.Item(10).Index = 10
        MyListviewItems.Item(10).SubListviewItems = InitializeFSUtilUSNData()
        MyListviewItems.Item(11).NameText = "Volume"
        MyListviewItems.Item(11).Switch = "volume"
        MyListviewItems.Item(11).SyntaxID = 2
        MyListviewItems.Item(11).Index = 11
        MyListviewItems.Item(11).SubListviewItems = InitializeFSUtilVolumeData()

        Return MyListviewItems
    End Function

End Module
