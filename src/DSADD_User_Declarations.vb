Option Compare Text

Imports System.IO
Imports System.Security.Cryptography
Imports System.Text.UnicodeEncoding
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Drawing.Text
Imports System.EventArgs
Imports System.Object
Imports System.IO.IsolatedStorage
Imports System.Reflection
Imports System.Runtime.InteropServices

Module DSADD_User_Declarations
''' <summary>
''' Fills the "DSADD User" node of the command tree with its 41 options, in the order they are
''' listed. It writes into a node that must already exist, because the parent arrays must already
''' reach Item(1), Item(0) and Item(5).
''' </summary>
Public Function InitializeDSADDUser() As CommandXpress.Form1.MyListviewItemsStruct

'Need To Init Collection
   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(5)
      ' The count has to match the ReDim below, where an upper bound of 40 gives slots 0 to 40,
      ' which is 41 items. Adding an option means raising both numbers together.
      .SubListviewItems.Count = 41
      .SubListviewItems.ExtractDataOfSelectedItemOnly = False
      .SubListviewItems.IsEndOfBranch = True
      ' Minus one means no option is selected yet, since valid slots start at zero.
      .SubListviewItems.CurrentlySelectedItem = -1
      .SubListviewItems.ParentName = "DSADD User"
      ' ReDim without Preserve discards any items already under this node, so it has to come
      ' before the item blocks below. Calling the function again starts the list over from empty.
      ReDim .SubListviewItems.Item(40)
   End With


     
   ' This is the only item with no Switch and the only one marked IsRequired, so its value goes in
   ' without a switch name in front.
   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(5).SubListviewItems.Item(0)
      .NameText = "UserDN"
      ' Every item's Index equals its slot number. Inserting an option in the middle means
      ' renumbering the Index of every later item.
      .Index = 0
      .InputControlType = 1
      ' The background colour groups the options. Group 1 covers slots 0 to 10, group 2 covers 11
      ' to 27, group 3 covers 28 to 33, group 4 covers 34 to 37, group 5 covers 38 and 39, and the
      ' help item has its own colour.
      .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 3
      .IsRequired = True
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(1)
      .NameText = "SamName"  'The meaningful name of the command switch
      .Switch = "-samid"
      .Index = 1
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 4
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(2)
      .NameText = "UserPrincipalName"     'The meaningful name of the command switch
      .Switch = "-upn"
      .Index = 2
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 5
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(3)
      .NameText = "FirstName"  'The meaningful name of the command switch
      .Switch = "-fn"
      .Index = 3
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 6
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(4)
      .NameText = "MiddleInitial"  'The meaningful name of the command switch
      .Switch = "-mi"
      .Index = 4
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 7
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(5)
      .NameText = "LastName"  'The meaningful name of the command switch
      .Switch = "-ln"
      .Index = 5
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 8
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(6)
      .NameText = "DisplayName"   'The meaningful name of the command switch
      .Switch = "-display"
      .Index = 6
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 9
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(7)
      .NameText = "EmployeeID"   'The meaningful name of the command switch
      .Switch = "-empid"
      .Index = 7
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 10
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(8)
      .NameText = "Password"    'The meaningful name of the command switch
      .Switch = "-pwd"
      .Index = 8
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 11
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
       SubListviewItems.Item(5).SubListviewItems.Item(9)
      .NameText = "Description"    'The meaningful name of the command switch
      .Switch = "-desc"
      .Index = 9
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 12
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(10)
      .NameText = "GroupMembership"   'The meaningful name of the command switch
      .Switch = "-memberof"
      .Index = 10
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 13
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(11)
      .NameText = "Office"    'The meaningful name of the command switch
      .Switch = "-office"
      .Index = 11
      .InputControlType = 1
      ' This is the first item of colour group 2.
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 14
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(12)
      .NameText = "PhoneNumber"    'The meaningful name of the command switch
      .Switch = "-tel"
      .Index = 12
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 15
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(13)
      .NameText = "Email"    'The meaningful name of the command switch
      .Switch = "-email"
      .Index = 13
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 16
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(14)
      .NameText = "HomePhone"    'The meaningful name of the command switch
      .Switch = "-hometel"
      .Index = 14
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 17
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(15)
      .NameText = "PagerNumber"    'The meaningful name of the command switch
      .Switch = "-pager"
      .Index = 15
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 18
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(16)
      .NameText = "CellPhoneNumber"     'The meaningful name of the command switch
      .Switch = "-mobile"
      .Index = 16
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 19
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(17)
      .NameText = "FaxNumber"    'The meaningful name of the command switch
      .Switch = "-fax"
      .Index = 17
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 20
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(18)
       .NameText = "IPPhoneNumber"    'The meaningful name of the command switch
      .Switch = "-iptel"
      .Index = 18
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 21
   End With


   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
       SubListviewItems.Item(5).SubListviewItems.Item(19)
      '-webpg    String   User's website
      .NameText = "WebPage"   'The meaningful name of the command switch
      .Switch = "-webpg"
      .Index = 19
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 22
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(20)
      .NameText = "Title"   'The meaningful name of the command switch
      .Switch = "-title"
      .Index = 20
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 23
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(21)
      .NameText = "Department"    'The meaningful name of the command switch
      .Switch = "-dept"
      .Index = 21
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 24
   End With
   
   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(22)
      .NameText = "Company"   'The meaningful name of the command switch
      .Switch = "-company"
      .Index = 22
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 25
   End With


   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(23)
      .NameText = "Manager" 'The meaningful name of the command switch
      .Switch = "-mgr"
      .Index = 23
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 26
   End With

'Directory Open Cmd

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(24)
      .NameText = "HomeDirectory" 'The meaningful name of the command switch
      .Switch = "-hmdir"
      .Index = 24
      ' Only the three path options, HomeDirectory, ProfilePath and ScriptPath, set
      ' BrowseDialogType, all to 3. The other items leave it unset.
      .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 27
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(25)
      .NameText = "HomeDrive" 'The meaningful name of the command switch
      .Switch = "-hmdrv"
      .Index = 25
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 28
   End With

      With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
           SubListviewItems.Item(5).SubListviewItems.Item(26)
         .NameText = "ProfilePath" 'The meaningful name of the command switch
         .Switch = "-profile"
         .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
         .Index = 26
         .InputControlType = 1
         .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
         .QuoteIfSpace = True
         .SyntaxID = 29
      End With

      With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
           SubListviewItems.Item(5).SubListviewItems.Item(27)
         .NameText = "ScriptPath" 'The meaningful name of the command switch
         .Switch = "-loscr"
         .Index = 27
         .InputControlType = 1
         .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
         .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
         .QuoteIfSpace = True
         .SyntaxID = 30
      End With



   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(28)
      .NameText = "MustChangePWD" 'The meaningful name of the command switch
      .Switch = "-mustchpwd"
      ' The yes or no flags all take their choices from the shared yesNoCombo_ list and use input
      ' control type 4, the same type the format item uses for its own list.
      .ComboBoxItems = yesNoCombo_
      .Index = 28
      .InputControlType = 4
      ' This is the first item of colour group 3, the password and account flags.
      .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 31
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(29)
      .NameText = "CanChangePWD"
      .Switch = "-canchpwd"
      .ComboBoxItems = yesNoCombo_
      .Index = 29
      .InputControlType = 4
      .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
      .QuoteIfSpace = True 
      .SyntaxID = 32
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(30)
      .NameText = "ReversiblePassword" 'The meaningful name of the command switch
      .Switch = "-reversiblepwd"
      .ComboBoxItems = yesNoCombo_
      .Index = 30
      .InputControlType = 4
      .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 33
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(31)
      .NameText = "PWDNeverExpires" 'The meaningful name of the command switch
      .Switch = "-pwdneverexpires"
      .ComboBoxItems = yesNoCombo_
      .Index = 31
      .InputControlType = 4
      .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 34
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(32)
      .NameText = "AccountExpires" 'The meaningful name of the command switch
      .Switch = "-acctexpires"
      .Index = 32
      ' Unlike its neighbours, AccountExpires is a typed value, so it uses input type 1 and has no
      ' combo list.
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 35
   End With


   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(33)
      .NameText = "AccountDisabled" 'The meaningful name of the command switch
      .Switch = "-disabled"
      .ComboBoxItems = yesNoCombo_
      .Index = 33
      .InputControlType = 4
      .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 36
   End With

With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(34)
      .NameText = "Server" 'The meaningful name of the command switch
      .Switch = "-s"
      .Index = 34
      .InputControlType = 1
      ' Server and Domain each name the other's switch in ExclusiveList, so the two are set up as
      ' a pair. Changing either Switch means updating the other item's ExclusiveList to match.
      .ExclusiveList = "-d-"
      .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 36
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(35)
      .NameText = "Domain" 'The meaningful name of the command switch
      .Switch = "-d"
      .Index = 35
      .InputControlType = 1
      ' This mirrors Server's "-d-" and points back at "-s".
      .ExclusiveList = "-s-"
      .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 37
   End With

  
   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(36)
        .NameText = "RemoteUserName" 'The meaningful name of the command switch
      .Switch = "-u"
      .Index = 36
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 38
   End With

   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(37)
      .NameText = "RemotePassword" 'The meaningful name of the command switch
      .Switch = "-p"
      .Index = 37
      .InputControlType = 1
      .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
      .QuoteIfSpace = True
      .SyntaxID = 39
   End With

  
   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(38)
      .NameText = "QuietMode" 'The meaningful name of the command switch
      .Switch = "-q"
      .Index = 38
      ' QuietMode is the only item with input type 2. It sets no QuoteIfSpace, so it is written
      ' without a value that would need quoting.
      .InputControlType = 2
      .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
      .SyntaxID = 40
   End With

   
   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(39)
      .NameText = "Input/OutputFormat" 
      ' The Switch is left empty on purpose. ForceTextValueAsSwitch is set, and each combo entry
      ' below carries its own switch, "-uc", "-uco" or "-uci".
      .Switch = ""
      .Index = 39
      .InputControlType = 4
      .ForceTextValueAsSwitch = True
      .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
      .SyntaxID = 41
  

      ' This item builds its own list instead of using yesNoCombo_. An upper bound of 2 gives
      ' entries 0 to 2, so Count must be 3. A new format entry needs both numbers raised.
      ReDim .ComboBoxItems.Item(2)
      .ComboBoxItems.Count = 3
      .ComboBoxItems.Item(0).NameText = "UC"
      .ComboBoxItems.Item(0).Switch = "-uc"

      .ComboBoxItems.Item(1).NameText = "UCO"
      .ComboBoxItems.Item(1).Switch = "-uco"

      .ComboBoxItems.Item(2).NameText = "UCI"
      .ComboBoxItems.Item(2).Switch = "-uci"
   End With

   
   With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0). _
        SubListviewItems.Item(5).SubListviewItems.Item(40)
      .NameText = "Help" 'The meaningful name of the command switch
      .Switch = "/?"
      .Index = 40
      ' The help item sets no InputControlType or QuoteIfSpace. It is flagged as the help entry
      ' and acts on a double click.
      .ExecuteOnDBLClick = True
      .IsHelpItem = True
      ' The help item uses its own colour and stays in the last slot, 40, which sets the upper
      ' bound of the ReDim above.
      .PermanentBgColor = globalHelpItemBackgroundColor_
      .SyntaxID = 42
   End With

End Function
End Module
