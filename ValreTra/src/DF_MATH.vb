Imports System.Windows.Forms

Public Module DF_MATH
    ''' <summary>
    ''' Each element is converted to Integer at run time: 2.6 becomes 3, and a non-numeric element
    ''' or one outside Integer range throws, with nothing here to catch it.
    ''' </summary>
    Public Function fnGetMaxValue(ByVal MyArray As System.Array) As Integer
        ' An empty array, or one whose elements are all below -100000, returns -100000; for {3, 7,
        ' -2} the result is 7.
        Dim intMaxValue As Integer = -100000
        Dim intTempValue As Integer

        For Each intTempValue In MyArray
            If intMaxValue < intTempValue Then
                intMaxValue = intTempValue
            End If
        Next

        Return intMaxValue
    End Function

End Module
''' <summary>
''' This class is an implementation of the 'IComparer' interface.
''' </summary>
Public Class ListViewColumnSorter
    Implements System.Collections.IComparer

    ''' Specifies the column to be sorted
    Private ColumnToSort As Integer
    ''' Specifies the order in which to sort (i.e. 'Ascending').
    Private OrderOfSort As SortOrder
    ''' Case insensitive comparer object
    Private ObjectCompare As CaseInsensitiveComparer

    ''' <summary>
    ''' Class constructor. Initializes various elements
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
    ''' This method is inherited from the IComparer interface.
    ''' It compares the two objects passed using a case
    ''' insensitive comparison.
    ''' </summary>
    ''' <param name="x">First object to be compared</param>
    ''' <param name="y">Second object to be compared</param>
    ''' <returns>The result of the comparison. "0" if equal,
    ''' negative if 'x' is less than 'y' and positive if 'x' is
    ''' greater than 'y'.</returns>
    Public Function Compare(ByVal x As Object, ByVal y As Object) _
        As Integer Implements System.Collections.IComparer.Compare
        Dim compareResult As Integer
        Dim lbSubItemCount1 As Integer = 0
        Dim lbSubItemCount2 As Integer = 0

        Try

            ' Compare the two items
            Dim listviewX As ListViewItem
            Dim listviewY As ListViewItem
            listviewX = CType(x, ListViewItem)
            listviewY = CType(y, ListViewItem)

            lbSubItemCount1 = listviewX.SubItems.Count
            lbSubItemCount2 = listviewY.SubItems.Count

            ' When the column is missing from both items, the stored column is reset to 0 and
            ' stays 0 for later comparisons and SortColumn reads.
            If ColumnToSort > lbSubItemCount1 - 1 And ColumnToSort > lbSubItemCount2 - 1 Then
                ColumnToSort = 0
            End If
            ' Both cells must parse as numbers once commas are removed; otherwise dates are tried,
            ' then case-insensitive text.
            If IsNumeric(listviewX.SubItems(ColumnToSort).Text.Replace(",", "")) And IsNumeric(listviewY.SubItems(ColumnToSort).Text.Replace(",", "")) Then
                ' Equal numbers return 0; "1,200" against "950" compares 1200 with 950.
                compareResult = CDbl(listviewX.SubItems(ColumnToSort).Text.Replace(",", "")).CompareTo(CDbl(listviewY.SubItems(ColumnToSort).Text.Replace(",", "")))
            ElseIf IsDate(listviewX.SubItems(ColumnToSort).Text) And IsDate(listviewY.SubItems(ColumnToSort).Text) Then
                ' Equal dates also return 0.
                compareResult = Date.Compare(CDate(listviewX.SubItems(ColumnToSort).Text), CDate(listviewY.SubItems(ColumnToSort).Text))
            Else
                compareResult = ObjectCompare.Compare(listviewX.SubItems(ColumnToSort).Text, listviewY.SubItems(ColumnToSort).Text)
            End If

            ' Calculate correct return value based on object comparison
            If (OrderOfSort = SortOrder.Ascending) Then
                ' Ascending sort is selected, return normal result of compare operation
                Return compareResult
            ElseIf (OrderOfSort = SortOrder.Descending) Then
                ' Descending sort is selected, return negative result of compare operation
                Return (-compareResult)
            Else
                ' Return '0' to indicate they are equal
                Return 0
            End If

        Catch ex As Exception
            fnErrorReportNcontrol("DF_LIST:ListViewAutoSort::Compare2", ex, ColumnToSort & "/" & lbSubItemCount1 & "/" & lbSubItemCount2)
            ' A column missing from only one item, or any other failure, is reported and the pair
            ' is treated as equal.
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Gets or sets the number of the column to which to apply the sorting
    ''' operation (Defaults to '0').
    ''' </summary>
    Public Property SortColumn() As Integer
        Set(ByVal Value As Integer)
            ColumnToSort = Value
        End Set
        Get
            Return ColumnToSort
        End Get
    End Property

    ''' <summary>
    ''' Gets or sets the order of sorting to apply (for example, 'Ascending' or 'Descending').
    ''' </summary>
    Public Property Order() As SortOrder
        Set(ByVal Value As SortOrder)
            OrderOfSort = Value
        End Set
        Get
            Return OrderOfSort
        End Get
    End Property

End Class
