' Builds the flat input list for the show-context command: five shared switch entries at positions
' 0 to 4, then six local entries appended in order, with currentIndex serving as both array
' position and Index. The target group matches the connection list, with none required, and is
' followed by a single optional /nocache flag. SyntaxID runs from 3 to 8, and the array is trimmed
' to 11 elements before Count is set.
Option Explicit On

Module RepAdmin_Show_Context
    Public Function InitializeRepAdminShowContextData() As Form1.MyListviewItemsStruct
        InitializeRepAdminShowContextData = New Form1.MyListviewItemsStruct
        ' The 21 slots leave ten spare for the 11 entries filled; the trim at the end removes
        ' them.
        InitializeRepAdminShowContextData.Item = New Form1.MyListviewItemStruct(20) {}
        InitializeRepAdminShowContextData.ExtractDataOfSelectedItemOnly = False
        InitializeRepAdminShowContextData.CurrentlySelectedItem = -1
        InitializeRepAdminShowContextData.IsEndOfBranch = True
        Dim myItem As Form1.MyListviewItemStruct = New Form1.MyListviewItemStruct
        Dim currentIndex As Integer = -1
        ' Starts at 2, so DCName gets 3 after the first increment, the same numbering as the
        ' connection list up to FSMO_DN/RDN at 7.
        Dim currentSyntaxID As Integer = 2


        currentIndex = currentIndex + 1
        ' The shared entries are stored as returned, and neither their Index nor their SyntaxID is
        ' changed here.
        InitializeRepAdminShowContextData.Item(currentIndex) = InitializeRepAdminUserSharedSwitchData()
        currentIndex = currentIndex + 1
        InitializeRepAdminShowContextData.Item(currentIndex) = InitializeRepAdminPasswordSharedSwitchData()
        currentIndex = currentIndex + 1
        InitializeRepAdminShowContextData.Item(currentIndex) = InitializeRepAdminRPCSharedSwitchData()
        currentIndex = currentIndex + 1
        InitializeRepAdminShowContextData.Item(currentIndex) = InitializeRepAdminLDAPSharedSwitchData()
        currentIndex = currentIndex + 1
        InitializeRepAdminShowContextData.Item(currentIndex) = InitializeRepAdminCSVSharedSwitchData()


        'first syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "DCName"
        ' The dash-delimited tokens name the other target entries, using NameText for DCName,
        ' FSMOType and FSMO_DN/RDN but Switch for site: and gc:.
        myItem.ExclusiveList = "-site:-gc:-FSMOType-FSMO_DN/RDN-"
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowContextData.Item(currentIndex) = myItem
        'second syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "SiteName"
        myItem.Switch = "site:"
        myItem.ExclusiveList = "-DCName-gc:-FSMOType-FSMO_DN/RDN-"
        ' Among the entries defined here, only SiteName and FSMO_DN/RDN set this flag.
        myItem.ConcatenateTextValueToPrevText = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowContextData.Item(currentIndex) = myItem

        'third
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "AllGCsInEnterprise"
        myItem.Switch = "gc:"
        myItem.ExclusiveList = "-DCName-site:-FSMOType-FSMO_DN/RDN-"
        myItem.InputControlType = 2
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowContextData.Item(currentIndex) = myItem


        'fourth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "FSMOType"
        myItem.ExclusiveList = "-DCName-site:-gc:-"
        ' Six combo entries; the Count set on the next line must equal the upper bound plus one.
        ReDim myItem.ComboBoxItems.Item(5)
        myItem.ComboBoxItems.Count = 6
        myItem.ComboBoxItems.Item(0).NameText = "Domain Naming Master"
        myItem.ComboBoxItems.Item(0).Switch = "fsmo_dnm:"
        myItem.ComboBoxItems.Item(1).NameText = "Infrastructure Master"
        myItem.ComboBoxItems.Item(1).Switch = "fsmo_im:"
        myItem.ComboBoxItems.Item(2).NameText = "ISTG"
        myItem.ComboBoxItems.Item(2).Switch = "fsmo_istg:"
        myItem.ComboBoxItems.Item(3).NameText = "RID Master"
        myItem.ComboBoxItems.Item(3).Switch = "fsmo_rid:"
        myItem.ComboBoxItems.Item(4).NameText = "PDC Emulator"
        myItem.ComboBoxItems.Item(4).Switch = "fsmo_pdc:"
        myItem.ComboBoxItems.Item(5).NameText = "Schema Master"
        myItem.ComboBoxItems.Item(5).Switch = "fsmo_schema:"
        myItem.ForceTextValueAsSwitch = True 'Ignore the actual text in the combobox but rather use the switch
        ' Among the entries defined here, this is the only InputControlType 5 entry, the one given
        ' ComboBoxItems.
        myItem.InputControlType = 5
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowContextData.Item(currentIndex) = myItem

        'fifth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "FSMO_DN/RDN"
        ' Omits FSMOType, matching FSMOType's own list, so these two do not exclude each other.
        myItem.ExclusiveList = "-DCName-site:-gc:-"
        myItem.ConcatenateTextValueToPrevText = True
        myItem.InputControlType = 1
        myItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowContextData.Item(currentIndex) = myItem

        'sixth syntax
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        currentSyntaxID = currentSyntaxID + 1
        myItem.Index = currentIndex
        myItem.NameText = "NoCache"
        ' Has no ExclusiveList and is not required; it is the only entry in the group 2 color
        ' here.
        myItem.Switch = "/nocache"
        myItem.InputControlType = 2
        myItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        myItem.SyntaxID = currentSyntaxID
        InitializeRepAdminShowContextData.Item(currentIndex) = myItem


        ' currentIndex is 10 after five shared and six local entries, so the array becomes 11
        ' elements and Count becomes 11.
        ReDim Preserve InitializeRepAdminShowContextData.Item(currentIndex)
        InitializeRepAdminShowContextData.Count = currentIndex + 1
    End Function
End Module
