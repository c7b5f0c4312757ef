' Builds the fourteen listview rows for Wscript: a required script path, the double-slash host
' options, free arguments and help. The result is a fresh Form1.MyListviewItemsStruct on every
' call, with no caching. Rows are filled one at a time into a temporary item and stored in order,
' so each row's Index equals its array slot. Row properties set how each value is entered and
' joined: a browse dialog for the script, combo entries for the host choice, ExclusiveList strings
' that pair switches naming each other, and a concatenation flag on the switches that end in a
' colon.
Option Compare Text
Module Wscript

#Region "Wscript Dynamic Data Applied to Listview"

    ''' <summary>
    ''' Unlike the SystemInfo data there are no Static locals here, so each call allocates and
    ''' returns a new structure built from the same constants.
    ''' </summary>
    Function InitializeWscriptData() As Form1.MyListviewItemsStruct
        Dim AppData As New Form1.MyListviewItemsStruct
        Dim tempItem As Form1.MyListviewItemStruct

        With AppData
            ' 14 - 1 + 1 is 14, so ReDim sizes Item to slots 0 through 13. The Help row must stay
            ' in slot 13 unless this count changes with it.
            .Count = 14 - 1 + 1
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False  'Meaning True = Suppress extraction of data of items with blank ParentName/GroupName if not selected in Listview. ParentName, if applicable is mandatory
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            ' Starting each row from New keeps fields such as BrowseDialogType, ExclusiveList or
            ' ComboBoxItems set on one row from leaking into the next.
            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 0
                ' The script row has no Switch, so its entry is the path alone. It is the only row
                ' marked IsRequired. It uses an open dialog with QuoteIfSpace and the third colour
                ' group, while every other non-help row uses the first group.
                .NameText = "ScriptName.Extension"
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 2
            End With
            .Item(0) = tempItem

            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 1
                .NameText = "BatchMode"
                .Switch = "//B"
                ' BatchMode and InteractiveMode each list the other's switch with a trailing minus
                ' in ExclusiveList. Any new pair of switches that name each other should follow
                ' the same form.
                .ExclusiveList = "//I-"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            .Item(1) = tempItem

        
            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 2
                .NameText = "EnableActiveDebugging"
                .Switch = "//D"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            .Item(2) = tempItem

            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 3
                .NameText = "UseEngine"
                .Switch = "//E:"
                .InputControlType = 1
                ' ConcatenateTextValueToPrevText is set on exactly the four switches that end in a
                ' colon (//E:, //H:, //Job:, //T:). This matches the example comment, where a
                ' timeout of 30 is written as //t:30.
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            .Item(3) = tempItem

            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 4
                .NameText = "DefaultScriptHost"
                .Switch = "//H:"
                .InputControlType = 4
                ' A Count of 2 with ReDim to 1 gives combo slots 0 and 1. The Switch value for
                ' each drops the .exe extension that its NameText shows.
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                .ComboBoxItems.Item(0).NameText = "CScript.exe"
                .ComboBoxItems.Item(0).Switch = "CScript"
                .ComboBoxItems.Item(1).NameText = "WScript.exe (default)"
                .ComboBoxItems.Item(1).Switch = "WScript"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            .Item(4) = tempItem

            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 5
                .NameText = "InteractiveMode"
                .Switch = "//I"
                .ExclusiveList = "//B-"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(5) = tempItem


            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 6
                .NameText = "ExecuteWSFJob"
                .Switch = "//Job:"
                .InputControlType = 1
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            .Item(6) = tempItem


            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 7
                .NameText = "DisplayLogo"
                .Switch = "//Logo"
                ' This row pairs with PreventLogo in the same way as BatchMode and
                ' InteractiveMode: each ExclusiveList names the other's switch followed by a
                ' minus.
                .ExclusiveList = "//Nologo-"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With
            .Item(7) = tempItem


            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 8
                .NameText = "PreventLogo"
                .Switch = "//Nologo"
                .ExclusiveList = "//Logo-"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With
            .Item(8) = tempItem


            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 9
                .NameText = "SaveCurrentUser'sOptions"
                .Switch = "//S"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With
            .Item(9) = tempItem

            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 10
                .NameText = "TimeOut(seconds)"
                .Switch = "//T:"
                .InputControlType = 1
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 12
            End With
            .Item(10) = tempItem

            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 11
                .NameText = "ExecuteInDebugger"
                .Switch = "//X"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 13
            End With
            .Item(11) = tempItem

            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                'e.g.., Wscript MyScript.vbs //b //t:30
                .Index = 12
                ' Arguments, like the script row, has no Switch, so whatever is typed stands
                ' alone. It sits after every switch row but before Help.
                .NameText = "Arguments"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 14
            End With
            .Item(12) = tempItem

            tempItem = New Form1.MyListviewItemStruct
            With tempItem
                ' Help sets no InputControlType, and no other row sets IsHelpItem. SyntaxID 15
                ' keeps the Index-plus-two pattern that runs through every row in this list.
                .Index = 13
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 15
            End With
            .Item(13) = tempItem


        End With

        ' The caller receives the filled structure with CurrentlySelectedItem still at -1 and,
        ' unlike the SystemInfo data, with no ParentName set.
        Return AppData
    End Function

#End Region

End Module
