Option Compare Text

Imports CommandXpress.Form1


Partial Module ADCommandsDeclarationsModule

    ''' <summary>
    ''' Shared root of the command tree; the DSQUERY initializers write their nodes into it through
    ''' fixed Item indexes.
    ''' </summary>
    Public ADCommandsVirtualListviewTree_ As New Form1.MyListviewItemsStruct         'STUPID PUBLIC VARIABLE!!!!!!!!!!
    'DAMMIT NOW IT IS NEEDED IN THE OTHER DECLARATION FILES
    'COMMANDSTABLE tblADComands


    Private Function SetADMaintenanceItemGroups() As ArrayList

        SetADMaintenanceItemGroups = New ArrayList

    End Function

    Public Function SetADMaintenanceTreeView() As TreeNode

    End Function

    Public Function GetADMaintenanceVirtualListview() As Form1.MyListviewItemsStruct

    End Function

    Private Function GetADMaintenanceDummyListview() As Form1.MyListviewItemsStruct

    End Function


End Module
