' Fills in the parameter rows for the Config entry under the AAAA Set branch, writing straight
' into the shared NetCommandsVirtualListviewTree_ at path 7/0/1/0. It must run after
' InitializeNetshAAAASetData has created that Config entry, because every assignment here indexes
' into it. The list holds three rows in fixed order: a required data-block file path, a type
' picked from a five-entry combo box, and a help row. Each row's Index equals its array slot.
Option Compare Text
Option Strict On
Option Explicit On
#Region " Netsh AAAA Set Config "
Module Netsh_AAAA_Set_Config

    Public Function InitializeNetshAAAASetConfigData() As Form1.MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_
            ' A Count of 3 matches the three slots, 0 to 2, allocated below by New
            ' MyListviewItemStruct(2).
            .Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Count = 3
            .Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
            .Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
            .Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
            .Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh AAAA Set Config"
            ' The array has to exist before the three Item(n) assignments further down, or each of
            ' them would fail on a Nothing array.
            .Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}
        End With

        Dim AAAASetConfigItem0Cnt As New Form1.MyListviewItemStruct

        With AAAASetConfigItem0Cnt
            .NameText = "DataBlockFile"
            .Index = 0
            .Switch = "blob="
            .InputControlType = InputControlTypeEnum.TextBox
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            ' This row is marked required, unlike the Type row, and its path is quoted when it
            ' contains a space.
            .IsRequired = True
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
        End With

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0) = AAAASetConfigItem0Cnt

        Dim AAAASetConfigItem1Typ As New Form1.MyListviewItemStruct

        With AAAASetConfigItem1Typ
            .NameText = "Type"
            .Switch = "type="
            .Index = 1
            .InputControlType = InputControlTypeEnum.ComboBox
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .SyntaxID = 5

            ' ReDim with upper bound 4 yields five entries, 0 to 4, which is why Count is set to
            ' 5, so the two must change together when an entry is added.
            ReDim .ComboBoxItems.Item(4)
            .ComboBoxItems.Count = 5

            ' Each entry pairs the label shown in the list with its lower-case Switch text, for
            ' example Logging with logging.
            .ComboBoxItems.Item(0).NameText = "Server Settings"
            .ComboBoxItems.Item(0).Switch = "server_settings"

            .ComboBoxItems.Item(1).NameText = "Clients"
            .ComboBoxItems.Item(1).Switch = "clients"

            .ComboBoxItems.Item(2).NameText = "Connection Request Policies"
            .ComboBoxItems.Item(2).Switch = "connection_request_policies"

            .ComboBoxItems.Item(3).NameText = "Logging"
            .ComboBoxItems.Item(3).Switch = "logging"

            .ComboBoxItems.Item(4).NameText = "Remote Access Policies"
            .ComboBoxItems.Item(4).Switch = "remote_access_policies"

        End With

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1) = AAAASetConfigItem1Typ

        Dim AAAASetConfigItem2Hlp As New Form1.MyListviewItemStruct

        With AAAASetConfigItem2Hlp
            .NameText = "Help"
            .Switch = "/?"
            .Index = 2
            ' The help row sets no input control; ExecuteOnDBLClick and IsHelpItem are what set it
            ' apart from the value rows.
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .SyntaxID = 7
        End With

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2) = AAAASetConfigItem2Hlp

    End Function

End Module
#End Region
