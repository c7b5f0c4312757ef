' Builds the option list for the netdiag command as a fixed run of ten switch items. Each item
' gets a fresh struct, a running position index and a running syntax ID, and is then written into
' the returned collection at that position. Checkbox and textbox switches get the group 1
' background. The two combobox switches, for running one test or skipping one, get group 2 and
' carry their own lists of test names. A help item closes the list. The array is sized large up
' front and trimmed to the real count at the end.
Option Compare Text
Option Strict Off
Option Explicit On
Module NetDiagnostics
#Region "Netdiag.exe"
    ''' <summary>
    ''' The function name serves as the return variable; the With block below fills it in place, and
    ''' it is returned as is when the function ends.
    ''' </summary>
    Public Function InitializeNetDiagnosticsData() As Form1.MyListviewItemsStruct

        With InitializeNetDiagnosticsData

            ' Twenty-six slots are reserved before any item is written; the ReDim Preserve at the
            ' end shrinks this to the items actually written, so this bound only has to reach the
            ' last index used, currently 9.
            ReDim .Item(25)
            ' The DHCP branches set this to True; every netdiag item is left under False here.
            .ExtractDataOfSelectedItemOnly = False
            .CurrentlySelectedItem = -1
            ' Matches the items below: none of them calls a sub-branch initializer the way the
            ' DHCP items do.
            .IsEndOfBranch = True

            ' Scratch value for every non-help item; it is reassigned from
            ' Form1.InitializeMylisviewItemStruct before each one, so each item starts from that
            ' result and not from the previous item's settings such as
            ' ConcatenateTextValueToPrevText or ComboBoxItems.
            Dim MyListviewItemStruct As New Form1.MyListviewItemStruct
            ' Holds only the closing help item, which is created with New instead of the
            ' initializer used for the other items.
            Dim MyHelpitemStruct As Form1.MyListviewItemStruct

            ' Starts at -1 so the first increment yields index 0; after each block it equals that
            ' item's slot in .Item, and after the help item it is the last index used.
            Dim MyItemIndex As Integer = -1
            ' Starts at 1 and is raised before each item, so the ten items get SyntaxID 2 through
            ' 11 in order: /q gets 2, /d: gets 6, /test: gets 9, /skip: gets 10 and Help gets 11.
            Dim My_command_ID As Integer = 1


            '******************************************
            MyListviewItemStruct = Form1.InitializeMylisviewItemStruct

            ' Both counters advance together at the start of every block, before any field is set,
            ' so that Index, SyntaxID and the array slot stay in step.
            MyItemIndex += 1
            My_command_ID += 1

            MyListviewItemStruct.Index = MyItemIndex
            MyListviewItemStruct.NameText = "QuietOutput(errors only)"
            MyListviewItemStruct.Switch = "/q"
            MyListviewItemStruct.InputControlType = InputControlTypeEnum.CheckBox

            MyListviewItemStruct.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            MyListviewItemStruct.SyntaxID = My_command_ID

            ' A block that left out this store would still have advanced MyItemIndex, so its slot
            ' would stay empty yet be counted by the final .Count.
            .Item(MyItemIndex) = MyListviewItemStruct

            '******************************************
            MyListviewItemStruct = Form1.InitializeMylisviewItemStruct

            MyItemIndex += 1
            My_command_ID += 1

            MyListviewItemStruct.Index = MyItemIndex
            MyListviewItemStruct.NameText = "VerboseOutput"
            MyListviewItemStruct.Switch = "/v"
            MyListviewItemStruct.InputControlType = InputControlTypeEnum.CheckBox

            MyListviewItemStruct.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            MyListviewItemStruct.SyntaxID = My_command_ID

            .Item(MyItemIndex) = MyListviewItemStruct

            '******************************************
            MyListviewItemStruct = Form1.InitializeMylisviewItemStruct

            MyItemIndex += 1
            My_command_ID += 1

            MyListviewItemStruct.Index = MyItemIndex
            MyListviewItemStruct.NameText = "LogOutputToNetDiag.log"
            MyListviewItemStruct.Switch = "/l"
            MyListviewItemStruct.InputControlType = InputControlTypeEnum.CheckBox

            MyListviewItemStruct.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            MyListviewItemStruct.SyntaxID = My_command_ID

            .Item(MyItemIndex) = MyListviewItemStruct

            '******************************************
            MyListviewItemStruct = Form1.InitializeMylisviewItemStruct

            MyItemIndex += 1
            My_command_ID += 1

            MyListviewItemStruct.Index = MyItemIndex
            MyListviewItemStruct.NameText = "EvenMoreVerbose"
            MyListviewItemStruct.Switch = "/debug"
            MyListviewItemStruct.InputControlType = InputControlTypeEnum.CheckBox

            MyListviewItemStruct.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            MyListviewItemStruct.SyntaxID = My_command_ID

            .Item(MyItemIndex) = MyListviewItemStruct

            '******************************************
            MyListviewItemStruct = Form1.InitializeMylisviewItemStruct

            MyItemIndex += 1
            My_command_ID += 1

            MyListviewItemStruct.Index = MyItemIndex
            MyListviewItemStruct.NameText = "FindDCInThisDomain"
            MyListviewItemStruct.Switch = "/d:"
            ' The text value is flagged to join the preceding text, the switch "/d:" ending in a
            ' colon; the same flag is set on the two combobox items, whose switches also end in a
            ' colon.
            MyListviewItemStruct.ConcatenateTextValueToPrevText = True
            MyListviewItemStruct.InputControlType = InputControlTypeEnum.TextBox

            MyListviewItemStruct.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            MyListviewItemStruct.SyntaxID = My_command_ID

            .Item(MyItemIndex) = MyListviewItemStruct

            '******************************************
            MyListviewItemStruct = Form1.InitializeMylisviewItemStruct

            MyItemIndex += 1
            My_command_ID += 1

            MyListviewItemStruct.Index = MyItemIndex
            MyListviewItemStruct.NameText = "Fix"
            MyListviewItemStruct.Switch = "/fix"
            MyListviewItemStruct.InputControlType = InputControlTypeEnum.CheckBox

            MyListviewItemStruct.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            MyListviewItemStruct.SyntaxID = My_command_ID

            .Item(MyItemIndex) = MyListviewItemStruct

            '******************************************
            MyListviewItemStruct = Form1.InitializeMylisviewItemStruct

            MyItemIndex += 1
            My_command_ID += 1

            MyListviewItemStruct.Index = MyItemIndex
            MyListviewItemStruct.NameText = "EnumerateDCMachineAccounts"
            MyListviewItemStruct.Switch = "/DcAccountEnum"
            MyListviewItemStruct.InputControlType = InputControlTypeEnum.CheckBox

            MyListviewItemStruct.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            MyListviewItemStruct.SyntaxID = My_command_ID

            .Item(MyItemIndex) = MyListviewItemStruct

            '******************************************
            MyListviewItemStruct = Form1.InitializeMylisviewItemStruct

            MyItemIndex += 1
            My_command_ID += 1

            With MyListviewItemStruct
                .Index = MyItemIndex
                .NameText = "RunOnlyThisTest"
                .Switch = "/test:"


                ' Count is set first because the ReDim on the next line takes its upper bound from
                ' it: 25 entries give Item(0 to 24), so the number must match the entries written
                ' below.
                .ComboBoxItems.Count = 25
                ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                .ComboBoxItems.Item(0).NameText = "Autonet address Test"
                .ComboBoxItems.Item(0).Switch = "Autonet"
                .ComboBoxItems.Item(1).NameText = "Bindings Test"
                .ComboBoxItems.Item(1).Switch = "Bindings"
                .ComboBoxItems.Item(2).NameText = "DC discovery Test"
                .ComboBoxItems.Item(2).Switch = "DsGetDc"
                .ComboBoxItems.Item(3).NameText = "DC list Test"
                .ComboBoxItems.Item(3).Switch = "DcList"
                .ComboBoxItems.Item(4).NameText = "Default gateway Test"
                .ComboBoxItems.Item(4).Switch = "DefGw"
                .ComboBoxItems.Item(5).NameText = "DNS Test"
                .ComboBoxItems.Item(5).Switch = "DNS"
                .ComboBoxItems.Item(6).NameText = "Domain membership Test"
                .ComboBoxItems.Item(6).Switch = "Member"
                .ComboBoxItems.Item(7).NameText = "IP config Test"
                .ComboBoxItems.Item(7).Switch = "IpConfig"
                .ComboBoxItems.Item(8).NameText = "IP loopback ping Test"
                .ComboBoxItems.Item(8).Switch = "IpLoopBk"
                .ComboBoxItems.Item(9).NameText = "IPX Test"
                .ComboBoxItems.Item(9).Switch = "IPX"
                .ComboBoxItems.Item(10).NameText = "IP Security Test"
                .ComboBoxItems.Item(10).Switch = "IPSec"
                .ComboBoxItems.Item(11).NameText = "Kerberos Test"
                .ComboBoxItems.Item(11).Switch = "Kerberos"
                .ComboBoxItems.Item(12).NameText = "LDAP Test"
                .ComboBoxItems.Item(12).Switch = "Ldap"
                .ComboBoxItems.Item(13).NameText = "Modem diagnostics Test"
                .ComboBoxItems.Item(13).Switch = "Modem"
                .ComboBoxItems.Item(14).NameText = "NetBT name Test"
                .ComboBoxItems.Item(14).Switch = "NbtNm"
                .ComboBoxItems.Item(15).NameText = "NetBT transports Test"
                .ComboBoxItems.Item(15).Switch = "NetBTTransports"
                .ComboBoxItems.Item(16).NameText = "Netcard queries Test"
                .ComboBoxItems.Item(16).Switch = "NDIS"
                .ComboBoxItems.Item(17).NameText = "Netstat information Test"
                .ComboBoxItems.Item(17).Switch = "Netstat"
                .ComboBoxItems.Item(18).NameText = "Netware Test"
                .ComboBoxItems.Item(18).Switch = "Netware"
                .ComboBoxItems.Item(19).NameText = "Redir and Browser Test"
                .ComboBoxItems.Item(19).Switch = "Browser"
                .ComboBoxItems.Item(20).NameText = "Routing table Test"
                .ComboBoxItems.Item(20).Switch = "Route"
                .ComboBoxItems.Item(21).NameText = "Trust relationship Test"
                .ComboBoxItems.Item(21).Switch = "Trust"
                .ComboBoxItems.Item(22).NameText = "WAN configuration Test"
                .ComboBoxItems.Item(22).Switch = "WAN"
                .ComboBoxItems.Item(23).NameText = "WINS service Test"
                .ComboBoxItems.Item(23).Switch = "WINS"
                .ComboBoxItems.Item(24).NameText = "Winsock Test"
                .ComboBoxItems.Item(24).Switch = "Winsock"
                ' As with /d:, the chosen entry's Switch, such as "DNS", is flagged to be joined
                ' to "/test:".
                .ConcatenateTextValueToPrevText = True
                .InputControlType = InputControlTypeEnum.ComboBox

                ' Group 2 background sets the two combobox items apart from the group 1 checkbox
                ' and textbox switches above.
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = My_command_ID

            End With

            .Item(MyItemIndex) = MyListviewItemStruct
            '******************************************
            MyListviewItemStruct = Form1.InitializeMylisviewItemStruct

            MyItemIndex += 1
            My_command_ID += 1

            With MyListviewItemStruct
                .Index = MyItemIndex
                .NameText = "SkipThisTest"
                .Switch = "/skip:"

                ' The skip list has 22 entries, three fewer than the run list: Domain membership,
                ' NetBT transports and Netcard queries are absent, so from index 6 on the same
                ' position names a different test than in the /test: list.
                .ComboBoxItems.Count = 22
                ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                .ComboBoxItems.Item(0).NameText = "Autonet address Test"
                .ComboBoxItems.Item(0).Switch = "Autonet"
                .ComboBoxItems.Item(1).NameText = "Bindings Test"
                .ComboBoxItems.Item(1).Switch = "Bindings"
                .ComboBoxItems.Item(2).NameText = "DC discovery Test"
                .ComboBoxItems.Item(2).Switch = "DsGetDc"
                .ComboBoxItems.Item(3).NameText = "DC list Test"
                .ComboBoxItems.Item(3).Switch = "DcList"
                .ComboBoxItems.Item(4).NameText = "Default gateway Test"
                .ComboBoxItems.Item(4).Switch = "DefGw"
                .ComboBoxItems.Item(5).NameText = "DNS Test"
                .ComboBoxItems.Item(5).Switch = "DNS"
                .ComboBoxItems.Item(6).NameText = "IP config Test"
                .ComboBoxItems.Item(6).Switch = "IpConfig"
                .ComboBoxItems.Item(7).NameText = "IP loopback ping Test"
                .ComboBoxItems.Item(7).Switch = "IpLoopBk"
                .ComboBoxItems.Item(8).NameText = "IPX Test"
                .ComboBoxItems.Item(8).Switch = "IPX"
                .ComboBoxItems.Item(9).NameText = "IP Security Test"
                .ComboBoxItems.Item(9).Switch = "IPSec"
                .ComboBoxItems.Item(10).NameText = "Kerberos Test"
                .ComboBoxItems.Item(10).Switch = "Kerberos"
                .ComboBoxItems.Item(11).NameText = "LDAP Test"
                .ComboBoxItems.Item(11).Switch = "Ldap"
                .ComboBoxItems.Item(12).NameText = "Modem diagnostics Test"
                .ComboBoxItems.Item(12).Switch = "Modem"
                .ComboBoxItems.Item(13).NameText = "NetBT name Test"
                .ComboBoxItems.Item(13).Switch = "NbtNm"
                .ComboBoxItems.Item(14).NameText = "Netstat information Test"
                .ComboBoxItems.Item(14).Switch = "Netstat"
                .ComboBoxItems.Item(15).NameText = "Netware Test"
                .ComboBoxItems.Item(15).Switch = "Netware"
                .ComboBoxItems.Item(16).NameText = "Redir and Browser Test"
                .ComboBoxItems.Item(16).Switch = "Browser"
                .ComboBoxItems.Item(17).NameText = "Routing table Test"
                .ComboBoxItems.Item(17).Switch = "Route"
                .ComboBoxItems.Item(18).NameText = "Trust relationship Test"
                .ComboBoxItems.Item(18).Switch = "Trust"
                .ComboBoxItems.Item(19).NameText = "WAN configuration Test"
                .ComboBoxItems.Item(19).Switch = "WAN"
                .ComboBoxItems.Item(20).NameText = "WINS service Test"
                .ComboBoxItems.Item(20).Switch = "WINS"
                .ComboBoxItems.Item(21).NameText = "Winsock Test"
                .ComboBoxItems.Item(21).Switch = "Winsock"
                .ConcatenateTextValueToPrevText = True
                .InputControlType = InputControlTypeEnum.ComboBox

                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                .SyntaxID = My_command_ID

            End With

            .Item(MyItemIndex) = MyListviewItemStruct
            '******************************************
            MyHelpitemStruct = New Form1.MyListviewItemStruct
            ' The help item uses the same counter pair, so it lands last, after the two combobox
            ' items.
            MyItemIndex += 1
            My_command_ID += 1

            With MyHelpitemStruct
                .Index = MyItemIndex
                .NameText = "Help"
                .Switch = "/?"
                ' Help is the only item here that runs on double-click and is marked IsHelpItem,
                ' and it uses the help background instead of a group color.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True

                .SyntaxID = My_command_ID
            End With

            .Item(MyItemIndex) = MyHelpitemStruct

            ' Shrinks the 26 reserved slots to MyItemIndex + 1, currently 10, keeping the written
            ' items; Count is then set to that same size, so Count and the array length agree.
            ReDim Preserve .Item(MyItemIndex)
            .Count = MyItemIndex + 1

        End With


    End Function


#End Region
End Module
