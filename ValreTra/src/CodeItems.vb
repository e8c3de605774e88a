''' <summary>
''' Holds a display string, three string codes and an optional list of extra objects, so one
''' instance can carry its codes along while a list control shows its text through ToString. The
''' shared fnCtype overloads recover an instance from an untyped object or from the Tag of a
''' VistaList's first selected item.
''' </summary>
Public Class CodeItems
    Private strText As String = ""
    Private strCode As String = ""
    Private strCode2 As String = ""
    Private strCode3 As String = ""
    ''' <summary>
    ''' Created at declaration, so no constructor leaves it Nothing and CodeObject always returns a
    ''' list.
    ''' </summary>
    Private aryItem As New ArrayList

    Public Sub New()
        strText = ""
        strCode = ""
        strCode2 = ""
        strCode3 = ""
    End Sub

    Public Sub New(ByVal Name As String, ByVal ID As String)
        strText = Name
        strCode = ID
        strCode2 = ""
        strCode3 = ""
    End Sub

    Public Sub New(ByVal Name As String, ByVal ID As String, ByVal ID2 As String)
        strText = Name
        strCode = ID
        strCode2 = ID2
        strCode3 = ""
    End Sub

    Public Sub New(ByVal Name As String, ByVal ID As String, ByVal ID2 As String, ByVal ID3 As String)
        strText = Name
        strCode = ID
        strCode2 = ID2
        strCode3 = ID3
    End Sub

    ''' <summary>
    ''' The only constructor that fills the extra list, keeping the order passed; a call with
    ''' exactly four strings binds to the four-argument overload instead, leaving the list empty.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ID As String, ByVal ID2 As String, ByVal ID3 As String, ByVal ParamArray pa() As Object)
        strText = Name
        strCode = ID
        strCode2 = ID2
        strCode3 = ID3

        Dim obItem As Object

        Try

            For Each obItem In pa
                aryItem.Add(obItem)
            Next

        Catch ex As Exception


        Finally

        End Try

    End Sub

    Public Property TextData() As String
        Get
            Return strText
        End Get
        Set(ByVal Value As String)
            strText = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the same field as TextData, so a change through either one shows in the
    ''' other.
    ''' </summary>
    Public Property CodeAString() As String
        Get
            Return strText
        End Get
        Set(ByVal Value As String)
            strText = Value
        End Set
    End Property

    Public Property CodeData() As String
        Get
            Return strCode
        End Get
        Set(ByVal Value As String)
            strCode = Value
        End Set
    End Property

    Public Property CodeData2() As String
        Get
            Return strCode2
        End Get
        Set(ByVal Value As String)
            strCode2 = Value
        End Set
    End Property

    Public Property CodeData3() As String
        Get
            Return strCode3
        End Get
        Set(ByVal Value As String)
            strCode3 = Value
        End Set
    End Property

    Public ReadOnly Property CodeObject() As ArrayList
        Get
            Return aryItem
        End Get
    End Property

    ''' <summary>
    ''' For a two-item list, index 1 returns the second item and index 2 returns Nothing instead of
    ''' throwing.
    ''' </summary>
    Public ReadOnly Property CodeObject(ByVal intIndex As Integer) As Object
        Get

            If aryItem.Count > intIndex Then
                Return aryItem(intIndex)
            Else
                Return Nothing
            End If

        End Get
    End Property

    Public Overrides Function ToString() As String
        Return strText
    End Function

    Public Shared Function fnCtypeCodeItems(ByVal obItem As Object) As CodeItems
        Return fnCtype(obItem)
    End Function

    ''' <summary>
    ''' Compares the runtime type name, so only an object of exactly this type passes; Nothing,
    ''' other types and subclasses all give Nothing.
    ''' </summary>
    Public Shared Function fnCtype(ByVal obItem As Object) As CodeItems
        Dim obReturn As Object = Nothing

        If TypeName(obItem).ToString.ToUpper = "CODEITEMS" Then
            obReturn = CType(obItem, CodeItems)
        Else
            obReturn = Nothing
        End If

        Return obReturn
    End Function

    ''' <summary>
    ''' With no selection, or a first selected Tag of another type, the result is Nothing.
    ''' </summary>
    Public Shared Function fnCtype(ByVal lvList As VistaControls.VistaList) As CodeItems
        Dim obReturn As Object = Nothing

        If lvList.SelectedItems.Count = 0 Then Return Nothing

        If TypeName(lvList.SelectedItems(0).Tag).ToString.ToUpper = "CODEITEMS" Then
            obReturn = CType(lvList.SelectedItems(0).Tag, CodeItems)
        Else
            obReturn = Nothing
        End If

        Return obReturn
    End Function
End Class
