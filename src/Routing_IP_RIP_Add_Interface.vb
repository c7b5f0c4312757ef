' Builds the parameter form for adding an interface to RIP. It has fifteen items: the interface
' name, metric, update mode, announce and accept protocol choices, three timer intervals,
' authentication mode, tag, unicast mode, the two filter modes, a password and a Help entry. Text
' boxes take free values, while ComboBox items offer fixed choices, each pairing a display label
' with its token text. Related settings share one of background groups 1 to 6. Only InterfaceName
' is required, and SyntaxID equals Index plus 7 throughout, from 7 for the name to 21 for Help.
Option Compare Text
Option Explicit On 

Imports CommandXpress.Form1

Module Routing_IP_RIP_Add_Interface

    ' Netsh Routing Add IP RIP Interface
    Public Function InitializeNetshRoutingIPRIPAddInterfaceData() As MyListviewItemsStruct

        Dim CurrentListviewItems As MyListviewItemsStruct
        ' Fifteen slots, indices 0 to 14. Adding a parameter means raising both this bound and
        ' Count and giving the new item an unused Index inside the range; otherwise an existing
        ' slot is overwritten or the assignment fails.
        ReDim CurrentListviewItems.Item(15 - 1)
        CurrentListviewItems.Count = 15
        CurrentListviewItems.ExtractDataOfSelectedItemOnly = False
        CurrentListviewItems.IsEndOfBranch = True
        CurrentListviewItems.CurrentlySelectedItem = -1
        CurrentListviewItems.ParentName = "Netsh routing IP RIP Add Interface"

        ' One local variable is reused for every item: it is filled, stored at Item(Index), and
        ' then reset with New before the next item, so no flag or choice list leaks from one item
        ' to the next.
        Dim CurrentItem As MyListviewItemStruct
        CurrentItem.Index = 0
        CurrentItem.NameText = "InterfaceName"
        CurrentItem.Switch = "name="
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox
        CurrentItem.QuoteIfSpace = True
        ' This is the only required field in the form; every other parameter, including the
        ' password, is left optional.
        CurrentItem.IsRequired = True

        CurrentItem.ConcatenateTextValueToPrevText = True


        CurrentItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        CurrentItem.SyntaxID = 7
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem


        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 1
        CurrentItem.NameText = "Metric"
        CurrentItem.Switch = "metric="
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox

        ' Metric is free text; nothing in this builder limits it to numbers or to a range.
        CurrentItem.QuoteIfSpace = True

        CurrentItem.ConcatenateTextValueToPrevText = True


        CurrentItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        CurrentItem.SyntaxID = 8
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem



        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 2
        CurrentItem.NameText = "UpdateMode"
        CurrentItem.Switch = "updatemode="
        ' This is the first ComboBox in the form. Its choices live in ComboBoxItems rather than
        ' being typed, although QuoteIfSpace and the "=" switch are set exactly as for the text
        ' boxes.
        CurrentItem.InputControlType = InputControlTypeEnum.ComboBox

        CurrentItem.QuoteIfSpace = True

        ' Count is set before the ReDim here. Both must say 2, giving choice slots 0 and 1; a
        ' mismatch would leave Count pointing past the array or ignoring a slot.
        CurrentItem.ComboBoxItems.Count = 2
        ReDim CurrentItem.ComboBoxItems.Item(2 - 1)
        ' NameText is the readable label and Switch the token text, so the label "On Demand" is
        ' paired with "demand" and "Periodic" with "periodic".
        CurrentItem.ComboBoxItems.Item(0).NameText = "On Demand"
        CurrentItem.ComboBoxItems.Item(0).Switch = "demand"

        CurrentItem.ComboBoxItems.Item(1).NameText = "Periodic"
        CurrentItem.ComboBoxItems.Item(1).Switch = "periodic"

        CurrentItem.ConcatenateTextValueToPrevText = True


        CurrentItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        CurrentItem.SyntaxID = 9
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 3
        CurrentItem.NameText = "Announce"
        CurrentItem.Switch = "announce="
        CurrentItem.InputControlType = InputControlTypeEnum.ComboBox

        CurrentItem.QuoteIfSpace = True

        CurrentItem.ComboBoxItems.Count = 4

        ReDim CurrentItem.ComboBoxItems.Item(4 - 1)

        ' Announce and Accept offer the same four choices in the same order, None through RIPv2,
        ' so slot 2 holds rip1compat in both; the two lists must be kept in step by hand.
        CurrentItem.ComboBoxItems.Item(0).NameText = "None"
        CurrentItem.ComboBoxItems.Item(0).Switch = "none"

        CurrentItem.ComboBoxItems.Item(1).NameText = "RIPv1"
        CurrentItem.ComboBoxItems.Item(1).Switch = "rip1"

        CurrentItem.ComboBoxItems.Item(2).NameText = "RIPv1Compatible"
        CurrentItem.ComboBoxItems.Item(2).Switch = "rip1compat"

        CurrentItem.ComboBoxItems.Item(3).NameText = "RIPv2"
        CurrentItem.ComboBoxItems.Item(3).Switch = "rip2"

        CurrentItem.ConcatenateTextValueToPrevText = True

        ' The group 2 colour sets Announce and Accept apart as a pair from the group 1 basics
        ' above them.
        CurrentItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        CurrentItem.SyntaxID = 10
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem


        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 4
        CurrentItem.NameText = "Accept"
        CurrentItem.Switch = "accept="
        CurrentItem.InputControlType = InputControlTypeEnum.ComboBox

        CurrentItem.QuoteIfSpace = True

        CurrentItem.ComboBoxItems.Count = 4

        ReDim CurrentItem.ComboBoxItems.Item(4 - 1)

        CurrentItem.ComboBoxItems.Item(0).NameText = "None"
        CurrentItem.ComboBoxItems.Item(0).Switch = "none"

        CurrentItem.ComboBoxItems.Item(1).NameText = "RIPv1"
        CurrentItem.ComboBoxItems.Item(1).Switch = "rip1"

        CurrentItem.ComboBoxItems.Item(2).NameText = "RIPv1Compatible"
        CurrentItem.ComboBoxItems.Item(2).Switch = "rip1compat"

        CurrentItem.ComboBoxItems.Item(3).NameText = "RIPv2"
        CurrentItem.ComboBoxItems.Item(3).Switch = "rip2"

        CurrentItem.ConcatenateTextValueToPrevText = True

        CurrentItem.PermanentBgColor = globalItemGroup_2_BackgroundColoR_

        CurrentItem.SyntaxID = 11
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem


        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 5
        CurrentItem.NameText = "ExpireInterval"
        ' The three interval fields (expire, remove and update) share group 3 and are all free
        ' text with no bounds checked here.
        CurrentItem.Switch = "expire="
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox

        CurrentItem.QuoteIfSpace = True

        CurrentItem.ConcatenateTextValueToPrevText = True


        CurrentItem.PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        CurrentItem.SyntaxID = 12
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 6
        CurrentItem.NameText = "RemoveInterval"
        CurrentItem.Switch = "remove="
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox

        CurrentItem.QuoteIfSpace = True

        CurrentItem.ConcatenateTextValueToPrevText = True


        CurrentItem.PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        CurrentItem.SyntaxID = 13
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 7
        CurrentItem.NameText = "UpdateInterval"
        CurrentItem.Switch = "update="
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox

        CurrentItem.QuoteIfSpace = True

        CurrentItem.ConcatenateTextValueToPrevText = True


        CurrentItem.PermanentBgColor = globalItemGroup_3_BackgroundColoR_

        CurrentItem.SyntaxID = 14
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 8
        CurrentItem.NameText = "AuthorizationMode"
        CurrentItem.Switch = "authmode="
        ' There are two authentication choices, authnone and authsimplepassword; the Password
        ' field that goes with them is placed later, in its own group 6.
        CurrentItem.InputControlType = InputControlTypeEnum.ComboBox

        CurrentItem.QuoteIfSpace = True

        CurrentItem.ComboBoxItems.Count = 2
        ReDim CurrentItem.ComboBoxItems.Item(2 - 1)
        CurrentItem.ComboBoxItems.Item(0).NameText = "No Authorization"
        CurrentItem.ComboBoxItems.Item(0).Switch = "authnone"

        CurrentItem.ComboBoxItems.Item(1).NameText = "Password Authorization"
        CurrentItem.ComboBoxItems.Item(1).Switch = "authsimplepassword"

        CurrentItem.ConcatenateTextValueToPrevText = True

        CurrentItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_

        CurrentItem.SyntaxID = 15
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 9

        CurrentItem.NameText = "Tag"
        CurrentItem.Switch = "tag="
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox

        CurrentItem.QuoteIfSpace = True

        CurrentItem.ConcatenateTextValueToPrevText = True


        CurrentItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_

        CurrentItem.SyntaxID = 16
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 10

        CurrentItem.NameText = "Unicast"
        CurrentItem.Switch = "unicast="
        ' Three unicast choices, also, only and disable, in a list sized 3 just like the filter
        ' modes below.
        CurrentItem.InputControlType = InputControlTypeEnum.ComboBox

        CurrentItem.QuoteIfSpace = True

        CurrentItem.ComboBoxItems.Count = 3
        ReDim CurrentItem.ComboBoxItems.Item(3 - 1)
        CurrentItem.ComboBoxItems.Item(0).NameText = "Also use Unicast Mode"
        CurrentItem.ComboBoxItems.Item(0).Switch = "also"

        CurrentItem.ComboBoxItems.Item(1).NameText = "Only use Unicast Mode"
        CurrentItem.ComboBoxItems.Item(1).Switch = "only"

        CurrentItem.ComboBoxItems.Item(2).NameText = "Disable Unicast Mode"
        CurrentItem.ComboBoxItems.Item(2).Switch = "disable"

        CurrentItem.ConcatenateTextValueToPrevText = True

        CurrentItem.PermanentBgColor = globalItemGroup_4_BackgroundColoR_

        CurrentItem.SyntaxID = 17
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 11

        CurrentItem.NameText = "AcceptFiltMode"
        ' The two filter-mode items share group 5 and the same three choices, include, exclude and
        ' disable; their switches differ only in the accfilt and annfilt prefixes.
        CurrentItem.Switch = "accfiltmode="
        CurrentItem.InputControlType = InputControlTypeEnum.ComboBox

        CurrentItem.QuoteIfSpace = True

        CurrentItem.ComboBoxItems.Count = 3
        ReDim CurrentItem.ComboBoxItems.Item(3 - 1)
        CurrentItem.ComboBoxItems.Item(0).NameText = "Include"
        CurrentItem.ComboBoxItems.Item(0).Switch = "include"

        CurrentItem.ComboBoxItems.Item(1).NameText = "Exclude"
        CurrentItem.ComboBoxItems.Item(1).Switch = "exclude"

        CurrentItem.ComboBoxItems.Item(2).NameText = "Disable"
        CurrentItem.ComboBoxItems.Item(2).Switch = "disable"

        CurrentItem.ConcatenateTextValueToPrevText = True

        CurrentItem.PermanentBgColor = globalItemGroup_5_BackgroundColoR_

        CurrentItem.SyntaxID = 18
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 12

        CurrentItem.NameText = "AnnounceFiltMode"
        CurrentItem.Switch = "annfiltmode="
        CurrentItem.InputControlType = InputControlTypeEnum.ComboBox

        CurrentItem.QuoteIfSpace = True

        CurrentItem.ComboBoxItems.Count = 3
        ReDim CurrentItem.ComboBoxItems.Item(3 - 1)
        CurrentItem.ComboBoxItems.Item(0).NameText = "Include"
        CurrentItem.ComboBoxItems.Item(0).Switch = "include"

        CurrentItem.ComboBoxItems.Item(1).NameText = "Exclude"
        CurrentItem.ComboBoxItems.Item(1).Switch = "exclude"

        CurrentItem.ComboBoxItems.Item(2).NameText = "Disable"
        CurrentItem.ComboBoxItems.Item(2).Switch = "disable"

        CurrentItem.ConcatenateTextValueToPrevText = True

        CurrentItem.PermanentBgColor = globalItemGroup_5_BackgroundColoR_

        CurrentItem.SyntaxID = 19
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 13
        CurrentItem.NameText = "Password"
        CurrentItem.Switch = "password="
        ' Password is an ordinary text box with the same settings as the other text fields,
        ' including quoting when the value contains a space.
        CurrentItem.InputControlType = InputControlTypeEnum.TextBox

        CurrentItem.QuoteIfSpace = True

        CurrentItem.ConcatenateTextValueToPrevText = True


        CurrentItem.PermanentBgColor = globalItemGroup_6_BackgroundColoR_

        CurrentItem.SyntaxID = 20
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        CurrentItem = New MyListviewItemStruct
        CurrentItem.Index = 14

        CurrentItem.NameText = "Help"
        CurrentItem.Switch = "/?"
        CurrentItem.ExecuteOnDBLClick = True
        CurrentItem.PermanentBgColor = globalHelpItemBackgroundColor_
        CurrentItem.IsHelpItem = True
        ' Help takes SyntaxID 21, which is Index 14 plus 7, the same pattern as every item above
        ' it.
        CurrentItem.SyntaxID = 21
        CurrentListviewItems.Item(CurrentItem.Index) = CurrentItem

        Return CurrentListviewItems

    End Function


End Module
