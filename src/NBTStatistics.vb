' Builds the option table for nbtstat as a Form1.MyListviewItemsStruct of eleven entries. These
' are two TextBox lookups, seven CheckBox switches, a RefreshInterval TextBox with no switch, and
' a Help entry. A new table is built on each call with no caching, through a scratch entry reset
' to Nothing before each item so that no flag leaks from one item to the next. No entry here sets
' QuoteIfSpace or ExclusiveToAll, and all entries but Help use the group 1 background colour.
Option Compare Text
Option Strict On
Option Explicit On

Module NBTStatistics
    Public Function InitializeNBTStatisticsData() As Form1.MyListviewItemsStruct

        ' Nothing resets the structure result to all defaults before its fields are set.
        InitializeNBTStatisticsData = Nothing
        InitializeNBTStatisticsData.Count = 11
        ' Upper bound Count - 1 = 10 gives slots 0 to 10, one per entry below, so Count and the
        ' number of assignments must change together.
        ReDim InitializeNBTStatisticsData.Item(InitializeNBTStatisticsData.Count - 1)
        InitializeNBTStatisticsData.ExtractDataOfSelectedItemOnly = False
        InitializeNBTStatisticsData.IsEndOfBranch = True
        InitializeNBTStatisticsData.CurrentlySelectedItem = -1
        InitializeNBTStatisticsData.ParentName = "Nbtstat"

        Dim TempListviewItem As Form1.MyListviewItemStruct = Nothing

        ' Switch strings keep their case as typed. Option Compare Text changes only how = and
        ' other comparisons behave, so under it "-a" and "-A", "-r" and "-R", or "-s" and "-S"
        ' would compare equal even though they are different switches here.
        TempListviewItem.Index = 0
        TempListviewItem.NameText = "RemoteName"
        TempListviewItem.Switch = "-a"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 2
        InitializeNBTStatisticsData.Item(0) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 1
        TempListviewItem.NameText = "IPAddress"
        TempListviewItem.Switch = "-A"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 3
        InitializeNBTStatisticsData.Item(1) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 2
        TempListviewItem.NameText = "ShowNameCache"
        TempListviewItem.Switch = "-c"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 4
        InitializeNBTStatisticsData.Item(2) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 3
        TempListviewItem.NameText = "ShowLocalNameTable"
        TempListviewItem.Switch = "-n"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 5
        InitializeNBTStatisticsData.Item(3) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 4
        TempListviewItem.NameText = "ShowResolvedNames"
        TempListviewItem.Switch = "-r"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 6
        InitializeNBTStatisticsData.Item(4) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 5
        TempListviewItem.NameText = "Reload"
        TempListviewItem.Switch = "-R"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 7
        InitializeNBTStatisticsData.Item(5) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 6
        TempListviewItem.NameText = "ReleaseRefresh"
        TempListviewItem.Switch = "-RR"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 8
        InitializeNBTStatisticsData.Item(6) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 7
        ' Only these two names carry the switch in parentheses, matching the case-distinct -s and
        ' -S switches.
        TempListviewItem.NameText = "(-s)ShowSessionsByName"
        TempListviewItem.Switch = "-s"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 9
        InitializeNBTStatisticsData.Item(7) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 8
        TempListviewItem.NameText = "(-S)ShowSessionsByIP"
        TempListviewItem.Switch = "-S"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.CheckBox
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 10
        InitializeNBTStatisticsData.Item(8) = TempListviewItem

        TempListviewItem = Nothing
        TempListviewItem.Index = 9
        ' RefreshInterval has no Switch, so its Switch stays at the default from the reset; it is
        ' a bare TextBox value among the switch entries.
        TempListviewItem.NameText = "RefreshInterval"
        TempListviewItem.InputControlType = Form1.InputControlTypeEnum.TextBox
        TempListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        TempListviewItem.SyntaxID = 11
        InitializeNBTStatisticsData.Item(9) = TempListviewItem


        TempListviewItem = Nothing
        TempListviewItem.Index = 10
        TempListviewItem.NameText = "Help"
        ' Help uses "/?" as in IPConfig, with ExecuteOnDBLClick and IsHelpItem set and no
        ' InputControlType. It takes SyntaxID 12, the last of the run 2 to 12 in slot order.
        TempListviewItem.Switch = "/?"
        TempListviewItem.ExecuteOnDBLClick = True
        TempListviewItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        TempListviewItem.IsHelpItem = True
        TempListviewItem.SyntaxID = 12
        InitializeNBTStatisticsData.Item(10) = TempListviewItem

    End Function
End Module
