Option Compare Text

Imports VB = Microsoft.VisualBasic


Module WINS_ServerServer
    ''' <summary>
    ''' Option table, not a menu: IsEndOfBranch is True and ExtractDataOfSelectedItemOnly is False.
    ''' The name/IP entry is optional with SyntaxID 4, before Help at 5.
    ''' </summary>
    Function InitializeNetshWINSServerServerData() As Form1.MyListviewItemsStruct

        Dim tmp As Form1.MyListviewItemsStruct
        ' Count 2 matches ReDim 0 To 1: the name/IP entry at slot 0 and Help at slot 1.
        tmp.Count = 2
        ReDim tmp.Item(0 To 1)
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        tmp.CurrentlySelectedItem = -1
        ' ParentName repeats the one used by the server menu.
        tmp.ParentName = "Netsh WINS Server"

        Dim serverNameIPAddrItem, helpItem As Form1.MyListviewItemStruct
        serverNameIPAddrItem.Index = 0
        serverNameIPAddrItem.NameText = "ServerName/IPAddr"
        serverNameIPAddrItem.InputControlType = 1
        ' No IsRequired and no Switch are set on this entry, unlike Help, which carries /?.
        serverNameIPAddrItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        serverNameIPAddrItem.SyntaxID = 4
        tmp.Item(0) = serverNameIPAddrItem

        helpItem.Index = 1
        helpItem.NameText = "Help"
        helpItem.Switch = "/?"
        ' Help follows the same pattern as the netstat Help entry: help background colour,
        ' IsHelpItem, double-click execution and no InputControlType.
        helpItem.ExecuteOnDBLClick = True
        helpItem.PermanentBgColor = globalHelpItemBackgroundColor_
        helpItem.IsHelpItem = True
        helpItem.SyntaxID = 5
        tmp.Item(1) = helpItem

        Return tmp
    End Function
End Module
