' Serializable session record holding its name, current category and list view items.
Partial Public Class Form1
    <Serializable()> Public Structure SessionStruct
        Public SessionName As String
        Public CurrentCategory As Integer
        Public MyCurrentListView As MyListviewItemsStruct
    End Structure
End Class
