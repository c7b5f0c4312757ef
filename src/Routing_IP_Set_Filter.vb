' Builds the parameter list for routing IP set filter. It has a required interface name, a
' required filter type chosen from three fixed values, an optional action and fragment-check
' choice, and a help row. The list ends its branch and does not limit extraction to the selected
' row. SyntaxID runs from 6 to 10 across the five rows in index order.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On


Imports CommandXpress.Form1

Module Routing_IP_Set_Filter

    Public Function InitializeNetshRoutingIPSetFilterData() As MyListviewItemsStruct

        Dim TmpListviewItems As New MyListviewItemsStruct


        With TmpListviewItems
            ReDim .Item(4)
            .Count = 5
            ' False here marks this as a parameter list rather than a command menu, together with
            ' IsEndOfBranch.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "NETSH ROUTING IP SET FILTER"
            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                .Switch = "name="
                .ConcatenateTextValueToPrevText = True
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Name and filter type are the two required rows; action and fragment checking
                ' carry no IsRequired flag.
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            With .Item(1)
                .Index = 1
                .NameText = "FilterType"
                .Switch = "filtertype="
                .InputControlType = Form1.InputControlTypeEnum.ComboBox
                ' The filter type builds its own three combo items: slots 0..2, Count 3. Each item
                ' pairs a NameText with the Switch string DIAL, INPUT or OUTPUT.
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Count = 3
                .ComboBoxItems.Item(0).NameText = "Dial-up"
                .ComboBoxItems.Item(0).Switch = "DIAL"
                .ComboBoxItems.Item(1).NameText = "Input"
                .ComboBoxItems.Item(1).Switch = "INPUT"
                .ComboBoxItems.Item(2).NameText = "Output"
                .ComboBoxItems.Item(2).Switch = "OUTPUT"
                .ConcatenateTextValueToPrevText = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            With .Item(2)
                .Index = 2
                .NameText = "Action"
                .Switch = "action="
                .InputControlType = Form1.InputControlTypeEnum.ComboBox
                ' The action list has two slots, 0..1, so Count is 2, giving drop or forward.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Drop"
                .ComboBoxItems.Item(0).Switch = "drop"
                .ComboBoxItems.Item(1).NameText = "Forward"
                .ComboBoxItems.Item(1).Switch = "forward"
                .ConcatenateTextValueToPrevText = True
                ' Group 2 colouring sets the optional action and fragcheck rows apart from the
                ' required group 1 rows.
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 8
            End With
            With .Item(3)
                .Index = 3
                .NameText = "FragmentChecking"
                .Switch = "fragcheck="
                .InputControlType = Form1.InputControlTypeEnum.ComboBox
                ' Fragment checking reuses the shared enableDisableCombo_ list instead of building
                ' items inline.
                .ComboBoxItems = enableDisableCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 9
            End With
            ' The help row uses /? with no input control and executes on double-click as a help
            ' item.
            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 10
            End With

        End With

        Return TmpListviewItems

    End Function

End Module
