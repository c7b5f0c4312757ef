Option Compare Text
Module RemoteAccess_AAAA_Add_AcctServer
    ''' <summary>
    ''' Produces the final item set for "Netsh RemoteAccess AAAA Add AcctServer": six parameter
    ''' entries whose switches end in "=", then a "/?" help entry. Only "name=" is marked required.
    ''' Five parameters are free-text inputs, and "messages=" is a combo fed from
    ''' enabledDisabledCombo_. Every parameter sets ConcatenateTextValueToPrevText and QuoteIfSpace
    ''' and uses the same group background, while the help entry uses the help colour.
    ''' </summary>
    Public Function InitializeNetshRemoteAccessAAAAAddAcctServerData() As Form1.MyListviewItemsStruct
        'Initialize main listview
        With InitializeNetshRemoteAccessAAAAAddAcctServerData
            ' Upper bound 6 yields the seven slots that Count = 7 declares, so adding an entry
            ' means raising both values.
            ReDim .Item(6)
            .Count = 7
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess AAAA Add AcctServer"

            With .Item(0)
                .NameText = "Name"
                .Switch = "name="
                .Index = 0
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                ' SyntaxID runs from 6 for Name up to 12 for Help, one distinct value per entry in
                ' this set.
                .SyntaxID = 6
            End With

            With .Item(1)
                .NameText = "SharedSecret"
                .Switch = "secret="
                .Index = 1
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 7
            End With

            With .Item(2)
                .NameText = "InitialScore"
                .Switch = "init-score="
                .Index = 2
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With

            With .Item(3)
                .NameText = "Port"
                .Switch = "port="
                .Index = 3
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 9
            End With

            With .Item(4)
                .NameText = "Timeout"
                .Switch = "timeout="
                .Index = 4
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 10
            End With

            With .Item(5)
                .Index = 5
                .NameText = "Messages"
                .Switch = "messages="
                ' InputControlType 4 is used for this combo entry, where the text parameters use
                ' 1. Its ComboBoxItems is assigned from enabledDisabledCombo_ rather than filled
                ' in here.
                .InputControlType = 4
                .QuoteIfSpace = True
                .ComboBoxItems = enabledDisabledCombo_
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
                ' The help entry sets ExecuteOnDBLClick and IsHelpItem and has no
                ' InputControlType, unlike the parameter entries above it.
                .SyntaxID = 12
            End With
        End With
    End Function
End Module
