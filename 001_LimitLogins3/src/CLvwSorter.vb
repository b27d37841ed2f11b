''' <summary>
''' Sorts a ListView's items by one column, read as text, date or number.
''' </summary>
Public Class CLvwSorter
    Implements IComparer

    Public Enum colType
        eAlphaNumeric
        eDate
        eNumeric
    End Enum

    Private intColumn As Integer
    Private typColumn As colType
    Private ordSort As SortOrder

    Public Sub New(ByVal Column As Integer, ByVal ColumnType As colType, ByVal Order As SortOrder)
        intColumn = Column
        typColumn = ColumnType
        ordSort = Order
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim strX As String = CType(x, ListViewItem).SubItems(intColumn).Text
        Dim strY As String = CType(y, ListViewItem).SubItems(intColumn).Text
        Dim intResult As Integer
        If typColumn = colType.eDate And IsDate(strX) And IsDate(strY) Then
            intResult = Date.Compare(CDate(strX), CDate(strY))
        ElseIf typColumn = colType.eNumeric And IsNumeric(strX) And IsNumeric(strY) Then
            intResult = CDbl(strX).CompareTo(CDbl(strY))
        Else
            intResult = String.Compare(strX, strY)
        End If
        If ordSort = SortOrder.Descending Then intResult = -intResult
        Return intResult
    End Function

End Class
