' Declares the log list form that CreateNewChildLogList creates and maximizes.
Option Compare Text


Public Class frmLogList
End Class
