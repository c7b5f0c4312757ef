' Builds the Active Directory command tree held in ADCommandsVirtualListviewTree_: eleven
' top-level entries, each given a display name, the command-line Switch text, a SyntaxID slot and
' an Index equal to its array position. Most entries get their option list from the matching
' module's Initialize...Data function, while DSCommands has its six ds commands built inline as a
' nested list. Every entry except the DSCommands group is flagged as a command root with SyntaxID
' 1. Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

Imports CommandXpress.Form1

Module ADCommandsDeclarationsModule

'---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
'---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Function InitializeADCommandsListvieTreE_Items() As MyListviewItemsStruct

    With ADCommandsVirtualListviewTree_ 
      ' ReDim without Preserve drops any earlier items, so each call rebuilds the list from
      ' scratch; upper bound 10 gives eleven slots, indices 0 to 10, which is why Count is set to
      ' 11 next, and adding an entry means raising both together.
      Redim .Item(10)
      .Count = 11
      .ExtractDataOfSelectedItemOnly = true
      ' -1 is the NOSELECTEDINDEX value of appinfo_, meaning nothing in this list is selected yet.
      .CurrentlySelectedItem = -1

      ' Each entry keeps Index equal to its position in Item, so inserting an entry means
      ' renumbering the Index of every later one.
      .Item(0).NameText = "DSAStatistics"
      .Item(0).SyntaxID = 1
      .Item(0).Switch = "Dsastat"
      .Item(0).Index = 0
      .Item(0).IsCommandRoot = true
      .Item(0).SubListviewItems = DSAStatistics.InitializeDSAStatisticsData()

      .Item(1).NameText = "DSCommands"
      ' DSCommands is a grouping node with SyntaxID 0 and no IsCommandRoot, unlike its six
      ' children, which are the command roots with SyntaxID 1.
      .Item(1).SyntaxID = 0
      .Item(1).Switch = "Dscommands"
      .Item(1).Index = 1
      Dim ax as Form1.MyListviewItemStruct : ax = new Form1.MyListviewItemStruct
      ' Upper bound 5 gives six slots for DSADD through DSRM, matching the Count of 6 set next,
      ' and each child's Index again equals its slot.
      Redim .Item(1).SubListviewItems.Item(5)
      .Item(1).SubListviewItems.Count = 6
      .Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = true
      .Item(1).SubListviewItems.IsEndOfBranch = false
      .Item(1).SubListviewItems.CurrentlySelectedItem = -1
      .Item(1).SubListviewItems.Item(0).NameText = "DSADD"
      .Item(1).SubListviewItems.Item(0).Switch = "Dsadd"
      .Item(1).SubListviewItems.Item(0).SyntaxID = 1
      .Item(1).SubListviewItems.Item(0).Index = 0
      .Item(1).SubListviewItems.Item(0).IsCommandRoot = true
      DSADD_Declarations.InitializeDSADDData()
      .Item(1).SubListviewItems.Item(1).NameText = "DSGET"
      .Item(1).SubListviewItems.Item(1).Switch = "Dsget"
      .Item(1).SubListviewItems.Item(1).SyntaxID = 1
      .Item(1).SubListviewItems.Item(1).Index = 1
      .Item(1).SubListviewItems.Item(1).IsCommandRoot = true
      DSGET_Declarations.InitializeDSGETData()
      .Item(1).SubListviewItems.Item(2).NameText = "DSMOD"
      .Item(1).SubListviewItems.Item(2).Switch = "Dsmod"
      .Item(1).SubListviewItems.Item(2).SyntaxID = 1
      .Item(1).SubListviewItems.Item(2).Index = 2
      .Item(1).SubListviewItems.Item(2).IsCommandRoot = true
      DSMOD_Declarations.InitializeDSMODData()
      .Item(1).SubListviewItems.Item(3).NameText = "DSMOVE"
      .Item(1).SubListviewItems.Item(3).Switch = "Dsmove"
      .Item(1).SubListviewItems.Item(3).SyntaxID = 1
      .Item(1).SubListviewItems.Item(3).Index = 3
      .Item(1).SubListviewItems.Item(3).IsCommandRoot = true
      DSMOVE_Declarationd.InitializeDSMOVEData()
      .Item(1).SubListviewItems.Item(4).NameText = "DSQUERY"
      .Item(1).SubListviewItems.Item(4).Switch = "Dsquery"
      .Item(1).SubListviewItems.Item(4).SyntaxID = 1
      .Item(1).SubListviewItems.Item(4).Index = 4
      .Item(1).SubListviewItems.Item(4).IsCommandRoot = true
      DSQUERY_Declarations.InitializeDSQUERYData()
      .Item(1).SubListviewItems.Item(5).NameText = "DSRM"
      .Item(1).SubListviewItems.Item(5).Switch = "Dsrm"
      .Item(1).SubListviewItems.Item(5).SyntaxID = 1
      .Item(1).SubListviewItems.Item(5).Index = 5
      .Item(1).SubListviewItems.Item(5).IsCommandRoot = true
      DSRM_Declarations.InitializeDSRMData()

      .Item(2).NameText = "CSVDE"
      .Item(2).SyntaxID = 1
      .Item(2).Switch = "Csvde"
      .Item(2).Index = 2
      .Item(2).IsCommandRoot = true
      CSVDE_Declarations.InitializeCSVEDData()

      .Item(3).NameText = "GPResult"
      .Item(3).SyntaxID = 1
      .Item(3).Switch = "Gpresult"
      .Item(3).Index = 3
      .Item(3).IsCommandRoot = true
      .Item(3).SubListviewItems = GPResult.InitializeGPResultData()

      .Item(4).NameText = "GPUpdate"
      .Item(4).SyntaxID = 1
      .Item(4).Switch = "Gpupdate"
      .Item(4).Index = 4
      .Item(4).IsCommandRoot = true
      ' Among the top-level entries, ExecuteOnDBLClick is set only on GPUpdate, NTDSUtility and
      ' Search; the others keep the field's existing value.
      .Item(4).ExecuteOnDBLClick = true
      .Item(4).SubListviewItems = GPUpdate.InitializeGPUpdateData()

      .Item(5).NameText = "LDIFDE"
      .Item(5).SyntaxID = 1
      .Item(5).Switch = "Ldifde"
      .Item(5).Index = 5
      .Item(5).IsCommandRoot = true
      .Item(5).SubListviewItems = LDIFDE.InitializeLDIFDEData()

      .Item(6).NameText = "Movetree"
      .Item(6).SyntaxID = 1
      .Item(6).Switch = "Movetree"
      .Item(6).Index = 6
      .Item(6).IsCommandRoot = true
      .Item(6).SubListviewItems = Movetree.InitializeMovetreeData()

      ' Net is built in ax from Form1.InitializeMylisviewItemStruct and then stored whole into
      ' slot 7, so any field not set in the With block takes the initializer's value rather than
      ' whatever the slot held before.
      ax = Form1.InitializeMylisviewItemStruct
      With ax
      .Index = 7
      .NameText = "Net"
      .Switch = "Net"
      .SyntaxID = 1
      .IsCommandRoot = true
      .SubListviewItems = ADCommandsNet.InitializeADCommandsNetData()
      End With
      .Item(7) = ax

      .Item(8).NameText = "NTDSUtility"
      .Item(8).SyntaxID = 1
      .Item(8).Switch = "Ntdsutil"
      .Item(8).Index = 8
      .Item(8).IsCommandRoot = true
      .Item(8).ExecuteOnDBLClick = true
      .Item(8).SubListviewItems = NTDSUtility.InitializeNTDSUtilityData()

      ' ax is reinitialized before reuse, so nothing set for Net carries over into the RepAdmin
      ' entry stored in slot 9.
      ax = Form1.InitializeMylisviewItemStruct
      With ax
      .Index = 9
      .NameText = "RepAdmin"
      .Switch = "Repadmin"
      .SyntaxID = 1
      .IsCommandRoot = true
      .SubListviewItems = RepAdmin.InitializeRepAdminData()
      End With
      .Item(9) = ax

      .Item(10).NameText = "Search"
      .Item(10).SyntaxID = 1
      .Item(10).Switch = "Search"
      .Item(10).Index = 10
      .Item(10).IsCommandRoot = true
      .Item(10).ExecuteOnDBLClick = true
      .Item(10).SubListviewItems = Search.InitializeSearchData()
    End With
    End Function

'---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------

End Module
