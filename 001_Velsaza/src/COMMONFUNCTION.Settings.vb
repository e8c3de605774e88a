Imports System.Data.SqlClient

Partial Module COMMONFUNCTION

    ''' <summary>How long (seconds) ShowMsg keeps a message of each kind.</summary>
    Public Enum MsgStyle
        Stay = 0
        Success = 2
        Warning = 3
    End Enum

    ''' <summary>Adds the points given to this month's total in MonthlyData (a_point), as the statistics read it.</summary>
    Public Sub GeneratePoint(ByVal point As Integer)
        Dim con As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = con.CreateCommand
        Try
            con.Open()
            cmd.CommandText = "UPDATE MonthlyData SET a_point = ISNULL(a_point, 0) + @point WHERE s_year=@year AND s_month=@month "
            cmd.Parameters.Add("@point", SqlDbType.Int).Value = point
            cmd.Parameters.Add("@year", SqlDbType.Int).Value = Now.Year
            cmd.Parameters.Add("@month", SqlDbType.Int).Value = Now.Month
            If cmd.ExecuteNonQuery() = 0 Then
                cmd.CommandText = "INSERT INTO MonthlyData(s_year, s_month, a_point) VALUES(@year, @month, @point) "
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            ErrorReports("GeneratePoint", ex.Message, ex.StackTrace)
        Finally
            con.Close()
        End Try
    End Sub
End Module
