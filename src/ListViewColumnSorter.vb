Imports System.Collections ' for IComparer 
Imports System.Windows.Forms ' for ListView etc

Public Class ListViewColumnSorter
    ' Implements the manual sorting of items by columns.
    Implements IComparer

    ''' <summary>
    ''' Order starts as None, so a sort does nothing until Order is set.
    ''' </summary>
    Public Sub New()
        ' Initialize the column to '0'.
        ColumnToSort = 0

        ' Initialize the sort order to 'none'.
        OrderOfSort = SortOrder.None

        ' Initialize the CaseInsensitiveComparer object.
        ObjectCompare = New CaseInsensitiveComparer()
    End Sub

    ''' <summary>
    ''' Compares the column's display text case-insensitively, so numbers sort as text: "10" comes
    ''' before "9". While Order is None every pair is equal.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        ' Perform the comparison our objects

        Dim listviewX As ListViewItem
        Dim listviewY As ListViewItem

        Dim compareResult As Integer

        ' Cast the objects to be compared to ListViewItem objects
        listviewX = CType(x, ListViewItem)
        ' Only ListViewItem objects can be compared; anything else fails this cast.
        listviewY = CType(y, ListViewItem)

        ' Compare the two items

        compareResult = ObjectCompare.Compare(listviewX.SubItems(ColumnToSort).Text, listviewY.SubItems(ColumnToSort).Text)

        ' Calculate correct return value based on object comparison
        If OrderOfSort = SortOrder.Ascending Then
            ' Ascending sort is selected, return compareResult
            Return compareResult
        ElseIf OrderOfSort = SortOrder.Descending Then
            ' Descending sort is selected, return negative compareResult
            Return (-compareResult)
        Else
            ' Return '0' to indicate they are equal
            Return 0
        End If
    End Function


    Public Property SortColumn() As Integer
        ' Gets or sets the number of the column to which to apply the sorting
        ' operation (Defaults to '0').        

        Get
            Return ColumnToSort
        End Get


        Set(ByVal value As Integer)
            ' Not range-checked. Compare indexes SubItems with this value, so every item needs at
            ' least SortColumn + 1 subitems or sorting throws.
            ColumnToSort = value
        End Set
    End Property

    Public Property Order() As SortOrder
        ' Gets or sets the order of sorting (e.g. 'Ascending', 'Descending').

        Get
            Return OrderOfSort
        End Get


        Set(ByVal value As SortOrder)
            OrderOfSort = value
        End Set
    End Property

    Private ColumnToSort As Integer
    Private OrderOfSort As SortOrder
    Private ObjectCompare As CaseInsensitiveComparer

End Class
