' Stand-in for part of the maker's shared library TSSFL (not served by any registry): the ListView
' the designers create and the comparer the task list sorts with.
Imports System.Globalization

Namespace TSSFL.UIControl

    Public Class TListView
        Inherits ListView
    End Class

    ''' <summary>
    ''' Sorts rows by one column: numbers such as "1,234.5" by value, a time whose sub-item Tag holds
    ''' it as "yyyy-MM-dd HH:mm:ss" ("-" when not set, sorting first) in time order, else by text.
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer

        Private ReadOnly _column As Integer
        Private ReadOnly _order As SortOrder

        Public Sub New(column As Integer, order As SortOrder)
            _column = column
            _order = order
        End Sub

        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim a As ListViewItem.ListViewSubItem = SubItemOf(x), b As ListViewItem.ListViewSubItem = SubItemOf(y)
            Dim result As Integer
            Dim na, nb As Double, ta, tb As Date
            If Double.TryParse(a.Text, NumberStyles.Number, CultureInfo.CurrentCulture, na) AndAlso
                Double.TryParse(b.Text, NumberStyles.Number, CultureInfo.CurrentCulture, nb) Then
                result = na.CompareTo(nb)
            ElseIf TimeOf(a, ta) AndAlso TimeOf(b, tb) Then
                result = ta.CompareTo(tb)
            Else
                result = String.Compare(a.Text, b.Text, StringComparison.CurrentCultureIgnoreCase)
            End If
            Return If(_order = SortOrder.Descending, -result, result)
        End Function

        ' A row still being filled may lack the column: it compares as empty text.
        Private Function SubItemOf(item As Object) As ListViewItem.ListViewSubItem
            Dim lvi As ListViewItem = DirectCast(item, ListViewItem)
            If _column < lvi.SubItems.Count Then Return lvi.SubItems(_column)
            Return New ListViewItem.ListViewSubItem()
        End Function

        ' The Tag holds the time the cell shows; a Tag that is some other value is not a time.
        Private Shared Function TimeOf(s As ListViewItem.ListViewSubItem, ByRef t As Date) As Boolean
            Dim tag As String = TryCast(s.Tag, String)
            If tag = "-" AndAlso s.Text = "-" Then
                t = Date.MinValue
                Return True
            End If
            Return Date.TryParseExact(tag, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, t) AndAlso
                s.Text.Contains(tag.Substring(11))
        End Function
    End Class

End Namespace
