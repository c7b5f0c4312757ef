' Builds the parameter list for the Pull command: a required server text box, a two-choice
' PropRequest combo box and a Help entry. Every field of every entry is assigned, including
' zero-length ComboBoxItems and SubListviewItems arrays, so no entry is left with an unset array.
' The SyntaxID values come from named constants rather than literal numbers. IsEndOfBranch True
' with IsLeaf False marks the list as the bottom of its branch, and no entry here has a nested
' list.
Option Strict Off
Option Explicit On
Module WINS_Server_Initiate_Pull
    Public Function InitializeNetshWINSServerInitiatePullData() As Form1.MyListviewItemsStruct
        'NOTE-during runtime, we read the comboboxtextoptions from the file
        'commands.ini. If any of items need to be modified, we can simply 
        'edit the commands.ini (the ini is stored in a constausers folder
        '\Windows Server 2003 Resource Kit\Files\bin\commands-locale name.ini)

        With InitializeNetshWINSServerInitiatePullData
            .Count = 3
            ' ReDim takes an upper bound, so .Count - 1 gives exactly .Count slots, here 3,
            ' indices 0 to 2.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False ' this subtree is not selective
            .IsEcho = False
            .IsEndOfBranch = True
            .IsLeaf = False
            .IsTimeAfterEachSubItemExecution = False
            .IsYieldControl = False
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh WINS Server Initiate Pull"
            ' MyText is reset before each entry and copied into both Text and DefaultText, so each
            ' box opens showing its own default.
            Dim MyText As String

            MyText = ""
            With .Item(0)
                .NameText = "ServerName/IP" : .Switch = "server="
                ' For the server entry MyText is empty, so the text box starts blank and has a
                ' blank default.
                .InputControlType = TextBox : .Text = MyText : .DefaultText = MyText
                .BrowseDialogType = NotApplicable
                ' The server entry is the only one here marked IsRequired.
                .QuoteIfSpace = True : .IsRequired = True
                .BrowseFilter = ""
                .DlgDescription = "" : .ConcatenateSwitchToText = False
                ' The two parameter entries set ConcatenateTextValueToPrevText to True, and the
                ' Help entry sets it to False.
                .ConcatenateTextValueToPrevText = True
                .UseFlags = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .IsHelpItem = False
                ' ReDim with upper bound -1 makes a zero-length array, and Count 0 is set to match
                ' it.
                ReDim .ComboBoxItems.Item(-1)
                .ComboBoxItems.Count = 0
                ReDim .SubListviewItems.Item(-1) : .SubListviewItems.Count = 0
                .SyntaxID = netsh_WINS_Server_Initiate_Pull_ServerName
            End With

            ' push prop request
            MyText = "Specified server only (Default)"
            With .Item(1)
                .NameText = "PropRequest" : .Switch = "propreq="
                .InputControlType = ComboBox : .Text = MyText : .DefaultText = MyText
                .BrowseDialogType = NotApplicable
                .QuoteIfSpace = True : .IsRequired = False
                .BrowseFilter = ""
                .DlgDescription = "" : .ConcatenateSwitchToText = False
                .ConcatenateTextValueToPrevText = True
                .UseFlags = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .IsHelpItem = False
                ' Upper bound 1 gives two slots, matching Count 2. Each choice pairs the label the
                ' user sees with a Switch string, here "0" or "1".
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Specified server only (Default)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Push trigger to all partners"
                .ComboBoxItems.Item(1).Switch = "1"
                ReDim .SubListviewItems.Item(-1) : .SubListviewItems.Count = 0
                .SyntaxID = netsh_WINS_Server_Initiate_Pull_PropRequest
            End With


            'Help
            MyText = "Display help for this command"
            With .Item(2)
                .NameText = "Help" : .Switch = "/?"
                ' For Help, Text holds a description rather than a value to pass on.
                .InputControlType = TextBox : .Text = MyText : .DefaultText = MyText
                .BrowseDialogType = NotApplicable
                .QuoteIfSpace = True : .IsRequired = False
                .BrowseFilter = ""
                .DlgDescription = "" : .ConcatenateSwitchToText = False
                .ConcatenateTextValueToPrevText = False
                ' The Help entry is the only one in this list flagged to run on double-click.
                .ExecuteOnDBLClick = True : .UseFlags = True
                ' Help entries use their own background colour, which sets them apart from the
                ' parameter group colour.
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ReDim .ComboBoxItems.Item(-1)
                .ComboBoxItems.Count = 0
                ReDim .SubListviewItems.Item(-1) : .SubListviewItems.Count = 0
                .SyntaxID = netsh_WINS_Server_Initiate_Pull_Help
            End With
        End With
    End Function

End Module
