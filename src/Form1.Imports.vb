Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.XML
Imports System.Security.Permissions
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region
End Class
