' Wraps a display string together with values that can be read by key or by position, backed
' either by a Hashtable filled from constructor arguments or by a DataRow. The constructor fixes
' which backing is used through blnDataRowTF, and every accessor branches on it. ToString returns
' the display string, and the shared fnCtype overloads recover an instance from an object or from
' a VistaList's first selected item.
Imports System.Collections
Public Class NcCode

    Private strText As String = ""
    Private aryItem As Hashtable
    ''' <summary>
    ''' Maps each position to its key in aryItem; since the keys are the positions as text, index 2
    ''' maps to key "2".
    ''' </summary>
    Private aryItemItemIndex As Hashtable
    Private drRow As DataRow
    Private blnDataRowTF As Boolean = False

    Public Sub New()
        strText = ""
        aryItem = New Hashtable
        aryItemItemIndex = New Hashtable
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParamArray pa() As Object)

        strText = Name

        Dim i As Integer = 0

        Try
            blnDataRowTF = False
            aryItem = New Hashtable
            aryItemItemIndex = New Hashtable

            Dim obItem As Object
            For Each obItem In pa
                aryItem.Add(i.ToString, obItem)
                aryItemItemIndex.Add(i, i.ToString)
                i = i + 1
            Next

        Catch ex As Exception


        Finally

        End Try

    End Sub

    ''' <summary>
    ''' The Hashtables are not created here, so in this mode the argument-free fnCode returns
    ''' Nothing and the keyed and indexed accessors read the row instead.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal dr As DataRow)
        strText = Name

        Try
            drRow = dr
            blnDataRowTF = True
        Catch ex As Exception


        Finally

        End Try

    End Sub

    Public Property fnText() As String
        Get
            Return strText
        End Get
        Set(ByVal Value As String)
            strText = Value
        End Set
    End Property

    Public ReadOnly Property fnCode() As Hashtable
        Get
            Return aryItem
        End Get
    End Property

    Public ReadOnly Property fnCodeRow() As DataRow
        Get
            Return drRow
        End Get
    End Property

    ''' <summary>
    ''' In Hashtable mode a missing key reads as Nothing, while the setter can only replace existing
    ''' keys and throws for new ones, so the key set stays as built. In DataRow mode the key is a
    ''' column name, a missing column throws, and writes go straight into the row passed to the
    ''' constructor.
    ''' </summary>
    Public Property fnCode(ByVal strKey As String) As Object
        Get
            If blnDataRowTF = False Then
                If aryItem.ContainsKey(strKey) Then
                    Return aryItem(strKey)
                Else
                    Return Nothing
                End If
            Else
                Try
                    Return drRow.Item(strKey)
                Catch ex As Exception
                    Throw ex
                End Try
            End If
        End Get
        Set(ByVal Value As Object)
            If blnDataRowTF = False Then
                If aryItem.ContainsKey(strKey) Then
                    aryItem(strKey) = Value
                Else
                    Throw New Exception("키가 존재하지 않습니다.")
                End If
            Else
                Try
                    drRow.Item(strKey) = Value
                Catch ex As Exception
                    Throw ex
                End Try
            End If
        End Set
    End Property

    ''' <summary>
    ''' Checks column names in DataRow mode and Hashtable keys otherwise, matching what the string
    ''' fnCode accessor will find.
    ''' </summary>
    Public ReadOnly Property fnCodeExists(ByVal strKey As String) As Boolean
        Get
            If blnDataRowTF = True Then
                If drRow.Table.Columns.Contains(strKey) = True Then
                    Return True
                Else
                    Return False
                End If
            Else
                If aryItem.ContainsKey(strKey) = True Then
                    Return True
                Else
                    Return False
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' In Hashtable mode fnCode(2) and fnCode("2") reach the same value, and a position past the
    ''' last one reads as Nothing but throws on write. In DataRow mode the index is a column
    ''' ordinal.
    ''' </summary>
    Public Property fnCode(ByVal intIndex As Integer) As Object
        Get
            If blnDataRowTF = True Then
                Return drRow.Item(intIndex)
            Else
                If aryItemItemIndex.ContainsKey(intIndex) Then
                    Return aryItem(aryItemItemIndex(intIndex))
                Else
                    Return Nothing
                End If
            End If
        End Get
        Set(ByVal Value As Object)
            If blnDataRowTF = False Then
                If aryItemItemIndex.ContainsKey(intIndex) Then
                    aryItem(aryItemItemIndex(intIndex)) = Value
                Else
                    Throw New Exception("인덱스의 범위가 벗어났습니다.")
                End If
            Else
                Try
                    drRow.Item(intIndex) = Value
                Catch ex As Exception
                    Throw ex
                End Try
            End If
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return strText
    End Function

    ''' <summary>
    ''' Matches the exact runtime type name, so subclasses and Nothing give Nothing.
    ''' </summary>
    Public Shared Function fnCtype(ByVal obItem As Object) As NcCode
        Dim obReturn As Object = Nothing

        If TypeName(obItem).ToString.ToUpper = "NCCODE" Then
            obReturn = CType(obItem, NcCode)
        Else
            obReturn = Nothing
        End If

        Return obReturn
    End Function

    Public Shared Function fnCtype(ByVal lvList As VistaControls.VistaList) As NcCode
        Dim obReturn As Object = Nothing

        If lvList.SelectedItems.Count = 0 Then Return Nothing

        If TypeName(lvList.SelectedItems(0).Tag).ToString.ToUpper = "NCCODE" Then
            obReturn = CType(lvList.SelectedItems(0).Tag, NcCode)
        Else
            obReturn = Nothing
        End If

        Return obReturn
    End Function
End Class
