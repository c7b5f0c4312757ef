' Builds the three-row parameter list for routing IP set interface: a required name= text box, an
' optional state= enable/disable combo and a /? help row. The list is marked as the end of its
' branch, and the name and state rows concatenate their values onto the previous text.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On


Imports CommandXpress.Form1

Module Routing_IP_Set_Interface

    Public Function InitializeNetshRoutingIPSetInterfaceData() As MyListviewItemsStruct

        Dim TmpListviewItems As New MyListviewItemsStruct


        With TmpListviewItems
            ReDim .Item(2)
            .Count = 3
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "netsh routing ip set interface"
            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                .Switch = "name="
                .ConcatenateTextValueToPrevText = True
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Only the name is required; state may be left unset.
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            With .Item(1)
                .Index = 1
                .NameText = "State"
                .Switch = "state="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' State reuses the shared enableDisableCombo_ list, as the discovery and fragcheck
                ' rows do in other lists.
                .ComboBoxItems = enableDisableCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            ' Index 2 is the last of three slots (ReDim .Item(2), Count = 3), and it holds the
            ' help row.
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With

        Return TmpListviewItems

    End Function

End Module
