' Stand-in for Microsoft.CLRAdmin.DataGridComboBox, the drop-down control Form1 hosts, which this
' machine lacks: a plain ComboBox, compiled into the main project.
Namespace Global.Microsoft.CLRAdmin
    Public Class DataGridComboBox
        Inherits System.Windows.Forms.ComboBox
    End Class
End Namespace
