' Builds the parameter list for the PullRange command: a server text box and minimum and maximum
' version-number text boxes. All three are required and the list has no help entry. Every field is
' assigned explicitly, including empty combo and sub-list arrays, and the SyntaxID values come
' from named constants. IsEndOfBranch True ends the branch here.
Option Strict Off
Option Explicit On
Module WINS_Server_Initiate_PullRange
    Public Function InitializeNetshWINSServerInitiatePullRangeData() As Form1.MyListviewItemsStruct
        'NOTE-during runtime, we read the comboboxtextoptions from the file
        'commands.ini. If any of items need to be modified, we can simply 
        'edit the commands.ini (the ini is stored in a constausers folder
        '\Windows Server 2003 Resource Kit\Files\bin\commands-locale name.ini)
        With InitializeNetshWINSServerInitiatePullRangeData
            .Count = 3
            ' The upper bound is Count - 1, giving three slots indexed 0 to 2.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False ' this subtree is not selective
            .IsEcho = False
            .IsEndOfBranch = True
            .IsLeaf = False
            .IsTimeAfterEachSubItemExecution = False
            .IsYieldControl = False
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh WINS Server Initiate PullRange"
            ' MyText is only used for the server entry. The two version entries assign literal
            ' strings directly.
            Dim MyText As String

            MyText = ""
            With .Item(0)
                .NameText = "ServerName/IP" : .Switch = "server="
                ' The server box starts blank, with a blank default.
                .InputControlType = TextBox : .Text = MyText : .DefaultText = MyText
                .BrowseDialogType = NotApplicable
                .QuoteIfSpace = True : .IsRequired = True
                .BrowseFilter = ""
                .DlgDescription = "" : .ConcatenateSwitchToText = False
                .ConcatenateTextValueToPrevText = True
                .UseFlags = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .IsHelpItem = False
                ReDim .ComboBoxItems.Item(-1)
                .ComboBoxItems.Count = 0
                ReDim .SubListviewItems.Item(-1) : .SubListviewItems.Count = 0
                .SyntaxID = netsh_WINS_Server_Initiate_PullRange_ServerName
            End With

            ' min
            With .Item(1)
                .NameText = "MinVersionNumber" : .Switch = "min="
                ' Text starts at "0" while DefaultText is empty, so this box's initial value and
                ' its stored default differ.
                .InputControlType = TextBox : .Text = "0" : .DefaultText = ""
                .BrowseDialogType = NotApplicable
                .QuoteIfSpace = True : .IsRequired = True
                .BrowseFilter = ""
                .DlgDescription = "" : .ConcatenateSwitchToText = False
                .ConcatenateTextValueToPrevText = True
                .UseFlags = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .IsHelpItem = False
                ' The empty ComboBoxItems array and Count 0 keep this text box free of choices.
                ReDim .ComboBoxItems.Item(-1)
                .ComboBoxItems.Count = 0
                ReDim .SubListviewItems.Item(-1) : .SubListviewItems.Count = 0
                .SyntaxID = netsh_WINS_Server_Initiate_PullRange_min
            End With

            ' max
            With .Item(2)
                .NameText = "MaxVersionNumber" : .Switch = "max="
                ' The maximum box starts filled with a 20-digit number, and its DefaultText is
                ' again empty.
                .InputControlType = TextBox : .Text = "18446744073709551615" : .DefaultText = ""
                .BrowseDialogType = NotApplicable
                .QuoteIfSpace = True : .IsRequired = True
                .BrowseFilter = ""
                .DlgDescription = "" : .ConcatenateSwitchToText = False
                .ConcatenateTextValueToPrevText = True
                .UseFlags = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .IsHelpItem = False
                ReDim .ComboBoxItems.Item(-1)
                .ComboBoxItems.Count = 0
                ReDim .SubListviewItems.Item(-1) : .SubListviewItems.Count = 0
                ' Each of the three entries has its own SyntaxID constant, and there is no shared
                ' value among them.
                .SyntaxID = netsh_WINS_Server_Initiate_PullRange_max
            End With
        End With
    End Function

End Module
