' A Windows form for adding or editing one row of the Timetable table. The caller sets idx before
' showing the form: 0 means a new row, and a positive value loads that row's fields into the
' controls. On OK, the form rejects a division and period pair already used by another row. It
' then looks up the division's key in Timetable_TimeDiv and inserts or updates the row. One
' connection and one command are shared by all methods, and the connection is opened and closed
' around each operation.
Option Explicit On

Imports System.Data.SqlClient

Public Class frmTimeAdd

    '--------------------------------------------------------------------------------------------------------------------
    ' SQL : SQL Connection
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    ''' <summary>
    ''' This single command is reused for every query, so its parameter collection is cleared before
    ''' each new set of statements.
    ''' </summary>
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader
    '--------------------------------------------------------------------------------------------------------------------

    Public idx As Integer = 0
    ''' <summary>
    ''' If the lookup finds no matching division, this keeps its previous value, which starts at 0.
    ''' </summary>
    Private TimeDivIdx As Integer = 0

    Private Sub frmTeacherAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If idx > 0 Then
            initKey()
        End If
    End Sub

    Private Sub initKey()
        If idx > 0 Then
            Try
                strConn.Open()
                cmdSQL.CommandText = "SELECT timediv, timeorder, timestart, timeend FROM Timetable WHERE no=@idx "
                With cmdSQL.Parameters
                    .Clear()

                    .Add("@idx", SqlDbType.Int).Value = idx
                End With

                dr = cmdSQL.ExecuteReader
                If dr.HasRows Then
                    While dr.Read
                        cboTimediv.Text = dr.Item("timediv")
                        ' The period is stored as the combo box index, so a stored 2 selects the
                        ' third item.
                        cboTimeOrder.SelectedIndex = dr.Item("timeorder")
                        dtpTimeStart.Value = dr.Item("timestart")
                        dtpTimeEnd.Value = dr.Item("timeend")
                    End While
                End If
                dr.Close()
            Catch Ex As Exception
                Call COMMONFUNCTION.ErrorReports(Me.Text, Ex.Message, Ex.StackTrace)
            Finally
                strConn.Close()
            End Try
        End If

    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            ' The no<>@idx condition stops a row being counted as a duplicate of itself during an
            ' edit.
            cmdSQL.CommandText = "SELECT COUNT(*) FROM Timetable WHERE timediv=@timediv AND timeorder=@timeorder AND no<>@idx "
            With cmdSQL.Parameters
                .Clear()

                .Add("@idx", SqlDbType.Int).Value = idx
                .Add("@timediv", SqlDbType.VarChar).Value = cboTimediv.Text
                .Add("@timeorder", SqlDbType.VarChar).Value = cboTimeOrder.SelectedIndex
            End With

            If cmdSQL.ExecuteScalar > 0 Then
                MsgBox("해당 교시는 이미 설정된 타임입니다.", MsgBoxStyle.Exclamation)
                ' Exit Sub still runs the Finally block, so the connection is closed and the
                ' cursor is reset. DialogResult stays unset, so the form remains open.
                Exit Sub
            End If

            ' Parameters are not cleared here, so the lookup reuses the parameters added for the
            ' duplicate check.
            cmdSQL.CommandText = "SELECT Idx FROM Timetable_TimeDiv WHERE TimeDivName=@TimeDiv"
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    TimeDivIdx = dr.Item("Idx")
                End While
            End If
            dr.Close()

            If idx = 0 Then
                cmdSQL.CommandText = "INSERT INTO Timetable(timediv, timeorder, timestart, timeend, TimeDivIdx) VALUES(@timediv, @timeorder, @timestart, @timeend, @TimeDivIdx) "
            Else
                cmdSQL.CommandText = "UPDATE Timetable SET timediv=@timediv, timeorder=@timeorder, timestart=@timestart, timeend=@timeend, TimeDivIdx=@TimeDivIdx WHERE no=@idx "
            End If

            ' These are added on top of @idx, @timediv and @timeorder, so either statement finds
            ' every name it references.
            With cmdSQL.Parameters
                .Add("@timestart", SqlDbType.DateTime).Value = dtpTimeStart.Value
                .Add("@timeend", SqlDbType.DateTime).Value = dtpTimeEnd.Value

                .Add("@TimeDivIdx", SqlDbType.Int).Value = TimeDivIdx
            End With

            cmdSQL.ExecuteNonQuery()

            ' Setting DialogResult closes a modally shown form and reports success to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch Ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, Ex.Message, Ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Sub


End Class
