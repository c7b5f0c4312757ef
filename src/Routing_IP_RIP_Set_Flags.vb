' Builds the leaf list for setting RIP flags on an interface: a required interface name, a
' required flag choice from nine fixed options, and Help. The flag entry carries its own
' ComboBoxItems collection, where NameText is the readable label and Switch is the lowercase
' token. Both arrays in this function are created before they are filled, and each Count equals
' the length of its array.
Option Strict On
Option Explicit On
Option Compare Text

Module Routing_IP_RIP_Set_Flags

    Public Function InitializeNetshRoutingIPRIPSetFlagsData() As Form1.MyListviewItemsStruct


        InitializeNetshRoutingIPRIPSetFlagsData.Count = 3
        ' Three list slots, 0 to 2, to match Count 3.
        InitializeNetshRoutingIPRIPSetFlagsData.Item = New Form1.MyListviewItemStruct(2) {}
        InitializeNetshRoutingIPRIPSetFlagsData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPRIPSetFlagsData.IsEndOfBranch = True
        InitializeNetshRoutingIPRIPSetFlagsData.CurrentlySelectedItem = -1
        InitializeNetshRoutingIPRIPSetFlagsData.ParentName = "Netsh routing IP RIP Set Flags"


        Dim l_index As UInt16
        l_index = 0S
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).NameText = "InterfaceName"
        ' The name entry has the same required, QuoteIfSpace and concatenation flags as the name
        ' entries in the Delete lists, with SyntaxID 7.
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).Switch = "name="
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).InputControlType = 1
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).QuoteIfSpace = True
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).IsRequired = True
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ConcatenateTextValueToPrevText = True
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).SyntaxID = 7


        l_index = 1S
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).NameText = "Flag(s)"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).Switch = "flag="

        ' InputControlType 5 appears only on this entry among these modules; the choice entries in
        ' Set_Global use 4.
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).InputControlType = 5
        ' Count 9 matches New MyComboBoxItemStruct(8) {}, which yields options 0 through 8. Adding
        ' a flag means raising both.
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Count = 9
        ' The option array must be assigned before Item(0) is written, because writing into an
        ' unassigned array throws NullReferenceException.
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(8) {}
        ' Options are listed alphabetically by label, from 'Accept default routes' at 0 to
        ' 'Triggered updates' at 8. Each Switch is the label lowercased with spaces removed; for
        ' example, 'Poison reverse' becomes 'poisonreverse'.
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(0).NameText = "Accept default routes"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(0).Switch = "acceptdefaultroutes"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(1).NameText = "Accept host routes"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(1).Switch = "accepthostroutes"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(2).NameText = "Clean up updates"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(2).Switch = "cleanupupdates"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(3).NameText = "Clear"
        ' 'clear' sits among the flag options as an ordinary choice; nothing here treats it
        ' differently from the others.
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(3).Switch = "clear"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(4).NameText = "No subnet summary"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(4).Switch = "nosubnetsummary"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(5).NameText = "Poison reverse"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(5).Switch = "poisonreverse"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(6).NameText = "Send default routes"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(6).Switch = "senddefaultroutes"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(7).NameText = "Split horizon"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(7).Switch = "splithorizon"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(8).NameText = "Triggered updates"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ComboBoxItems.Item(8).Switch = "triggeredupdates"
        ' None of the option Switch tokens contains a space, but QuoteIfSpace is still set on the
        ' entry.
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).QuoteIfSpace = True
        ' The flag entry is required like the interface name; together they take SyntaxIDs 7 and
        ' 8.
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).IsRequired = True
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ConcatenateTextValueToPrevText = True
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).SyntaxID = 8

        l_index = 2S
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).NameText = "Help"
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).Switch = "/?"
        ' Help closes the list at slot 2 with SyntaxID 9.
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).ExecuteOnDBLClick = True
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).IsHelpItem = True
        InitializeNetshRoutingIPRIPSetFlagsData.Item(l_index).SyntaxID = 9

    End Function

End Module
