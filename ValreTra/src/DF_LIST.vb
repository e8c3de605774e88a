Imports System.Drawing.Printing
Imports System.Windows.Forms

''' <summary>
''' One sorter instance is shared by every ListView passed in, so the remembered column and
''' direction carry over from one list to the next.
''' </summary>
Module DF_LIST
    ''' <summary>
    ''' ListView에서 ColumnClick 했을때 일어나는 Order를 변환해서 처리하는  Class
    ''' </summary>
    ''' <remarks></remarks>
    Private lvwColumnSorter As New ListViewColumnSorter()

    ''' <summary>
    ''' ListView의 코드 처리 (NControlLibrary Dll 사용) - 자동으로 Order 및 Sort 변환 됨, OrderConvertTF = True
    ''' </summary>
    ''' <param name="lvSorter"></param>
    ''' <param name="e"></param>
    ''' <param name="SortTF"></param>
    ''' <remarks>
    ''' With lvChildList이며
    ''' OrderConvert = True
    ''' </remarks>
    Public Sub ListViewAutoSort(ByVal lvSorter As ListView, ByVal e As System.Windows.Forms.ColumnClickEventArgs, ByVal SortTF As Boolean)
        ' Defaults to toggling the direction on repeated clicks.
        ListViewAutoSort(lvSorter, e, SortTF, True)
    End Sub

    ''' <summary>
    ''' ListView의 코드 처리 (NControlLibrary Dll 사용) (OrderConvert 가 False 일 경우에는 '사용' 여부에 따라서 Order가 변환 됨)
    ''' </summary>
    ''' <param name="lvSorter"></param>
    ''' <param name="e"></param>
    ''' <param name="SortTF"></param>
    ''' <param name="OrderConvertTF"></param>
    ''' <remarks>
    ''' With lvChildList이며
    ''' OrderConvertTF = False, blnAscendingTF = True
    ''' </remarks>
    Public Sub ListViewAutoSort(ByVal lvSorter As ListView, ByVal e As System.Windows.Forms.ColumnClickEventArgs, ByVal SortTF As Boolean, ByVal OrderConvertTF As Boolean)
        ' Defaults to starting a newly clicked column ascending.
        ListViewAutoSort(lvSorter, e, SortTF, OrderConvertTF, True)
    End Sub

    ''' <summary>
    ''' ListView의 코드 처리 (NControlLibrary Dll 사용) (OrderConvert 가 False 일 경우에는 '사용' 여부에 따라서 Order가 변환 됨)
    ''' </summary>
    ''' <param name="lvSorter"></param>
    ''' <param name="e"></param>
    ''' <param name="SortTF"></param>
    ''' <param name="OrderConvertTF"></param>
    ''' <remarks>
    ''' With lvChildList이며
    ''' OrderConvertTF = False, blnAscendingTF = True
    ''' </remarks>
    Public Sub ListViewAutoSort(ByVal lvSorter As ListView, ByVal e As System.Windows.Forms.ColumnClickEventArgs, ByVal SortTF As Boolean, ByVal OrderConvertTF As Boolean, ByVal blnAscendingTF As Boolean)
        Try
            lvSorter.ListViewItemSorter = lvwColumnSorter

            If SortTF = True Then
                ' SortColumn starts at 0, so the very first click on column 0 lands here, and
                ' toggling from None gives Ascending.
                If e.Column = lvwColumnSorter.SortColumn Then
                    ' Reverse the current sort direction for this column.
                    If OrderConvertTF = True Then
                        If lvwColumnSorter.Order = SortOrder.Ascending And OrderConvertTF = True Then
                            lvwColumnSorter.Order = SortOrder.Descending
                        Else
                            lvwColumnSorter.Order = SortOrder.Ascending
                        End If
                    Else
                        ' Without toggling, a repeated click always applies blnAscendingTF.
                        If blnAscendingTF = True Then
                            lvwColumnSorter.Order = SortOrder.Ascending
                        Else
                            lvwColumnSorter.Order = SortOrder.Descending
                        End If
                    End If
                Else
                    ' Set the column number and the default SortOrder.

                    ' Set the proper sort order to the column clicked on.
                    lvwColumnSorter.SortColumn = e.Column
                    If blnAscendingTF = True Then
                        lvwColumnSorter.Order = SortOrder.Ascending
                    Else
                        lvwColumnSorter.Order = SortOrder.Descending
                    End If
                End If
            Else
                ' With SortTF False only the column changes and the previous direction is kept;
                ' while the order is still None, Compare returns 0 for every pair.
                lvwColumnSorter.SortColumn = e.Column
            End If

            ' Perform the sort with these new sort options.
            lvSorter.Sort()

            ' Detaching the sorter after the sort means items added later are not placed by this
            ' comparer.
            lvSorter.ListViewItemSorter = Nothing

        Catch ex As Exception
            fnErrorReportNcontrol("DF_LIST:ListViewAutoSort", ex)

        Finally

        End Try
    End Sub

End Module
