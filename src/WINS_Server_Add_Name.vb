' Describes the leaf input form for adding a WINS name record as eight entries, returned as one
' item set with no children. Each entry holds switch text, an input control type and flags. Only
' the computer name and the record IPs are flagged required. Three entries offer fixed choice
' lists in which the display text differs from the value string stored beside it, and the last
' entry is help.
Option Compare Text
Option Explicit On
Option Strict On

Module WINS_Server_Add_Name
    Public Function InitializeNetshWINSServerAddNameData() As Form1.MyListviewItemsStruct

        ' The constant drives both the Count field and the array bound, so the two cannot
        ' disagree: with 8, the ReDim below creates Item(0) through Item(7).
        Const Count As Integer = 8

        Dim Data As New Form1.MyListviewItemsStruct

        With Data

            .Count = Count
            ReDim .Item(Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the index range 0 to Count-1, so no entry starts out marked as
            ' selected.
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Add Name"

            With .Item(0)
                .Index = 0
                .NameText = "ComputerName"
                ' The switch ends in '=' and the entry sets ConcatenateTextValueToPrevText, a
                ' pairing shared by every input entry in this set. QuoteIfSpace is set on entries
                ' 0 to 3 but not on Group, Node or the IP entry.
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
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
                .NameText = "RecordType"
                .Switch = "rectype="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                ' Count 2 matches ReDim .Item(1), giving choices 0 and 1. Each choice keeps a
                ' display NameText and a separate Switch value, so 'Dynamic' is paired with the
                ' value string 1.
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "Static (Default)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Dynamic"
                .ComboBoxItems.Item(1).Switch = "1"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Group"
                .Switch = "group="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' There are five choices with bound 4, and here the value strings follow list
                ' position, from 0 for 'Unique (Default)' up to 4 for 'Domain Name'.
                .ComboBoxItems.Count = 5
                ReDim .ComboBoxItems.Item(4)
                .ComboBoxItems.Item(0).NameText = "Unique (Default)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Group"
                .ComboBoxItems.Item(1).Switch = "1"
                .ComboBoxItems.Item(2).NameText = "Internet"
                .ComboBoxItems.Item(2).Switch = "2"
                .ComboBoxItems.Item(3).NameText = "Multihomed"
                .ComboBoxItems.Item(3).Switch = "3"
                .ComboBoxItems.Item(4).NameText = "Domain Name"
                .ComboBoxItems.Item(4).Switch = "4"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .SyntaxID = 10
            End With

            With .Item(5)
                .Index = 5
                .NameText = "Node"
                .Switch = "node="
                .InputControlType = InputControlTypeEnum.ComboBox
                .ComboBoxItems.Count = 3
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Item(0).NameText = "B Node"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "P Node (Default)"
                .ComboBoxItems.Item(1).Switch = "1"
                .ComboBoxItems.Item(2).NameText = "H Node"
                ' Node values are not positional: B Node and P Node take 0 and 1, but the third
                ' choice, H Node, is paired with 3.
                .ComboBoxItems.Item(2).Switch = "3"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .SyntaxID = 11
            End With

            With .Item(6)
                .Index = 6
                .NameText = "NameRecordIP(s)"
                .Switch = "ip="
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .IsRequired = True
                .SyntaxID = 12
            End With

            ' The help entry sets no input control type. It takes the /? switch,
            ' ExecuteOnDBLClick, IsHelpItem and the help background colour, and its SyntaxID 13
            ' closes the run 6 to 13 used by this set.
            With .Item(7)
                .Index = 7
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 13
            End With

        End With

        Return Data

    End Function
End Module
