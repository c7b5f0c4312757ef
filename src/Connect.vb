''' <summary>
''' Defines the twelve attribute rows for the connect command: server and target-server rows,
''' register and message rows each followed by binary and octet format switches, a message-seconds
''' value, and ping timeout and ping-server options. Labels and switch strings come from the private
''' constants at the top, and the same switch text is reused by more than one row.
''' InitializeConnectData writes each row straight into array slot N, advancing N and SyntaxID in
''' step so slot k gets Index k and SyntaxID k + 1.
''' </summary>
Module Connect

    ' The labels the user sees, and the switches the command line gets.
    Private Const CONNECT_SERVER As String = "Server"
    Private Const CONNECT_SERVERREGISTER As String = "ServerRegister"
    Private Const CONNECT_SERVERREGISTER_BINARY_DATA As String = "ServerRegisterBinaryData"
    Private Const CONNECT_SERVERREGISTER_STRING_OCTET As String = "ServerRegisterStringOctet"
    Private Const CONNECT_TARGETSERVER As String = "TargetServer"
    Private Const CONNECT_MESSAGE_STRING As String = "MessageString"
    Private Const CONNECT_MESSAGE_BINARY_DATA As String = "MessageBinaryData"
    Private Const CONNECT_MESSAGE_STRING_OCTET As String = "MessageStringOctet"
    Private Const CONNECT_MESSAGESECONDS As String = "MessageSeconds"
    Private Const CONNECT_PING_STIMEOUT As String = "PingSTimeout"
    Private Const CONNECT_PING_SERVER As String = "PingServer"
    Private Const CONNECT_PING_TARGETSERVER As String = "PingTargetServer"
    ''' <summary>
    ''' /binary and /octet are each used by two rows, once after ServerRegister and once after
    ''' MessageString, so a row cannot be told apart by its Switch alone; NameText and Index differ.
    ''' </summary>
    Private Const CONNECT_SWITCH_BINARYDATA As String = "/binary"
    Private Const CONNECT_SWITCH_STRINGOCTET As String = "/octet"
    ''' <summary>
    ''' The two colon-ended switches (/seconds: and /stimeout:) belong to rows with input control
    ''' type 1, whereas the bare /binary, /octet and /server go to check-box rows.
    ''' </summary>
    Private Const CONNECT_STRING_MESSAGE_SECONDS As String = "/seconds:"
    Private Const CONNECT_SWITCH_PING_STIMEOUT As String = "/stimeout:"
    Private Const CONNECT_SWITCH_PING_SERVER As String = "/server"
    ' The format and ping-server items are switches alone: check boxes.
    Private Const CONNECT_State As Integer = InputControlTypeEnum.CheckBox

#Region "ATTRIBUTES STRUCTURE"

    Public Function InitializeConnectData() As Form1.MyListviewItemsStruct
        Dim Attributes As New Form1.MyListviewItemsStruct

        ' ReDim with upper bound 11 makes twelve slots, exactly one per block below; a thirteenth
        ' block would hit Item(12) and throw IndexOutOfRangeException unless this bound is raised.
        ReDim Attributes.Item(11) 'To speed up the population

        Attributes.ExtractDataOfSelectedItemOnly = False
        ' -1 is below slot 0, so it points at no row.
        Attributes.CurrentlySelectedItem = -1

        Dim Attribute As New Form1.MyListviewItemStruct

        Dim N As Int32
        ' N starts one below the first slot because every block increments it before use; after
        ' the last block N is 11.
        N = -1

        Dim i As Int32 'For neater assignments
        Dim SyntaxID As Int32 = 1 'This is incremented sequentially.

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        ' The With block sets fields on the slot the ReDim created, rather than building a
        ' separate variable and copying it in.
        With Attributes.Item(N)
            i = N 'For neater assignments

            .Index = i
            .NameText = CONNECT_SERVER

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            ' The first row takes SyntaxID 1; the increment after it hands 2 to the next block, so
            ' inserting a block shifts every later SyntaxID by one.
            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        Dim Server As Form1.MyListviewItemStruct = Form1.InitializeMylisviewItemStruct
        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i
            .NameText = CONNECT_SERVERREGISTER
            ' ServerRegister uses the literal 2 for InputControlType while the format switches
            ' below use CONNECT_State; it sets no Switch.
            .InputControlType = 2

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i

            .NameText = CONNECT_SERVERREGISTER_BINARY_DATA
            .Switch = CONNECT_SWITCH_BINARYDATA
            .InputControlType = CONNECT_State

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i

            .NameText = CONNECT_SERVERREGISTER_STRING_OCTET
            .Switch = CONNECT_SWITCH_STRINGOCTET
            .InputControlType = CONNECT_State

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N 'For neater assignments

            .Index = i
            ' TargetServer, like Server, sets neither Switch nor InputControlType, so both keep
            ' whatever defaults the new slot had.
            .NameText = CONNECT_TARGETSERVER

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N 'For neater assignments

            .Index = i
            .NameText = CONNECT_MESSAGE_STRING
            .InputControlType = 1

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i

            .NameText = CONNECT_MESSAGE_BINARY_DATA
            ' Same switch text as slot 2, but placed after MessageString so it sits in the message
            ' group.
            .Switch = CONNECT_SWITCH_BINARYDATA
            .InputControlType = CONNECT_State

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i

            .NameText = CONNECT_MESSAGE_STRING_OCTET
            .Switch = CONNECT_SWITCH_STRINGOCTET
            .InputControlType = CONNECT_State

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i

            .NameText = CONNECT_MESSAGESECONDS
            .Switch = CONNECT_STRING_MESSAGE_SECONDS
            .InputControlType = 1

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i

            .NameText = CONNECT_PING_STIMEOUT
            .Switch = CONNECT_SWITCH_PING_STIMEOUT
            .InputControlType = 1

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i

            .NameText = CONNECT_PING_SERVER
            .Switch = CONNECT_SWITCH_PING_SERVER
            .InputControlType = CONNECT_State

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        '----------------------------------------------------------------------------------------------------------------------
        N = N + 1
        With Attributes.Item(N)
            i = N

            .Index = i

            .NameText = CONNECT_PING_TARGETSERVER
            ' PingTargetServer has no Switch; its only prefix is the TextboxOnlySwitch ':'.
            .TextboxOnlySwitch = ":"
            .InputControlType = 1

            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = SyntaxID
            SyntaxID += 1
        End With

        ' N is the last filled slot, so Count = N + 1; with twelve blocks that is 12, matching the
        ' ReDim bound of 11.
        Attributes.Count = N + 1

        Return Attributes

    End Function

#End Region

End Module
