Option Compare Text

Imports CommandXpress.Form1

''' <summary>
''' Process-wide settings shared by every form. All fields here are public and writable, so any
''' change is seen at once by every reader.
''' </summary>
Module structures

    ''' <summary>
    ''' These three switches start on. The four below start off.
    ''' </summary>
    Public globalEnableAutocompletE_ As Boolean = True
    Public globalEnableAutoQuotePaddinG_ As Boolean = True
    Public globalEnableSwitchExclusivityProcessinG_ As Boolean = True
    Public globalLoadItemDataFromTreeIntoControlS_ As Boolean = False
    Public globalProcessItemsExclusivitY_ As Boolean = False
    Public globalProcessItemsColorS_ As Boolean = False
    Public globalBuildCommandStrinG_ As Boolean = False

    Public globalReadOnlyItemForegroundColoR_ As Color = color.White
    Public globalListviewsBackgroundColoR_ As Color = color.DarkSlateGray
    Public globalSelectionForegroundColoR_ As Color = color.White
    Public globalSelectionBackgroundColoR_ As Color = color.Blue
    Public globaldefaultItemForegroundColoR_ As Color = color.Black
    Public globaldefaultItemBackgroundColoR_ As Color = color.White
    Public globalDisabledForegroundColoR_ As Color = color.White
    Public globalDisabledBackgroundColoR_ As Color = color.Gray
    Public globalSetItemForegroundColoR_ As Color = color.Red
    ''' <summary>
    ''' Color.Empty is not a real colour. Its IsEmpty is True, and it differs from every named
    ''' colour, including Transparent.
    ''' </summary>
    Public globalSetItemBackgroundColoR_ As Color = Color.Empty
    ''' <summary>
    ''' Three-argument FromArgb gives an opaque colour with alpha 255. The same holds for the group
    ''' colours below.
    ''' </summary>
    Public globalReadOnlyItemBackgroundColoR_ As Color = color.FromArgb(0,90,0)
    Public globalItemGroup_1_BackgroundColoR_ As Color = Color.FromArgb(255,255,222)
    Public globalItemGroup_2_BackgroundColoR_ As Color = Color.FromArgb(220,255,207)
    Public globalItemGroup_3_BackgroundColoR_ As Color = Color.FromArgb(204,240,230)
    Public globalItemGroup_4_BackgroundColoR_ As Color = Color.FromArgb(222,229,255)
    Public globalItemGroup_5_BackgroundColoR_ As Color = Color.FromArgb(234,208,251)
    Public globalItemGroup_6_BackgroundColoR_ As Color = Color.FromArgb(255,225,225)
    Public globalHelpItemBackgroundColoR_ As Color = color.Yellow
    Public globalOldOutputTextColoR_ As Color = color.DarkGray

    Public globalcommandrootForegroundColoR_ As Color = color.SkyBlue
    Public globalcommandswitchForegroundColoR_ As Color = Color.FromArgb(255,180,180)

    ''' <summary>
    ''' These have no initialiser, so they stay Nothing until something assigns them.
    ''' </summary>
    Public globalDHCPServeR_ As String
    Public globalDHCPMscopE_ As String
    Public globalDHCPScopE_ As String
    Public globalNetshRemoteMachinE_ As String
      
    Public yesNoCombO_ As MyComboBoxItemsStruct 
    Public onOffCombo_ As MyComboBoxItemsStruct 
    Public enableDisableCombo_ As MyComboBoxItemsStruct 
    Public enabledDisabledCombo_ As MyComboBoxItemsStruct 

    Public helpIteM1_ As MyListviewItemStruct 

    Public globalApplicationNamE_ As String = "CommandXpress"
    Public globalDisplayToUserDontShowAgaiN_ As Boolean = False

    ''' <summary>
    ''' Starts at the top level, 0.
    ''' </summary>
    Public golbalMyListviewLeveL_ As Integer = 0

End Module
