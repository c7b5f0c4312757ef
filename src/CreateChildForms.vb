' Creates the log list child form into the shared LogListForm field, maximized and under a fixed
' name, but does not show it.
Option Compare Text

Imports Microsoft.Win32
Imports System.Drawing.Color
Imports System
Imports System.Security.Permissions
Imports System.Windows.Forms
Imports System.Reflection

Module CreateChildForms
    Public LogListForm As frmLogList

    Public Sub CreateNewChildLogList()
        ' Each call replaces the form held in LogListForm with a new one.
        LogListForm = New frmLogList

        With LogListForm
            .WindowState = FormWindowState.Maximized
            .Name = "CMDXPRESS_LOG_1"
        End With
    End Sub
End Module
