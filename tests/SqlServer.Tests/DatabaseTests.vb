''' <summary>
''' Through the SQL Server stand-in and MariaDB that scripts/services.sh starts (registry value DB_SERVER).
''' </summary>
Public Class DatabaseTests

    Private Shared Function Connect(database As String) As SqlConnection
        Dim server As Object = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\cytalia\에듀그램", "DB_SERVER", Nothing)
        Assert.NotNull(server)
        Dim cn As New SqlConnection("User ID=test; Password=test; Initial Catalog=" & database & "; Data Source=" & server.ToString)
        cn.Open()
        Return cn
    End Function

    ' The staff login's procedures, called by name with named parameters as frmLogin calls them.
    <Fact>
    Public Sub StaffLoginFindsAcademyAndName()
        Using cn As SqlConnection = Connect("VelsazaGuest")
            Dim cmd As SqlCommand = cn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "Velsaza..SP_GET_USERLOGIN_A "
            cmd.Parameters.Add("@UserID", SqlDbType.VarChar).Value = "teacher1"
            Dim code As String = cmd.ExecuteScalar
            Assert.Equal("DemoAcademy", code)
            cn.ChangeDatabase(code)
            cmd.CommandText = "SP_GET_USERLOGIN_B"
            cmd.Parameters.Add("@Pwd", SqlDbType.VarChar).Value = "wrong"
            Assert.Equal(0, CInt(cmd.ExecuteScalar))
            cmd.Parameters("@Pwd").Value = "1234"
            Assert.Equal(1, CInt(cmd.ExecuteScalar))
            cmd.CommandText = "Velsaza..SP_GET_USERLOGIN_E"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("@AdminCode", SqlDbType.VarChar).Value = code
            Using dr As SqlDataReader = cmd.ExecuteReader
                Assert.True(dr.Read)
                Assert.Equal("B", dr("Status"))
                Assert.IsType(Of Integer)(dr("FingerSecurityLevel"))
            End Using
        End Using
    End Sub

    ' T-SQL as the code writes it: two statements without a semicolon, @@Identity, CONVERT style 120, TOP.
    <Fact>
    Public Sub TranslatedBatchInsertsAndReads()
        Using cn As SqlConnection = Connect("VelsazaGuest")
            Dim code As Integer = New Random().Next(100000, 999999)
            Dim cmd As New SqlCommand("INSERT INTO Member(Code, Name, RegDate) VALUES(@Code, @Name, @Day) SELECT @@Identity", cn)
            cmd.Parameters.Add("@Code", SqlDbType.Int).Value = code
            cmd.Parameters.Add("@Name", SqlDbType.VarChar).Value = "홍길동"
            cmd.Parameters.Add("@Day", SqlDbType.DateTime).Value = New Date(2026, 3, 5, 14, 30, 0)
            Dim no As Integer = CInt(cmd.ExecuteScalar)
            Try
                cmd.CommandText = "SELECT TOP 1 No, Name FROM Member WHERE CONVERT(CHAR(10), RegDate, 120)=CONVERT(CHAR(10), @Day, 120) AND Code=@Code ORDER BY No DESC"
                Using dr As SqlDataReader = cmd.ExecuteReader
                    Assert.True(dr.Read)
                    Assert.Equal(no, dr("No"))
                    Assert.Equal("홍길동", dr("Name"))
                End Using
            Finally
                cmd.CommandText = "DELETE FROM Member WHERE No=@No"
                cmd.Parameters.Add("@No", SqlDbType.Int).Value = no
                cmd.ExecuteNonQuery()
            End Try
        End Using
    End Sub
End Class
