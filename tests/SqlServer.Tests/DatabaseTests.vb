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

    ' ValreTra's SMS send: Emma..SP_SEND_SMS_FOR_TALNEMEX queues the message in Emma's em_tran.
    <Fact>
    Public Sub SmsIsQueued()
        Dim tag As String = Guid.NewGuid.ToString("N")
        Using cn As SqlConnection = Connect("VelsazaGuest")
            cn.Close()
            Assert.True(ValreTra.DF.fnSmsSend_Talnemex(cn, "DemoAcademy", "010-1234-5678", "02-123-4567", "수업이 끝났습니다", False, Now, "출결", "1", tag, ""))
            cn.Open()
            Dim cmd As New SqlCommand("SELECT TOP 1 tran_phone, tran_msg, tran_etc1 FROM Emma..em_tran WITH (NOLOCK) WHERE tran_etc5=@Tag", cn)
            cmd.Parameters.Add("@Tag", SqlDbType.VarChar).Value = tag
            Dim dt As New DataTable
            Call New SqlDataAdapter(cmd).Fill(dt)
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("수업이 끝났습니다", dt.Rows(0)("tran_msg"))
            Assert.Equal("TALNEMEX", dt.Rows(0)("tran_etc1"))
        End Using
    End Sub

End Class
