Option Compare Text

Imports VB = Microsoft.VisualBasic


Module WINS_ServerServer
    ''' <summary>
    ''' Option table, not a menu: IsEndOfBranch is True and ExtractDataOfSelectedItemOnly is False.
    ''' The name/IP entry is optional with SyntaxID 4, before Help at 5.
    ''' </summary>
    Function InitializeNetshWINSServerServerData() As Form1.MyListviewItemsStruct

        Dim tmp As Form1.MyListviewItemsStruct
        tmp.Count = 2
        ReDim tmp.Item(0 To 1)
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        tmp.CurrentlySelectedItem = -1
        tmp.ParentName = "Netsh WINS Server"

        Dim ttmp, tttmp As Form1.MyListviewItemStruct
        ttmp.Index = 0
        ttmp.NameText = "ServerName/IPAddr"
        ttmp.InputControlType = 1
        ttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ttmp.SyntaxID = 4
        tmp.Item(0) = ttmp

        tttmp.Index = 1
        tttmp.NameText = "Help"
        tttmp.Switch = "/?"
        tttmp.ExecuteOnDBLClick = True
        tttmp.PermanentBgColor = globalHelpItemBackgroundColor_
        tttmp.IsHelpItem = True
        tttmp.SyntaxID = 5
        tmp.Item(1) = tttmp

        Return tmp
    End Function
End Module
