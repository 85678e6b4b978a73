' The list view of the Breaks and Statistics dialogs, and the comparer that sorts it by a
' clicked column.
Namespace TSSFL.UIControl

    Public Class TListView
        Inherits ListView
    End Class

    ''' <summary>
    ''' Compares two rows by the text of one column: as numbers when both are numbers, as dates
    ''' when both are dates, else as text; Descending reverses the order.
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer

        Private ReadOnly _column As Integer
        Private ReadOnly _order As SortOrder

        Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
            _column = column
            _order = order
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim a As String = CType(x, ListViewItem).SubItems(_column).Text
            Dim b As String = CType(y, ListViewItem).SubItems(_column).Text
            Dim na, nb As Double
            Dim da, db As Date
            Dim result As Integer
            If Double.TryParse(a, na) AndAlso Double.TryParse(b, nb) Then
                result = na.CompareTo(nb)
            ElseIf Date.TryParse(a, da) AndAlso Date.TryParse(b, db) Then
                result = da.CompareTo(db)
            Else
                result = String.Compare(a, b, StringComparison.CurrentCultureIgnoreCase)
            End If
            If _order = SortOrder.Descending Then result = -result
            Return result
        End Function
    End Class

End Namespace
