' Builds the parameter list shown under the Contact entry of the DSADD branch in the shared
' ADCommandsVirtualListviewTree_. It sizes that entry's child list to 24 slots and marks it as a
' leaf. It then fills each slot with one MyListviewItemStruct describing a command parameter:
' display text, switch, input control, colour group, quoting and SyntaxID. InitializeDSADDData
' calls it right after naming slot 1 of the DSADD object list "Contact", so that list's array must
' already exist when this runs. All of its effect goes through the shared tree.
Option Explicit On
Option Strict On
Option Compare Text

Imports CommandXpress.Form1
Imports CommandXpress.structures
Imports CommandXpress.ADCommandsDeclarationsModule


Module DSADD_Contact_declaratons
    ''' <summary>
    ''' Fills slots 0 to 23 in order, and each item's Index equals the slot it is stored in.
    ''' SyntaxID rises by one per slot, from 3 at slot 0 to 26 at slot 23. Inserting a parameter
    ''' therefore means shifting the Index, SyntaxID and slot number of everything after it, and
    ''' raising both Count and the array bound.
    ''' </summary>
    Public Function InitializeDSADDContact() As MyListviewItemsStruct

        Dim temp As New MyListviewItemsStruct

        ' These eight are declared here and assigned with New further down, while the rest are
        ' declared where they are used. The number in a variable's name does not match its slot:
        ' tempItem_24 goes into slot 4, for example.
        Dim tempItem_15 As MyListviewItemStruct
        Dim tempItem_16 As MyListviewItemStruct
        Dim tempItem_22 As MyListviewItemStruct
        Dim tempItem_24 As MyListviewItemStruct
        Dim tempItem_26 As MyListviewItemStruct
        Dim tempItem_32 As MyListviewItemStruct
        Dim tempItem_34 As MyListviewItemStruct
        Dim tempItem_35 As MyListviewItemStruct

        ' The path Item(1), Item(0), Item(1) reaches the Contact entry that InitializeDSADDData
        ' named. Count 24 must match the array allocated below, whose upper bound of 23 gives
        ' slots 0 to 23.
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Count = 24
        ' Set False here, whereas the parent object-type list in InitializeDSADDData sets it True.
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.ExtractDataOfSelectedItemOnly = False
        ' Marks this list as a leaf: no item below gets its own SubListViewitems filled, unlike
        ' the parent list.
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.IsEndOfBranch = True
        ' -1 lies outside the slot range 0 to 23, so no slot starts out selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.ParentName = "DSADD Contact"
        ' Replaces any earlier array, so calling this function again resets every slot to the
        ' values below.
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item = New MyListviewItemStruct(23) {}


        'tempItem_0 Type:SimpleItem 
        Dim tempItem_0 As New MyListviewItemStruct
        ' The target distinguished name is the only item marked IsRequired and the only parameter
        ' item with no Switch, so it carries no switch text of its own. QuoteIfSpace covers names
        ' that contain spaces.
        tempItem_0.NameText = "ContactDN"
        tempItem_0.Index = 0
        ' Control type 1 is used here and for every text-box item below; the checkbox uses 2 and
        ' the combobox uses 4.
        tempItem_0.InputControlType = 1
        ' Slots 0 to 5 use the group 1 colour, slots 6 to 16 group 2, slots 17 to 20 group 3, and
        ' slots 21 and 22 group 4. The help slot has its own colour. A new item should take the
        ' colour of its neighbours.
        tempItem_0.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tempItem_0.QuoteIfSpace = True
        tempItem_0.SyntaxID = 3
        tempItem_0.IsRequired = True

        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(0) = tempItem_0

        'tempItem_1 Type:TextBox 
        Dim tempItem_1 As New MyListviewItemStruct
        tempItem_1.NameText = "FirstName"
        ' Slots 1 to 20 all follow one pattern: name, switch, Index, control type 1, colour,
        ' QuoteIfSpace and SyntaxID. Copy that pattern when adding a text field.
        tempItem_1.Switch = "-fn"
        tempItem_1.Index = 1
        tempItem_1.InputControlType = 1
        tempItem_1.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tempItem_1.QuoteIfSpace = True
        tempItem_1.SyntaxID = 4
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(1) = tempItem_1

        'tempItem_2 Type:TextBox 
        Dim tempItem_2 As New MyListviewItemStruct
        tempItem_2.NameText = "MiddleInitial"
        tempItem_2.Switch = "-mi"
        tempItem_2.Index = 2
        tempItem_2.InputControlType = 1
        tempItem_2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tempItem_2.QuoteIfSpace = True
        tempItem_2.SyntaxID = 5
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(2) = tempItem_2

        'tempItem_3 Type:TextBox 
        Dim tempItem_3 As New MyListviewItemStruct
        tempItem_3.NameText = "LastName"
        tempItem_3.Switch = "-ln"
        tempItem_3.Index = 3
        tempItem_3.InputControlType = 1
        tempItem_3.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tempItem_3.QuoteIfSpace = True
        tempItem_3.SyntaxID = 6
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(3) = tempItem_3

        'tempItem_24 Type:TextBox 
        tempItem_24 = New MyListviewItemStruct
        ' Slot 4 is filled from tempItem_24. The slot is set by Index and the array subscript,
        ' never by the variable name.
        tempItem_24.NameText = "DisplayName"
        tempItem_24.Switch = "-display"
        tempItem_24.Index = 4
        tempItem_24.InputControlType = 1
        tempItem_24.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tempItem_24.QuoteIfSpace = True
        tempItem_24.SyntaxID = 7
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(4) = tempItem_24

        'tempItem_34 Type:TextBox 
        tempItem_34 = New MyListviewItemStruct
        tempItem_34.NameText = "Description"
        tempItem_34.Switch = "-desc"
        tempItem_34.Index = 5
        tempItem_34.InputControlType = 1
        tempItem_34.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tempItem_34.QuoteIfSpace = True
        tempItem_34.SyntaxID = 8
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(5) = tempItem_34

        'tempItem_22 Type:TextBox 
        tempItem_22 = New MyListviewItemStruct
        ' Office starts the group 2 colour band, which runs through Company in slot 16.
        tempItem_22.NameText = "Office"
        tempItem_22.Switch = "-office"
        tempItem_22.Index = 6
        tempItem_22.InputControlType = 1
        tempItem_22.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tempItem_22.QuoteIfSpace = True
        tempItem_22.SyntaxID = 9
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(6) = tempItem_22

        'tempItem_7 Type:TextBox 
        Dim tempItem_7 As New MyListviewItemStruct
        tempItem_7.NameText = "PhoneNumber"
        tempItem_7.Switch = "-tel"
        tempItem_7.Index = 7
        tempItem_7.InputControlType = 1
        tempItem_7.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tempItem_7.QuoteIfSpace = True
        tempItem_7.SyntaxID = 10
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(7) = tempItem_7

        'tempItem_8 Type:TextBox 
        Dim tempItem_8 As New MyListviewItemStruct
        tempItem_8.NameText = "Email"
        tempItem_8.Switch = "-email"
        tempItem_8.Index = 8
        tempItem_8.InputControlType = 1
        tempItem_8.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tempItem_8.QuoteIfSpace = True
        tempItem_8.SyntaxID = 11
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(8) = tempItem_8

        'tempItem_15 Type:TextBox 
        tempItem_15 = New MyListviewItemStruct
        tempItem_15.NameText = "HomePhone"
        tempItem_15.Switch = "-hometel"
        tempItem_15.Index = 9
        tempItem_15.InputControlType = 1
        tempItem_15.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tempItem_15.QuoteIfSpace = True
        tempItem_15.SyntaxID = 12
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(9) = tempItem_15

        'tempItem_10 Type:TextBox 
        Dim tempItem_10 As New MyListviewItemStruct
        tempItem_10.NameText = "PagerNumber"
        tempItem_10.Switch = "-pager"
        tempItem_10.Index = 10
        tempItem_10.InputControlType = 1
        tempItem_10.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tempItem_10.QuoteIfSpace = True
        tempItem_10.SyntaxID = 13
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(10) = tempItem_10

        'tempItem_11 Type:TextBox 
        Dim tempItem_11 As New MyListviewItemStruct
        tempItem_11.NameText = "CellPhoneNumber"
        tempItem_11.Switch = "-mobile"
        tempItem_11.Index = 11
        tempItem_11.InputControlType = 1
        tempItem_11.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tempItem_11.QuoteIfSpace = True
        tempItem_11.SyntaxID = 14
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(11) = tempItem_11

        'tempItem_26 Type:TextBox 
        tempItem_26 = New MyListviewItemStruct
        tempItem_26.NameText = "FaxNumber"
        tempItem_26.Switch = "-fax"
        tempItem_26.Index = 12
        tempItem_26.InputControlType = 1
        tempItem_26.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tempItem_26.QuoteIfSpace = True
        tempItem_26.SyntaxID = 15
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(12) = tempItem_26

        'tempItem_35 Type:TextBox 
        tempItem_35 = New MyListviewItemStruct
        tempItem_35.NameText = "IPPhoneNumber"
        tempItem_35.Switch = "-iptel"
        tempItem_35.Index = 13
        tempItem_35.InputControlType = 1
        tempItem_35.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tempItem_35.QuoteIfSpace = True
        tempItem_35.SyntaxID = 16
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(13) = tempItem_35

        'tempItem_12 Type:TextBox 
        Dim tempItem_12 As New MyListviewItemStruct
        tempItem_12.NameText = "Title"
        tempItem_12.Switch = "-title"
        tempItem_12.Index = 14
        tempItem_12.InputControlType = 1
        tempItem_12.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tempItem_12.QuoteIfSpace = True
        tempItem_12.SyntaxID = 17
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(14) = tempItem_12

        'tempItem_4 Type:TextBox 
        Dim tempItem_4 As New MyListviewItemStruct
        tempItem_4.NameText = "Department"
        tempItem_4.Switch = "-dept"
        tempItem_4.Index = 15
        tempItem_4.InputControlType = 1
        tempItem_4.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tempItem_4.QuoteIfSpace = True
        tempItem_4.SyntaxID = 18
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(15) = tempItem_4

        'tempItem_13 Type:TextBox 
        Dim tempItem_13 As New MyListviewItemStruct
        tempItem_13.NameText = "Company"
        tempItem_13.Switch = "-company"
        tempItem_13.Index = 16
        tempItem_13.InputControlType = 1
        tempItem_13.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        tempItem_13.QuoteIfSpace = True
        tempItem_13.SyntaxID = 19
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(16) = tempItem_13

        'tempItem_9 Type:TextBox 
        Dim tempItem_9 As New MyListviewItemStruct
        tempItem_9.NameText = "Server"
        tempItem_9.Switch = "-s"
        tempItem_9.Index = 17
        tempItem_9.InputControlType = 1
        ' Server and Domain each name the other's switch between dashes in ExclusiveList, forming
        ' a symmetric pair. Renaming -s or -d means updating the other item's list as well.
        tempItem_9.ExclusiveList = "-d-"
        tempItem_9.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
        tempItem_9.QuoteIfSpace = True
        tempItem_9.SyntaxID = 20
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(17) = tempItem_9

        'tempItem_32 Type:TextBox 
        tempItem_32 = New MyListviewItemStruct
        tempItem_32.NameText = "Domain"
        tempItem_32.Switch = "-d"
        tempItem_32.Index = 18
        tempItem_32.InputControlType = 1
        ' Mirrors the Server entry's list, pointing back at -s.
        tempItem_32.ExclusiveList = "-s-"
        tempItem_32.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
        tempItem_32.QuoteIfSpace = True
        tempItem_32.SyntaxID = 21
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(18) = tempItem_32

        'tempItem_20 Type:TextBox 
        Dim tempItem_20 As New MyListviewItemStruct
        tempItem_20.NameText = "RemoteUserName"
        tempItem_20.Switch = "-u"
        tempItem_20.Index = 19
        tempItem_20.InputControlType = 1
        tempItem_20.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
        tempItem_20.QuoteIfSpace = True
        tempItem_20.SyntaxID = 22
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(19) = tempItem_20

        'tempItem_16 Type:TextBox 
        tempItem_16 = New MyListviewItemStruct
        tempItem_16.NameText = "RemotePassword"
        tempItem_16.Switch = "-p"
        tempItem_16.Index = 20
        tempItem_16.InputControlType = 1
        tempItem_16.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
        tempItem_16.QuoteIfSpace = True
        tempItem_16.SyntaxID = 23
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(20) = tempItem_16

        'tempItem_21 Type:Checkbox.item 
        Dim tempItem_21 As New MyListviewItemStruct
        ' Unlike the text items above, QuietMode uses control type 2 and leaves QuoteIfSpace
        ' unset.
        tempItem_21.NameText = "QuietMode"
        tempItem_21.Switch = "-q"
        tempItem_21.Index = 21
        tempItem_21.InputControlType = 2

        tempItem_21.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        tempItem_21.SyntaxID = 24
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(21) = tempItem_21

        'tempItem_23 Type:Combobox.item 
        Dim tempItem_23 As New MyListviewItemStruct
        tempItem_23.NameText = "Input/OutputFormat"
        ' The item's own Switch is empty and ForceTextValueAsSwitch is set. The switches it offers
        ' (-uc, -uco, -uci) are held by the three combobox entries below.
        tempItem_23.Switch = ""
        tempItem_23.Index = 22
        tempItem_23.InputControlType = 4
        tempItem_23.ForceTextValueAsSwitch = True

        ' ReDim to upper bound 2 creates the three entries, so it must run before entries 0 to 2
        ' are written. Count is set to 3 to stay in step with that bound.
        ReDim tempItem_23.ComboBoxItems.Item(2)
        tempItem_23.ComboBoxItems.Count = 3
        tempItem_23.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
        tempItem_23.SyntaxID = 25
        tempItem_23.ComboBoxItems.Item(0).NameText = "UC"
        tempItem_23.ComboBoxItems.Item(0).Switch = "-uc"
        tempItem_23.ComboBoxItems.Item(1).NameText = "UCO"
        tempItem_23.ComboBoxItems.Item(1).Switch = "-uco"
        tempItem_23.ComboBoxItems.Item(2).NameText = "UCI"
        tempItem_23.ComboBoxItems.Item(2).Switch = "-uci"
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(22) = tempItem_23

        'tempItem_5 Type:Help
        Dim tempItem_5 As New MyListviewItemStruct
        ' The help item is flagged to execute on double-click with /?. It is the only slot that
        ' sets no InputControlType.
        tempItem_5.NameText = "Help"
        tempItem_5.Switch = "/?"
        tempItem_5.Index = 23
        tempItem_5.ExecuteOnDBLClick = True
        tempItem_5.IsHelpItem = True
        tempItem_5.PermanentBgColor = globalHelpItemBackgroundColor_
        tempItem_5.SyntaxID = 26
        ADCommandsVirtualListviewTree_.Item(1).SubListViewitems.Item(0).SubListviewItems.Item(1).SubListViewitems.Item(23) = tempItem_5

        ' temp is not filled anywhere in this function, and InitializeDSADDData discards this
        ' return value. The data lives in ADCommandsVirtualListviewTree_.
        Return temp
    End Function

End Module
