Option Compare Text
Option Strict Off
Option Explicit On
Imports CommandXpress.Form1

Module IPSecurity_Dynamic_SetConfig_Config
    ''' <summary>
    ''' Builds the seven settings under Netsh IPSecurity Dynamic Set Config, then calls each
    ''' setting's module to build that setting's own branch. Every module reaches its branch by the
    ''' same fixed path, Item(7), Item(4), Item(1), Item(3), Item(0), followed by the slot number
    ''' used here. Moving a setting to another slot therefore means changing both this file and that
    ''' setting's module.
    ''' </summary>
    Public Function InitializeNetshIPSecurityDynamicSetConfigData() As MyListviewItemsStruct

        '**************************************************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item = New MyListviewItemStruct(6) {}
        ' The array created just above has upper bound 6, which gives seven elements, so Count
        ' must be 7. Adding an eighth setting means New MyListviewItemStruct(7) together with
        ' Count = 8. Assigning a New array also discards every setting branch built by an earlier
        ' call, which is why all seven slots and their branches are filled in again below.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Count = 7
        ' This level sets True, while every setting branch below sets False. Keep that split when
        ' a setting is added.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 is below the first valid index of 0, so no setting starts out selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        ' The setting branches use this same ParentName string.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh IPSecurity Dynamic Set Config"

        '**************************************************************************************
        '*
        '* Note the UBound of each item should be of 1 less in the specific Branch than the value
        '* set by the .Count property.  Please note that this must always be done when 
        '* you just reset the UBound(s) of arrays of listviewitems branches across indeces.
        '*
        '************************


        'Then, as each item is added below, it will be caught up by the preceeding redim
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).NameText = "IPSecDiagnostics"
        ' Each setting module writes into Item(n).SubListviewItems, so Item(n) has to exist
        ' already. That holds only because the array was created at the top, before any module is
        ' called.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).Switch = "ipsecdiagnostics"
        ' Every setting in this list carries SyntaxID 7, its Value item carries 8 and its Help
        ' item carries 9. A new setting keeps the same pattern.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).SyntaxID = 7

        '*****************************************************************************
        'This is a dynamic Branch, and it MUST encompass the use of the item's index property,
        'Since our user may run the sub addItemsToTree() to add a branch several times,
        'If the items ordering is not defined here, it will be defined at the sub InitializeDiagnosticsSuiteComboBoxItems()
        '****************************************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(0).Index = 0

        '************************************************************************************************
        'Next, Initialize everything above that branch, for the Intialization looping to be complete
        'All command hierarchy structures MUST be initialized below!
        '************************************************************************************************
        IPSecurity_Dynamic_Set_Config_IPSecDiagnostics.InitializeNetshIPSecurityDynamicSetConfigIPSecDiagnosticsData()
        ' Each setting's Index equals its slot in the array, 0 to 6, as the block comments
        ' require. Keep the two equal when settings are reordered.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).NameText = "IPSecExemptions"
        ' The Switch is not taken from NameText. Here it reads ipsecexempt while the label reads
        ' IPSecExemptions, so each Switch must be set on its own.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).Switch = "ipsecexempt"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).SyntaxID = 7
        '*****************************************************************************
        'This is a dynamic Branch, and it MUST encompass the use of the item's index property,
        'Since our user may run the sub addItemsToTree() to add a branch several times,
        'If the items ordering is not defined here, it will be defined at the sub InitializeDiagnosticsSuiteComboBoxItems()
        '****************************************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(1).Index = 1

        '************************************************************************************************
        'Next, Initialize everything above that branch, for the Intialization looping to be complete
        'All command hierarchy structures MUST be initialized below!
        '************************************************************************************************
        IPSecurity_Dynamic_Set_Config_IPSecExemptions.InitializeNetshIPSecurityDynamicSetConfigIPSecExemptionsData()
        ' Slot 2 must agree with IPSecLogInterval.vb, which writes to SubListviewItems.Item(2).
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).NameText = "IPSecLogInterval"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).Switch = "ipsecloginterval"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).SyntaxID = 7
        '*****************************************************************************
        'This is a dynamic Branch, and it MUST encompass the use of the item's index property,
        'Since our user may run the sub addItemsToTree() to add a branch several times,
        'If the items ordering is not defined here, it will be defined at the sub InitializeDiagnosticsSuiteComboBoxItems()
        '****************************************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(2).Index = 2

        '************************************************************************************************
        'Next, Initialize everything above that branch, for the Intialization looping to be complete
        'All command hierarchy structures MUST be initialized below!
        '************************************************************************************************
        IPSecurity_Dynamic_Set_Config_IPSecLogInterval.InitializeNetshIPSecurityDynamicSetConfigIPSecLogIntervalData()
        ' Slot 3 must agree with the slot the IKELogging module writes into.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(3).NameText = "IKELogging"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(3).Switch = "ikelogging"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(3).SyntaxID = 7
        '*****************************************************************************
        'This is a dynamic Branch, and it MUST encompass the use of the item's index property,
        'Since our user may run the sub addItemsToTree() to add a branch several times,
        'If the items ordering is not defined here, it will be defined at the sub InitializeDiagnosticsSuiteComboBoxItems()
        '****************************************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(3).Index = 3

        '************************************************************************************************
        'Next, Initialize everything above that branch, for the Intialization looping to be complete
        'All command hierarchy structures MUST be initialized below!
        '************************************************************************************************
        IPSecurity_Dynamic_Set_Config_IKELogging.InitializeNetshIPSecurityDynamicSetConfigIKELoggingData()
        ' Slot 4 must agree with StrongCRLCheck.vb, which writes to SubListviewItems.Item(4).
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(4).NameText = "StrongCRLCheck"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(4).Switch = "strongcrlcheck"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(4).SyntaxID = 7
        '*****************************************************************************
        'This is a dynamic Branch, and it MUST encompass the use of the item's index property,
        'Since our user may run the sub addItemsToTree() to add a branch several times,
        'If the items ordering is not defined here, it will be defined at the sub InitializeDiagnosticsSuiteComboBoxItems()
        '****************************************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(4).Index = 4

        '************************************************************************************************
        'Next, Initialize everything above that branch, for the Intialization looping to be complete
        'All command hierarchy structures MUST be initialized below!
        '************************************************************************************************
        IPSecurity_Dynamic_Set_Config_StrongCRLCheck.InitializeNetshIPSecurityDynamicSetConfigStrongCRLCheckData()
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(5).NameText = "BootMode"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(5).Switch = "bootmode"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(5).SyntaxID = 7
        '*****************************************************************************
        'This is a dynamic Branch, and it MUST encompass the use of the item's index property,
        'Since our user may run the sub addItemsToTree() to add a branch several times,
        'If the items ordering is not defined here, it will be defined at the sub InitializeDiagnosticsSuiteComboBoxItems()
        '****************************************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(5).Index = 5

        '************************************************************************************************
        'Next, Initialize everything above that branch, for the Intialization looping to be complete
        'All command hierarchy structures MUST be initialized below!
        '************************************************************************************************
        IPSecurity_Dynamic_Set_Config_BootMode.InitializeNetshIPSecurityDynamicSetConfigBootModeData()
        ' Slot 6 is the highest index the array allows. A further setting needs the array and
        ' Count enlarged first.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(6).NameText = "BootExemptions"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(6).Switch = "bootexemptions"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(6).SyntaxID = 7
        '*****************************************************************************
        'This is a dynamic Branch, and it MUST encompass the use of the item's index property,
        'Since our user may run the sub addItemsToTree() to add a branch several times,
        'If the items ordering is not defined here, it will be defined at the sub InitializeDiagnosticsSuiteComboBoxItems()
        '****************************************************************************
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems.Item(6).Index = 6

        '************************************************************************************************
        'Next, Initialize everything above that branch, for the Intialization looping to be complete
        'All command hierarchy structures MUST be initialized below!
        '************************************************************************************************
        IPSecurity_Dynamic_Set_Config_BootExemptions.InitializeNetshIPSecurityDynamicSetConfigBootExemptionsData()
        '**************************************************************************************

        Dim NetshIPSecurityDynamicSetConfigData As MyListviewItemsStruct

        Return NetshIPSecurityDynamicSetConfigData


    End Function
End Module
