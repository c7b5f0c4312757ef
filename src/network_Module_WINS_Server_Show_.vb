' Builds the parameter lists for seven Netsh WINS Server Show commands, with one module and one
' initializer per command. Each list is marked IsEndOfBranch, and its entries are single
' arguments. Each argument is a text box or combo box with a Switch keyword ending in '=' and the
' shared group background color. Each list ends with a Help entry whose Switch is '/?' and which
' uses the help background color. In each list SyntaxID starts at 6 and rises by one per entry,
' with the Help entry taking the last value. Every list starts with no entry selected.
Option Compare Text
Option Explicit On 
Option Strict On

''' <summary>
''' Seven entries: six arguments plus Help. Together with RecByVersion, this is the largest list in
''' this file.
''' </summary>
Module WINS_Server_Show_Database
    ''' <summary>
    ''' Returns a new list on each call, and nothing is kept between calls.
    ''' </summary>
    Function InitializeNetshWINSServerShowDatabaseData() As Form1.MyListviewItemsStruct

        ' Clearing the return variable first leaves any flag not set below at its default.
        InitializeNetshWINSServerShowDatabaseData = Nothing

        With InitializeNetshWINSServerShowDatabaseData

            ' Count 7 matches ReDim .Item(6), whose upper bound of 6 gives indices 0 to 6. Here
            ' Count is set before the ReDim, and both lines must be kept in step when entries
            ' change.
            .Count = 7
            ReDim .Item(6)
            ' Every Show list in this file sets this False, where the Set menu level sets it True.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 is outside 0 to 6, so nothing starts selected.
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Show Database"

            With .Item(0)
                .Index = 0
                .NameText = "Servers"
                ' The Switch 'servers=' is plural, while the PullPartnerConfig, PushPartnerConfig,
                ' RecByVersion and RecordCount lists use the singular 'server='.
                .Switch = "servers="
                .InputControlType = InputControlTypeEnum.TextBox
                ' Every argument entry in this file takes the same group color global, and every
                ' Help entry takes the help color global instead.
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Set True on every argument entry in this file and on no Help entry.
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                ' Servers is the only entry flagged IsRequired in this list, so the other five
                ' arguments are optional.
                .IsRequired = True
                ' SyntaxIDs in this list run from 6 to 12 in entry order.
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "RecordType"
                .Switch = "rectype="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                ' Three choices fill indices 0 to 2 after ReDim .ComboBoxItems.Item(2). Each
                ' choice pairs a label with its number as Switch, so the Static choice carries
                ' Switch '1'.
                .ComboBoxItems.Count = 3
                ReDim .ComboBoxItems.Item(2)
                ' The default choice sits at index 0 with Switch '0'. The Start, PartnerType and
                ' Case combos follow the same layout.
                .ComboBoxItems.Item(0).NameText = "Both (Default)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Static"
                .ComboBoxItems.Item(1).Switch = "1"
                .ComboBoxItems.Item(2).NameText = "Dynamic"
                .ComboBoxItems.Item(2).Switch = "2"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(2)
                .Index = 2
                .NameText = "RecordCount"
                ' The Switch 'count=' differs from the label RecordCount. The Switch holds the
                ' netsh keyword, and NameText is only the label.
                .Switch = "count="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(3)
                .Index = 3
                .NameText = "Start"
                .Switch = "start="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ComboBoxItems.Count = 2
                ' Two choices: ReDim to upper bound 1 gives indices 0 and 1, matching Count 2.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "0-From beginning of database (default)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "1-From end of database"
                .ComboBoxItems.Item(1).Switch = "1"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(4)
                .Index = 4
                .NameText = "EndChar"
                ' The same 'endchar=' text box appears in the Database, Name and RecByVersion
                ' lists.
                .Switch = "endchar="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(5)
                .Index = 5
                .NameText = "File"
                .Switch = "file="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' File is the only entry in this file with a browse dialog type. SaveFileDialog
                ' lets the chosen path name a file that does not yet exist.
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            With .Item(6)
                .Index = 6
                .NameText = "Help"
                ' Help has no input control type, unlike the argument entries. In each Show list
                ' it is the only entry set to execute on double-click.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 12
            End With

        End With

    End Function
End Module

''' <summary>
''' Four entries: a required record name, two optional text arguments and Help.
''' </summary>
Module WINS_Server_Show_Name
    Function InitializeNetshWINSServerShowNameData() As Form1.MyListviewItemsStruct

        InitializeNetshWINSServerShowNameData = Nothing

        With InitializeNetshWINSServerShowNameData

            ' Count 4 with ReDim .Item(3) gives indices 0 to 3.
            .Count = 4
            ReDim .Item(3)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Show Name"

            With .Item(0)
                .Index = 0
                .NameText = "RecordName"
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                ' RecordName is the only entry flagged IsRequired, so EndChar and ScopeName may
                ' stay empty.
                .IsRequired = True
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "EndChar"
                .Switch = "endchar="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(2)
                .Index = 2
                .NameText = "ScopeName"
                .Switch = "scope="
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With

            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' Help takes the last SyntaxID, 9 here, one past ScopeName's 8.
                .SyntaxID = 9
            End With

        End With

    End Function
End Module

''' <summary>
''' No entry here is flagged IsRequired: the single argument is a combo whose default choice is at
''' index 0.
''' </summary>
Module WINS_Server_Show_Partner
    Function InitializeNetshWINSServerShowPartnerData() As Form1.MyListviewItemsStruct

        InitializeNetshWINSServerShowPartnerData = Nothing

        With InitializeNetshWINSServerShowPartnerData

            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Show Partner"

            With .Item(0)
                .Index = 0
                .NameText = "PartnerType"
                .Switch = "type="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                ' Four choices fill indices 0 to 3 after ReDim to upper bound 3, with Switch
                ' values '0' to '3' in that order.
                .ComboBoxItems.Count = 4
                ReDim .ComboBoxItems.Item(3)
                .ComboBoxItems.Item(0).NameText = "All (Default)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Pull"
                .ComboBoxItems.Item(1).Switch = "1"
                .ComboBoxItems.Item(2).NameText = "Push"
                .ComboBoxItems.Item(2).Switch = "2"
                .ComboBoxItems.Item(3).NameText = "Push/Pull"
                .ComboBoxItems.Item(3).Switch = "3"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' The Help entry that follows takes SyntaxID 7, so this two-entry list uses only 6
                ' and 7.
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With

        End With

    End Function

End Module

''' <summary>
''' PullPartnerConfig and PushPartnerConfig build two-entry lists that differ only in ParentName:
''' one required server text box plus Help.
''' </summary>
Module WINS_Server_Show_PullPartnerConfig
    Function InitializeNetshWINSServerShowPullPartnerConfigData() As Form1.MyListviewItemsStruct

        InitializeNetshWINSServerShowPullPartnerConfigData = Nothing

        With InitializeNetshWINSServerShowPullPartnerConfigData

            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            ' ParentName is the only line that differs from the PushPartnerConfig list.
            .ParentName = "Netsh WINS Server Show PullPartnerConfig"

            With .Item(0)
                .Index = 0
                .NameText = "ServerName/IP"
                .Switch = "server="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With

        End With

    End Function

End Module

''' <summary>
''' Same layout as PullPartnerConfig: a required 'server=' text box at SyntaxID 6 and Help at 7.
''' </summary>
Module WINS_Server_Show_PushPartnerConfig
    Function InitializeNetshWINSServerShowPushPartnerConfigData() As Form1.MyListviewItemsStruct

        InitializeNetshWINSServerShowPushPartnerConfigData = Nothing

        With InitializeNetshWINSServerShowPushPartnerConfigData

            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Show PushPartnerConfig"

            With .Item(0)
                .Index = 0
                .NameText = "ServerName/IP"
                .Switch = "server="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With

        End With

    End Function
End Module

''' <summary>
''' Seven entries like the Database list: a required server, five optional arguments and Help, with
''' SyntaxIDs 6 to 12.
''' </summary>
Module WINS_Server_Show_RecByVersion
    Function InitializeNetshWINSServerShowRecByVersionData() As Form1.MyListviewItemsStruct

        InitializeNetshWINSServerShowRecByVersionData = Nothing

        With InitializeNetshWINSServerShowRecByVersionData

            .Count = 7
            ReDim .Item(6)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Show RecByVersion"

            With .Item(0)
                .Index = 0
                .NameText = "ServerIP"
                .Switch = "server="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "MaxVersions"
                ' MaxVersions ('maxver=') comes before MinVersions ('minver='). RecordCount
                ' repeats this pair with the same Switch strings and SyntaxIDs 7 and 8.
                .Switch = "maxver="
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 7
            End With

            With .Item(2)
                .Index = 2
                .NameText = "MinVersions"
                .Switch = "minver="
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With

            With .Item(3)
                .Index = 3
                .NameText = "RecordName"
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(4)
                .Index = 4
                .NameText = "EndChar"
                .Switch = "endchar="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(5)
                .Index = 5
                .NameText = "Case"
                .Switch = "case="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ComboBoxItems.Count = 2
                ' Two choices: index 0, Switch '0', is the default, and index 1 carries Switch
                ' '1'.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "Ignore case (Default)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Create a case-sensitive comparison"
                .ComboBoxItems.Item(1).Switch = "1"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            With .Item(6)
                .Index = 6
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 12
            End With

        End With

    End Function
End Module

''' <summary>
''' The first three entries match the start of the RecByVersion list, and Help follows at SyntaxID
''' 9.
''' </summary>
Module WINS_Server_Show_RecordCount
    Function InitializeNetshWINSServerShowRecordCountData() As Form1.MyListviewItemsStruct

        InitializeNetshWINSServerShowRecordCountData = Nothing

        With InitializeNetshWINSServerShowRecordCountData

            ' Count 4 and ReDim .Item(3) must stay paired, since the upper bound 3 gives four
            ' slots.
            .Count = 4
            ReDim .Item(3)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Show RecordCount"

            With .Item(0)
                .Index = 0
                .NameText = "ServerIP"
                .Switch = "server="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "MaxVersions"
                .Switch = "maxver="
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 7
            End With

            With .Item(2)
                .Index = 2
                .NameText = "MinVersions"
                .Switch = "minver="
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With

            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With

        End With

    End Function
End Module
