''' <summary>
''' Builds the UserName shared item once in slot 11 of the shared SharedItems array and returns that
''' slot on each call.
''' </summary>
Module _Bootcfg_User_Shared_Switch

  Public Function InitializeBootcfgUserSharedSwitchData() As Form1.MyListviewItemStruct
    Static firstInit As Boolean = True

    If firstInit = True Then

      ' Index 1 assumes callers place this item second, after System. Its SyntaxID of 6 differs
      ' from the IDs callers count up from 8.
      Form1.MyListviewItemStruct.SharedItems.Item(11).Index = 1
      Form1.MyListviewItemStruct.SharedItems.Item(11).NameText = "UserName"

      Form1.MyListviewItemStruct.SharedItems.Item(11).Switch = "/U"

      Form1.MyListviewItemStruct.SharedItems.Item(11).SharedItemIndex = 11

      Form1.MyListviewItemStruct.SharedItems.Item(11).InputControlType = InputControlTypeEnum.TextBox

      Form1.MyListviewItemStruct.SharedItems.Item(11).PermanentBgColor = structures.GlobalItemGroup_3_BackgroundColoR_

      Form1.MyListviewItemStruct.SharedItems.Item(11).SyntaxID = 6

      firstInit = False

    End If

    Return Form1.MyListviewItemStruct.SharedItems.Item(11)

  End Function

End Module
