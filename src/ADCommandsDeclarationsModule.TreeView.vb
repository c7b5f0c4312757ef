' Declares one public TreeView field on this partial module, unassigned here.
Option Compare Text

Imports CommandXpress.Form1
Imports System.Windows.forms

Partial Module ADCommandsDeclarationsModule

    Public ADCommandsTree_ As TreeView

End Module
