' Builds the fixed list of option items for the shutdown command, which the system tools tree
' places under its ShutDown root, and keeps the list in two Static locals so it is built only once
' per run. The first call fills a fourteen-slot structure item by item, marks it as a branch end
' with ParentName Shutdown, then stores it and sets the flag. Every later call skips the block and
' hands back the stored structure. Unlike the page-file builders, which allocate 26 slots and trim
' with ReDim Preserve, this one sizes the array exactly up front. That means Count, the ReDim
' bound and each item's Index must be kept in step by hand.
Option Compare Text
Option Strict On
Option Explicit On 


Module Shutdown

    Public Function InitializeShutDownData() As Form1.MyListviewItemsStruct

        ' Static locals keep their values between calls, and together these two act as a
        ' build-once cache. ObjectInitialized stays False until the whole list is built, so if a
        ' step throws, the next call starts the build again from the beginning.
        Static ObjectInitialized As Boolean
        Static ObjectTreeStructure As Form1.MyListviewItemsStruct


        If ObjectInitialized = False Then

            'Assign values
            Dim TreeStructure As Form1.MyListviewItemsStruct
            ' The list is built in a local and handed to the Static only after every slot is
            ' filled, so ObjectTreeStructure is not assigned a partly filled list.
            TreeStructure = New Form1.MyListviewItemsStruct()

            'Set the array size to the exact number of objects you will add
            'in this instance. It needs to be a value of at least one
            TreeStructure.Count = 14
            ' Count is 14 and the upper bound is 13 because the array is zero-based: slots 0
            ' through 13 hold thirteen switches plus Help. Adding an item means raising both
            ' numbers and giving the new item the next Index and slot.
            ReDim TreeStructure.Item(13)
            TreeStructure.ExtractDataOfSelectedItemOnly = False
            ' IsEndOfBranch is True, as in the page-file option lists, and no item in this list is
            ' given SubListviewItems.
            TreeStructure.IsEndOfBranch = True
            ' -1 is the starting selection value that every builder in this document uses.
            TreeStructure.CurrentlySelectedItem = -1
            ' ParentName is set here but by none of the page-file builders.
            TreeStructure.ParentName = "Shutdown"

            Const SpaceItem = Asc(" ")
            Const QuoteItem = Asc("""")

            'Declare a dummy structure to be used as a holder
            'when loading actual structure with data
            'This is done for code clarity and maintenance
            Dim ShutDown_DisplayGUI As New Form1.MyListviewItemStruct()
            Dim Shutdown_LogOff As New Form1.MyListviewItemStruct()
            Dim Template_Shutdown As New Form1.MyListviewItemStruct()
            Dim Template_ShutdownAndRestart As New Form1.MyListviewItemStruct()
            Dim Template_AbortShutDown As New Form1.MyListviewItemStruct()
            Dim Template_ShutDownLocalComputerWithnorWarnTimeout As New Form1.MyListviewItemStruct()
            Dim Template_HybernateLocalComputer As New Form1.MyListviewItemStruct()
            Dim Template_DocumentUnexpectedShutdownReason As New Form1.MyListviewItemStruct()
            Dim Template_ForceCloseOpenAppWithShutdownRestart As New Form1.MyListviewItemStruct()
            Dim Template_HoldReasonForShutdownOrRestart As New Form1.MyListviewItemStruct()
            Dim Template_RestartShutDownTimeout As New Form1.MyListviewItemStruct()
            Dim Template_restartShutdownComment As New Form1.MyListviewItemStruct()
            Dim TemplateTargetComputer As New Form1.MyListviewItemStruct()
            Dim TempStructForHelp As New Form1.MyListviewItemStruct()

            'Description -i
            'Set ShutDown_DisplayGUI constants
            '************************************************************
            ShutDown_DisplayGUI.Index = 0
            ShutDown_DisplayGUI.NameText = "DisplayGUI"
            ShutDown_DisplayGUI.Switch = "-i"
            ' Each ExclusiveList entry wraps a switch in hyphens and the entries run together, so
            ' "-l--s-" names -l and -s. The lists are kept mutual: -i names -l, -s, -r, -a, -p, -h
            ' and -e, and each of those names -i back. Changing one list means changing its
            ' partners as well.
            ShutDown_DisplayGUI.ExclusiveList = "-l--s--r--a--p--h--e-"
            ShutDown_DisplayGUI.InputControlType = InputControlTypeEnum.CheckBox
            ' The group 1 colour marks the eight action switches that exclude one another; the
            ' items from slot 8 on use group 2.
            ShutDown_DisplayGUI.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' The action switches take SyntaxID 2 through 9 in slot order. The group 2 items
            ' further down do not follow slot order: -f in slot 11 takes 10, while -m, -t, -c and
            ' -d take 11 to 14, and Help takes 15.
            ShutDown_DisplayGUI.SyntaxID = 2
            ' Each item goes into the slot equal to its Index. The two numbers are written
            ' separately, so they must be kept matching by hand.
            TreeStructure.Item(0) = ShutDown_DisplayGUI

            'Description -l
            'Set Shutdown_LogOff constants
            '************************************************************
            Shutdown_LogOff = New Form1.MyListviewItemStruct()
            Shutdown_LogOff.Index = 1
            Shutdown_LogOff.NameText = "LogOff"
            Shutdown_LogOff.Switch = "-l"
            ' -l has the widest list. Besides the other seven action switches it also names -m and
            ' -d, and those two name only -l in return.
            Shutdown_LogOff.ExclusiveList = "-i--s--r--a--p--h--e--m--d-"
            Shutdown_LogOff.InputControlType = InputControlTypeEnum.CheckBox
            Shutdown_LogOff.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            Shutdown_LogOff.SyntaxID = 3
            TreeStructure.Item(1) = Shutdown_LogOff

            'Description -s
            'Set Template_Shutdown constants
            '************************************************************
            Template_Shutdown = New Form1.MyListviewItemStruct()
            Template_Shutdown.Index = 2
            Template_Shutdown.NameText = "Shutdown"
            Template_Shutdown.Switch = "-s"
            Template_Shutdown.InputControlType = InputControlTypeEnum.CheckBox
            Template_Shutdown.ExclusiveList = "-l--i--r--a--p--h--e-"
            Template_Shutdown.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            Template_Shutdown.SyntaxID = 4
            TreeStructure.Item(2) = Template_Shutdown


            'Description -r
            'Set Template_ShutdownAndRestart constants
            '************************************************************
            Template_ShutdownAndRestart = New Form1.MyListviewItemStruct()
            Template_ShutdownAndRestart.Index = 3
            Template_ShutdownAndRestart.NameText = "Shutdown&Restart"
            Template_ShutdownAndRestart.Switch = "-r"
            Template_ShutdownAndRestart.ExclusiveList = "-l--s--i--a--p--h--e-"
            Template_ShutdownAndRestart.InputControlType = InputControlTypeEnum.CheckBox
            Template_ShutdownAndRestart.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            Template_ShutdownAndRestart.SyntaxID = 5
            TreeStructure.Item(3) = Template_ShutdownAndRestart

            'Description -a
            'Set Template_AbortShutDown constants
            '************************************************************
            Template_AbortShutDown = New Form1.MyListviewItemStruct()
            Template_AbortShutDown.Index = 4
            Template_AbortShutDown.NameText = "AbortShutdown"
            Template_AbortShutDown.Switch = "-a"
            Template_AbortShutDown.ExclusiveList = "-l--s--r--i--p--h--e-"
            Template_AbortShutDown.InputControlType = InputControlTypeEnum.CheckBox
            Template_AbortShutDown.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            Template_AbortShutDown.SyntaxID = 6
            TreeStructure.Item(4) = Template_AbortShutDown


            'Description -p
            'Set Template_ShutDownLocalComputerWithnorWarnTimeout constants
            '************************************************************
            Template_ShutDownLocalComputerWithnorWarnTimeout = New Form1.MyListviewItemStruct()
            Template_ShutDownLocalComputerWithnorWarnTimeout.Index = 5
            Template_ShutDownLocalComputerWithnorWarnTimeout.NameText = "ShutdownLocalWithoutTimeoutOrWarning"
            Template_ShutDownLocalComputerWithnorWarnTimeout.Switch = "-p"
            Template_ShutDownLocalComputerWithnorWarnTimeout.ExclusiveList = "-l--s--r--a--i--h--e-"
            Template_ShutDownLocalComputerWithnorWarnTimeout.InputControlType = InputControlTypeEnum.CheckBox
            Template_ShutDownLocalComputerWithnorWarnTimeout.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            Template_ShutDownLocalComputerWithnorWarnTimeout.SyntaxID = 7
            TreeStructure.Item(5) = Template_ShutDownLocalComputerWithnorWarnTimeout

            'Description -h
            'Set Template_HybernateLocalComputer constants
            '************************************************************
            Template_HybernateLocalComputer = New Form1.MyListviewItemStruct()
            Template_HybernateLocalComputer.Index = 6
            Template_HybernateLocalComputer.NameText = "HybernateLocalComputer"
            Template_HybernateLocalComputer.Switch = "-h"
            Template_HybernateLocalComputer.ExclusiveList = "-l--s--r--a--p--i--e-"
            Template_HybernateLocalComputer.InputControlType = InputControlTypeEnum.CheckBox
            Template_HybernateLocalComputer.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            Template_HybernateLocalComputer.SyntaxID = 8
            TreeStructure.Item(6) = Template_HybernateLocalComputer

            'Description -e
            'Set Template_DocumentUnexpectedShutdownReason constants
            '************************************************************
            Template_DocumentUnexpectedShutdownReason = New Form1.MyListviewItemStruct()
            Template_DocumentUnexpectedShutdownReason.Index = 7
            Template_DocumentUnexpectedShutdownReason.NameText = "DocumentUnexpectedShutdownReason"
            Template_DocumentUnexpectedShutdownReason.Switch = "-e"
            Template_DocumentUnexpectedShutdownReason.ExclusiveList = "-l--s--r--a--p--h--i-"
            Template_DocumentUnexpectedShutdownReason.InputControlType = InputControlTypeEnum.CheckBox
            Template_DocumentUnexpectedShutdownReason.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            Template_DocumentUnexpectedShutdownReason.SyntaxID = 9
            TreeStructure.Item(7) = Template_DocumentUnexpectedShutdownReason


            'Description -m
            'Set TemplateTargetComputer constants
            '************************************************************
            TemplateTargetComputer = New Form1.MyListviewItemStruct()
            TemplateTargetComputer.Index = 8
            TemplateTargetComputer.NameText = "TargetComputer"
            TemplateTargetComputer.Switch = "-m"
            TemplateTargetComputer.ExclusiveList = "-l-"
            TemplateTargetComputer.InputControlType = InputControlTypeEnum.TextBox
            ' QuoteIfSpace is set only on the two free-text options, -m and -c.
            TemplateTargetComputer.QuoteIfSpace = True
            TemplateTargetComputer.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            TemplateTargetComputer.SyntaxID = 11
            TreeStructure.Item(8) = TemplateTargetComputer


            'Description -t 
            'Set Template_RestartShutDownTimeout constants
            '************************************************************
            Template_RestartShutDownTimeout = New Form1.MyListviewItemStruct()
            Template_RestartShutDownTimeout.Index = 9
            Template_RestartShutDownTimeout.NameText = "TimeOutPeriod"
            Template_RestartShutDownTimeout.Switch = "-t"
            ' -t has no ExclusiveList, so no action switch excludes it; the same holds for -c and
            ' -f.
            Template_RestartShutDownTimeout.InputControlType = InputControlTypeEnum.TextBox
            Template_RestartShutDownTimeout.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            Template_RestartShutDownTimeout.SyntaxID = 12
            TreeStructure.Item(9) = Template_RestartShutDownTimeout

            'Description -c
            'Set Template_restartShutdownComment constants
            '************************************************************
            Template_restartShutdownComment = New Form1.MyListviewItemStruct()
            Template_restartShutdownComment.Index = 10
            Template_restartShutdownComment.NameText = "Restart/ShutdownReasonComment"
            Template_restartShutdownComment.Switch = "-c"
            Template_restartShutdownComment.InputControlType = InputControlTypeEnum.TextBox
            Template_restartShutdownComment.QuoteIfSpace = True
            Template_restartShutdownComment.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            Template_restartShutdownComment.SyntaxID = 13
            TreeStructure.Item(10) = Template_restartShutdownComment

            'Description -f
            'Set Template_ForceCloseOpenAppWithShutdownRestart constants
            '************************************************************
            Template_ForceCloseOpenAppWithShutdownRestart = New Form1.MyListviewItemStruct()
            Template_ForceCloseOpenAppWithShutdownRestart.Index = 11
            Template_ForceCloseOpenAppWithShutdownRestart.NameText = "ForcedApplicationClosing"
            Template_ForceCloseOpenAppWithShutdownRestart.Switch = "-f"
            Template_ForceCloseOpenAppWithShutdownRestart.InputControlType = InputControlTypeEnum.CheckBox
            Template_ForceCloseOpenAppWithShutdownRestart.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            Template_ForceCloseOpenAppWithShutdownRestart.SyntaxID = 10
            TreeStructure.Item(11) = Template_ForceCloseOpenAppWithShutdownRestart

            'Description -d
            'Set Template_HoldReasonForShutdownOrRestart constants
            '************************************************************
            Template_HoldReasonForShutdownOrRestart = New Form1.MyListviewItemStruct()
            Template_HoldReasonForShutdownOrRestart.Index = 12
            Template_HoldReasonForShutdownOrRestart.NameText = "Restart/ShutdownReason"
            Template_HoldReasonForShutdownOrRestart.Switch = "-d"
            ' -d is a text box like -m but, unlike -m and -c, it is not given QuoteIfSpace.
            Template_HoldReasonForShutdownOrRestart.ExclusiveList = "-l-"
            Template_HoldReasonForShutdownOrRestart.InputControlType = InputControlTypeEnum.TextBox
            Template_HoldReasonForShutdownOrRestart.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            Template_HoldReasonForShutdownOrRestart.SyntaxID = 14
            TreeStructure.Item(12) = Template_HoldReasonForShutdownOrRestart


            'The object TempStructForHelp can be used for all help items
            'and is then assigned to the array with different properties
            'for unique data (ie.-name, switch and SyntaxID)
            'We need to instantiate again in order to clear data from
            'previous properties
            '************************************************************
            TempStructForHelp = New Form1.MyListviewItemStruct()
            ' Help takes the last slot, 13. It has no InputControlType and is flagged both as a
            ' help item and to run on double click, matching the Help items the page-file builders
            ' append.
            TempStructForHelp.Index = 13
            TempStructForHelp.NameText = "Help"
            TempStructForHelp.Switch = "/?"
            TempStructForHelp.ExecuteOnDBLClick = True
            TempStructForHelp.PermanentBgColor = globalHelpItemBackgroundColor_
            TempStructForHelp.IsHelpItem = True
            TempStructForHelp.SyntaxID = 15
            TreeStructure.Item(13) = TempStructForHelp

            'Set current state
            ObjectInitialized = True
            ' The flag and the stored list are set together at the end, after every slot is
            ' filled. The function then returns ObjectTreeStructure on this call and on every
            ' later one.
            ObjectTreeStructure = TreeStructure

        End If


        'Remember result with object variable
        InitializeShutDownData = ObjectTreeStructure



    End Function

End Module
