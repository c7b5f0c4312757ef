''' <summary>
''' Builds the System shared item once in slot 10 of the shared SharedItems array and returns that
''' slot on every call.
''' </summary>
Module _Bootcfg_System_Shared_Switch

  Public Function InitializeBootcfgSystemSharedSwitchData() As Form1.MyListviewItemStruct
    ' Static keeps this flag across calls, so later calls skip setup. Index 0 assumes callers
    ' place this item first.
    Static firstInit As Boolean = True

    If firstInit = True Then

      Form1.MyListviewItemStruct.SharedItems.Item(10).Index = 0
      Form1.MyListviewItemStruct.SharedItems.Item(10).NameText = "System"

      Form1.MyListviewItemStruct.SharedItems.Item(10).Switch = "/S"

      Form1.MyListviewItemStruct.SharedItems.Item(10).SharedItemIndex = 10

      Form1.MyListviewItemStruct.SharedItems.Item(10).InputControlType = InputControlTypeEnum.TextBox

      Form1.MyListviewItemStruct.SharedItems.Item(10).PermanentBgColor = structures.GlobalItemGroup_3_BackgroundColoR_

      Form1.MyListviewItemStruct.SharedItems.Item(10).SyntaxID = 5

      firstInit = False

    End If

    Return Form1.MyListviewItemStruct.SharedItems.Item(10)

  End Function

End Module
