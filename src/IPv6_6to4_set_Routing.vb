' Fills the option list under the Routing entry of the Netsh IPv6 6to4 Set node with two combo-box
' options, Routing and SiteLocals, and a Help entry. Each combo option pairs a displayed NameText
' with a lowercase Switch keyword, for example Disable with disabled. It writes under Item(2) of
' the Set list, so InitializeNetshInterfaceIPv66to4SetData must have sized that list first, which
' it does before calling here.
Option Compare Text
Option Explicit On
Option Strict On

Module IPv6_6to4_set_Routing

    Public Function InitializeNetshInterfaceIPv66to4SetRoutingData() As Form1.MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems
            .Count = 3           'How many child OPTIONS for interface does the Netsh command accept?
            ' Count 3 gives an upper bound of 2, so the array holds exactly Item(0) to Item(2).
            ReDim .Item(.Count - 1)
            ' False here, unlike the parent Set list, and IsEndOfBranch is set because no entry in
            ' this list gets a child list of its own.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface IPv6 6to4 Set Routing"
            '----------------------------------------------------------------
            With .Item(0)
                .Index = 0
                .NameText = "Routing"
                .Switch = "routing="
                .InputControlType = Form1.InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                With .ComboBoxItems
                    ' ReDim .Item(3) and Count 4 must agree; the four choices are enabled,
                    ' disabled, automatic and default.
                    ReDim .Item(3)
                    .Count = 4
                    .Item(0).NameText = "Enable"
                    .Item(0).Switch = "enabled"
                    .Item(1).NameText = "Disable"
                    .Item(1).Switch = "disabled"
                    .Item(2).NameText = "Automatic"
                    .Item(2).Switch = "automatic"
                    .Item(3).NameText = "Default"
                    .Item(3).Switch = "default"
                End With
                .SyntaxID = 7
            End With

            '----------------------------------------------------------------
            With .Item(1)
                .Index = 1
                .NameText = "SiteLocals"
                .Switch = "sitelocals="
                .InputControlType = Form1.InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                With .ComboBoxItems
                    ' SiteLocals offers three choices, without automatic, so its array is sized to
                    ' 2.
                    ReDim .Item(2)
                    .Count = 3
                    .Item(0).NameText = "Enable"
                    .Item(0).Switch = "enabled"
                    .Item(1).NameText = "Disable"
                    .Item(1).Switch = "disabled"
                    .Item(2).NameText = "Default"
                    .Item(2).Switch = "default"
                End With
                .SyntaxID = 8
            End With

            '----------------------------------------------------------------
            With .Item(2)
                .Index = 2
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
