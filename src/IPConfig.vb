' Builds the option table for the ipconfig command as a Form1.MyListviewItemsStruct holding ten
' MyListviewItemStruct entries. Each entry pairs a display name with a switch string, an input
' control kind, a background colour and a SyntaxID. Unlike the cached Net_* builders, a fresh
' table is built on every call, so each caller gets its own Item array. Entries are filled through
' one scratch variable that is reset to Nothing before each entry. Each entry's Index matches its
' array slot.
Option Compare Text
Option Strict On
Option Explicit On

Module IPConfig
    Public Function InitializeIPConfigData() As Form1.MyListviewItemsStruct


        ' Assigning Nothing to the structure-typed return value resets every field to its default,
        ' so the fields set below start from a zeroed value; this only works because the result is
        ' a value type.
        InitializeIPConfigData = Nothing
        InitializeIPConfigData.Count = 10
        ' Count must be set before the ReDim because the upper bound is Count - 1: Count 10 gives
        ' slots 0 through 9, which the ten assignments below fill exactly, so adding an entry
        ' means raising Count as well.
        ReDim InitializeIPConfigData.Item(InitializeIPConfigData.Count - 1)
        InitializeIPConfigData.ExtractDataOfSelectedItemOnly = False
        InitializeIPConfigData.IsEndOfBranch = True
        ' -1 lies outside the slot range 0 to 9, so it cannot be confused with a real entry.
        InitializeIPConfigData.CurrentlySelectedItem = -1
        InitializeIPConfigData.ParentName = "IPConfig"

        Dim TempListviewItem As Form1.MyListviewItemStruct = Nothing

        TempListviewItem.Index = 0
        TempListviewItem.NameText = "All"
        TempListviewItem.Switch = "/all"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
        TempListviewItem.ExclusiveToAll = True
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 2
        InitializeIPConfigData.Item(0) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 1
        TempListviewItem.NameText = "Renew"
        TempListviewItem.Switch = "/renew"
        ' Renew and Release use the combined check box and text box control with QuoteIfSpace.
        ' All, FlushDNS, DisplayDNS and RegisterDNS are plain check boxes that never set the
        ' quoting flag.
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBoxWithTextBox
        TempListviewItem.QuoteIfSpace = True
        TempListviewItem.ExclusiveToAll = True
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 3
        InitializeIPConfigData.Item(1) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 2
        TempListviewItem.NameText = "Release"
        TempListviewItem.Switch = "/release"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBoxWithTextBox
        TempListviewItem.QuoteIfSpace = True
        TempListviewItem.ExclusiveToAll = True
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 4
        InitializeIPConfigData.Item(2) = TempListviewItem

        ' Without this reset, QuoteIfSpace left True by Release would carry into FlushDNS, which
        ' never sets it; the same holds between every pair of entries.
        TempListviewItem = Nothing
        TempListviewItem.Index = 3
        TempListviewItem.NameText = "FlushDNS"
        TempListviewItem.Switch = "/flushdns"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
        TempListviewItem.ExclusiveToAll = True
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 5
        InitializeIPConfigData.Item(3) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 4
        TempListviewItem.NameText = "DisplayDNS"
        TempListviewItem.Switch = "/displaydns"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
        TempListviewItem.ExclusiveToAll = True
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 6
        InitializeIPConfigData.Item(4) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 5
        TempListviewItem.NameText = "RegisterDNS"
        TempListviewItem.Switch = "/registerdns"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
        TempListviewItem.ExclusiveToAll = True
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 7
        InitializeIPConfigData.Item(5) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 6
        TempListviewItem.NameText = "ShowClassID"
        TempListviewItem.Switch = "/showclassid"
        ' ShowClassID and SetClassID are TextBox entries with QuoteIfSpace, the same quoting flag
        ' that Renew and Release carry.
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
        TempListviewItem.QuoteIfSpace = True
        TempListviewItem.ExclusiveToAll = True
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 8
        InitializeIPConfigData.Item(6) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 7
        TempListviewItem.NameText = "SetClassID"
        TempListviewItem.Switch = "/setclassid "
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
        TempListviewItem.QuoteIfSpace = True
        TempListviewItem.ExclusiveToAll = True
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 9
        InitializeIPConfigData.Item(7) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 8
        ' ClassID sets no Switch, so it keeps the default left by the reset. It carries
        ' ExemptFromExclusiveToAll instead of the ExclusiveToAll flag that entries 0 through 7
        ' set.
        TempListviewItem.NameText = "ClassID"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
        TempListviewItem.QuoteIfSpace = True
        TempListviewItem.ExemptFromExclusiveToAll = True
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 10
        InitializeIPConfigData.Item(8) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 9
        ' Help sets no InputControlType, so it keeps the enum's default. It is the only entry here
        ' with ExecuteOnDBLClick and IsHelpItem, and it takes the help background colour instead
        ' of group 1.
        TempListviewItem.NameText = "Help"
        TempListviewItem.Switch = "/?"
        TempListviewItem.ExecuteOnDBLClick = True
        TempListviewItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        TempListviewItem.IsHelpItem = True
        ' SyntaxID runs 2 through 11 in slot order here, with Help last at 11; the Net_* tables
        ' give Help 2 instead.
        TempListviewItem.SyntaxID = 11
        InitializeIPConfigData.Item(9) = TempListviewItem


    End Function


End Module
