Option Explicit On
''' <summary>
''' ListViewの項目の並び替えに使用するクラス
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer

    ''' <summary>
    ''' 比較する方法
    ''' </summary>
    Public Enum ComparerMode
        [String]
    End Enum

    ''' <summary>
    ''' Starts at 0, which is the item's own text, as SubItems(0) holds it.
    ''' </summary>
    Private _column As Integer

    ''' <summary>
    ''' 並び替えるListView列の番号。今と同じ列を設定すると、昇順と降順が入れ替わる
    ''' </summary>
    Public Property Column() As Integer
        Get
            Return _column
        End Get
        Set(ByVal Value As Integer)
            ' Setting the current column again flips the order. With column 2 ascending, Column =
            ' 2 makes it descending, while Column = 3 keeps it ascending. SortOrder.None is left
            ' as it is.
            If _column = Value Then
                If Order = SortOrder.Ascending Then
                    Order = SortOrder.Descending
                ElseIf Order = SortOrder.Descending Then
                    Order = SortOrder.Ascending
                End If
            End If
            _column = Value
        End Set
    End Property

    ''' <summary>
    ''' 昇順か降順か
    ''' </summary>
    Public Property Order() As SortOrder

    ''' <summary>
    ''' 列ごとの並び替えの方法
    ''' </summary>
    Public Property ColumnModes() As ComparerMode()

    ''' <summary>
    ''' xがyより小さいときはマイナスの数、大きいときはプラスの数、同じときは0を返す
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        ' Compares the two rows' text in the chosen column with String.Compare, which follows the
        ' current culture.
        Dim result As Integer = String.Compare(CType(x, ListViewItem).SubItems(_column).Text, CType(y, ListViewItem).SubItems(_column).Text)
        If Order = SortOrder.Descending Then
            result = -result
        ElseIf Order = SortOrder.None Then
            ' Order starts as SortOrder.None, so until it is set every pair compares equal.
            result = 0
        End If
        Return result
    End Function
End Class
