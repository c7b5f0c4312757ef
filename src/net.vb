' Builds the "Net" subcommand list: 21 entries, Accounts through View, in literal slots 0 to 20.
' Each entry has display text, a lower-case switch, SyntaxID 2, an Index equal to its slot and a
' nested list from a builder called on the spot, so one call builds every Net option list. Entries
' differ only in which of the ExecuteOnDBLClick and IsLeaf flags they set.
Option Compare Text

Module Net

    ''' <summary>
    ''' Fills its own return variable through the With block, setting fields directly on array
    ''' elements rather than through locals as the per-command builders do.
    ''' </summary>
    Public Function InitializeNetData() As Form1.MyListviewItemsStruct
        With InitializeNetData
            ' ReDim .Item(20) gives 21 slots, 0 to 20.
            ReDim .Item(20)

            .Count = 21  'THIS MUST BE THE SAME AS THE ACTUAL NUMBER OF ITEMS ADDED BELOW

            ' Unlike the accounts, user and view lists, this list sets
            ' ExtractDataOfSelectedItemOnly to True.
            .ExtractDataOfSelectedItemOnly = True

            .CurrentlySelectedItem = -1
            .ParentName = "Net"

            'begin actual creation of each item:
            .Item(0).NameText = "Accounts"
            ' Index matches the slot number for every entry; when inserting an entry, renumber
            ' both the slots and the Index values after it.
            .Item(0).Switch = "accounts"
            .Item(0).SyntaxID = 2

            .Item(0).Index = 0

            .Item(0).ExecuteOnDBLClick = True
            ' InitializeNetAccountsData builds a fresh list on each call, while
            ' InitializeNetUserData (slot 19) returns its cached one.
            .Item(0).SubListviewItems = InitializeNetAccountsData()

            .Item(1).NameText = "Computer"
            .Item(1).Switch = "computer"
            .Item(1).SyntaxID = 2

            .Item(1).Index = 1

            ' Computer, Continue, HelpMessage, Pause, Print, Send and Stop set neither
            ' ExecuteOnDBLClick nor IsLeaf.
            .Item(1).SubListviewItems = InitializeNetComputerData()

            .Item(2).NameText = "Config"
            .Item(2).Switch = "config"
            .Item(2).SyntaxID = 2

            .Item(2).Index = 2

            .Item(2).ExecuteOnDBLClick = True
            ' IsLeaf is set on Config, File, LocalGroup, Name, Session, Start and Statistics, and
            ' each of them is also ExecuteOnDBLClick. Accounts, Group, Share, Time, Use, User and
            ' View run on double-click without being leaves.
            .Item(2).IsLeaf = True
            .Item(2).SubListviewItems = InitializeNetConfigData()

            .Item(3).NameText = "Continue"
            .Item(3).Switch = "continue"
            .Item(3).SyntaxID = 2

            .Item(3).Index = 3

            .Item(3).SubListviewItems = InitializeNetContinueData()


            .Item(4).NameText = "File"
            .Item(4).Switch = "file"
            .Item(4).SyntaxID = 2

            .Item(4).Index = 4

            .Item(4).ExecuteOnDBLClick = True
            .Item(4).IsLeaf = True
            .Item(4).SubListviewItems = InitializeNetFileData()


            .Item(5).NameText = "Group"
            .Item(5).Switch = "group"
            .Item(5).SyntaxID = 2

            .Item(5).Index = 5

            .Item(5).ExecuteOnDBLClick = True
            .Item(5).SubListviewItems = InitializeNetGroupData()

            .Item(6).NameText = "HelpMessage"
            .Item(6).Switch = "helpmsg"
            .Item(6).SyntaxID = 2

            .Item(6).Index = 6

            .Item(6).SubListviewItems = InitializeNetHelpMessageData()

            .Item(7).NameText = "LocalGroup"
            .Item(7).Switch = "localgroup"
            .Item(7).SyntaxID = 2

            .Item(7).Index = 7

            .Item(7).ExecuteOnDBLClick = True
            .Item(7).IsLeaf = True
            .Item(7).SubListviewItems = InitializeNetLocalGroupData()


            .Item(8).NameText = "Name"
            .Item(8).Switch = "name"
            .Item(8).SyntaxID = 2

            .Item(8).Index = 8

            .Item(8).ExecuteOnDBLClick = True
            .Item(8).IsLeaf = True
            .Item(8).SubListviewItems = InitializeNetNameData()

            .Item(9).NameText = "Pause"
            .Item(9).Switch = "pause"
            .Item(9).SyntaxID = 2

            .Item(9).Index = 9


            .Item(9).SubListviewItems = InitializeNetPauseData()

            .Item(10).NameText = "Print"
            .Item(10).Switch = "print"
            .Item(10).SyntaxID = 2

            .Item(10).Index = 10


            .Item(10).SubListviewItems = InitializeNetPrintData()


            .Item(11).NameText = "Send"
            .Item(11).Switch = "send"
            .Item(11).SyntaxID = 2

            .Item(11).Index = 11
            .Item(11).SubListviewItems = InitializeNetSendData()


            .Item(12).NameText = "Session"
            .Item(12).Switch = "session"
            .Item(12).SyntaxID = 2

            .Item(12).Index = 12

            .Item(12).ExecuteOnDBLClick = True
            .Item(12).IsLeaf = True
            .Item(12).SubListviewItems = InitializeNetSessionData()


            .Item(13).NameText = "Share"
            .Item(13).Switch = "share"
            .Item(13).SyntaxID = 2

            .Item(13).Index = 13

            .Item(13).ExecuteOnDBLClick = True
            .Item(13).SubListviewItems = InitializeNetShareData()


            .Item(14).NameText = "Start"
            .Item(14).Switch = "start"
            .Item(14).SyntaxID = 2

            .Item(14).Index = 14

            .Item(14).ExecuteOnDBLClick = True
            .Item(14).IsLeaf = True
            .Item(14).SubListviewItems = InitializeNetStartData()


            .Item(15).NameText = "Statistics"
            .Item(15).Switch = "statistics"
            .Item(15).SyntaxID = 2

            .Item(15).Index = 15

            .Item(15).ExecuteOnDBLClick = True
            .Item(15).IsLeaf = True
            .Item(15).SubListviewItems = InitializeNetStatisticsData()


            .Item(16).NameText = "Stop"
            .Item(16).Switch = "stop"
            .Item(16).SyntaxID = 2

            .Item(16).Index = 16

            .Item(16).SubListviewItems = InitializeNetStopData()


            .Item(17).NameText = "Time"
            .Item(17).Switch = "time"
            .Item(17).SyntaxID = 2

            .Item(17).Index = 17

            .Item(17).ExecuteOnDBLClick = True
            .Item(17).SubListviewItems = InitializeNetTimeData()


            .Item(18).NameText = "Use"
            .Item(18).Switch = "use"
            .Item(18).SyntaxID = 2

            .Item(18).Index = 18

            .Item(18).ExecuteOnDBLClick = True
            ' Use's nested list is itself a branch: each of its two entries carries another nested
            ' list.
            .Item(18).SubListviewItems = InitializeNetUseData()


            .Item(19).NameText = "User"
            .Item(19).Switch = "user"
            .Item(19).SyntaxID = 2

            .Item(19).Index = 19

            .Item(19).ExecuteOnDBLClick = True
            .Item(19).SubListviewItems = InitializeNetUserData()


            .Item(20).NameText = "View"
            .Item(20).Switch = "view"

            .Item(20).SyntaxID = 2


            .Item(20).Index = 20

            .Item(20).ExecuteOnDBLClick = True

            ' View fills slot 20, the last of 21. A new entry needs the ReDim bound and Count
            ' raised together.
            .Item(20).SubListviewItems = InitializeNetViewData()

            'end actual creation of each item
        End With
    End Function

End Module
