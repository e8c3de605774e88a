''' <summary>
''' Records named time markers in an in-memory list and turns them into a timing report. The
''' constructor stores a "*Create" marker, fnSetPoint appends more, and fnGetReportText and
''' fnGetTotalMilliseconds each append an "END" marker before reading the list. Because of that,
''' every report or total call adds another END entry, so repeated calls measure up to the latest
''' call.
''' </summary>
Public Class DF_TESTER
    Sub New()
        Dim stMemo As stStopPoint
        With stMemo
            .strMemo = "*Create"
            .dtTimePoint = Now
        End With
        ' The constructor entry sits at index 0 and is the baseline for the first delta and for
        ' every total.
        Me.arlStopPoint.Add(stMemo)
    End Sub
    ''' <summary>
    ''' Holds stStopPoint values in insertion order; entries are only ever added.
    ''' </summary>
    Private arlStopPoint As New ArrayList
    Private Structure stStopPoint
        Public strMemo As String
        Public dtTimePoint As Date
    End Structure

    Sub fnSetPoint(ByVal strMemo As String)
        Try
            Dim stMemo As stStopPoint
            With stMemo
                .strMemo = strMemo
                .dtTimePoint = Now
            End With
            Me.arlStopPoint.Add(stMemo)
        Catch err As Exception
            Call DF.fnErrorReportNcontrol("DF_TESTER::fnSetPoint", err)
        Finally
        End Try
    End Sub

    Sub fnShowReport()
        MsgBox(fnGetReportText, MsgBoxStyle.Information)
    End Sub

    Function fnGetReportText() As String
        ' This adds an entry, so calling the report twice adds two END rows.
        Call Me.fnSetPoint("END")
        Dim strRep As String = ""
        Dim stStart As stStopPoint
        Dim stEnd As stStopPoint
        Dim i As Integer
        Try
            For i = 0 To Me.arlStopPoint.Count - 1
                ' Index 0 has no predecessor, so it pairs with itself and its row prints "Start"
                ' instead of a delta.
                If i = 0 Then
                    stStart = arlStopPoint.Item(0)
                Else
                    stStart = arlStopPoint.Item(i - 1)
                End If
                stEnd = arlStopPoint(i)
                If i = 0 Then
                    strRep = strRep & (stEnd.strMemo & ":" & stEnd.dtTimePoint.ToLongTimeString & vbTab & "//걸린시간(밀리초):" & "Start" & vbCrLf)
                Else
                    ' Each delta is measured from the previous marker; markers at 10:00:00.000 and
                    ' 10:00:00.250 print 250.
                    strRep = strRep & (":" & stEnd.strMemo & ":" & stEnd.dtTimePoint.ToLongTimeString & vbTab & "//걸린시간(밀리초):" & stEnd.dtTimePoint.Subtract(stStart.dtTimePoint).TotalMilliseconds & vbCrLf)
                End If
            Next
            ' The total spans from the constructor entry to the END entry just added.
            If Me.arlStopPoint.Count > 1 Then
                stStart = Me.arlStopPoint.Item(0)
                stEnd = Me.arlStopPoint.Item(Me.arlStopPoint.Count - 1)
                strRep = strRep & vbCrLf & "**총시간(밀리초):" & stEnd.dtTimePoint.Subtract(stStart.dtTimePoint).TotalMilliseconds & vbCrLf
            End If

        Catch err As Exception
            Call DF.fnErrorReportNcontrol("DF_TESTER::fnShowReport", err)
        Finally
        End Try

        Return strRep
    End Function

    ''' <summary>
    ''' On an exception the function returns the Double default of 0.
    ''' </summary>
    Function fnGetTotalMilliseconds() As Double
        Call Me.fnSetPoint("END")
        Try
            Dim stStart As stStopPoint
            Dim stEnd As stStopPoint
            If Me.arlStopPoint.Count > 1 Then
                stStart = Me.arlStopPoint.Item(0)
                stEnd = Me.arlStopPoint.Item(Me.arlStopPoint.Count - 1)
                fnGetTotalMilliseconds = stEnd.dtTimePoint.Subtract(stStart.dtTimePoint).TotalMilliseconds
            End If

        Catch err As Exception
            Call DF.fnErrorReportNcontrol("DF_TESTER::fnGetTotalMilliseconds", err)
        Finally
        End Try
    End Function

End Class
