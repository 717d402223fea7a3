''' <summary>
''' Границы выделения ячеек таблицы (GetSelectInfo, Form2.GridSelection.vb): строки и столбцы, Binded - выделение сплошное.
''' </summary>
Public Class SelectInfo
    Public StartRowIndex As Integer
    Public EndRowIndex As Integer
    Public StartColIndex As Integer
    Public EndColIndex As Integer
    Public Binded As Boolean
End Class

''' <summary>
''' Границы выделения по столбцам (GetSelectInfoC).
''' </summary>
Public Class SelectInfoCOL
    Public StartColIndex As Integer
    Public EndColIndex As Integer
    Public Binded As Boolean
End Class

''' <summary>
''' Границы выделения по строкам (GetSelectInfoR).
''' </summary>
Public Class SelectInfoROW
    Public StartRowIndex As Integer
    Public EndRowIndex As Integer
    Public Binded As Boolean
End Class
