Module DBCONN
    '외부에 저장되면 안되는 중요한 변수.
    Dim dbconnID As String = "jkighfdecia`d^]b[Z]^WWZTWSRSOOSTKOHIJNEFBC"
    Dim dbconnPWD As String = "ddcba`a_][\Z_]W[ZTWSRROOPRKQNHLIEEJB"

    Public dbconnName As String = "VelsazaGuest"
    ' The registry value DB_SERVER ("server,port") names the database server when it is set.
    Public dbconnServer As String = CStr(If(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\cytalia\에듀그램", "DB_SERVER", Nothing), "203.0.113.10,32881"))
    Dim strHwan As String = "YOUR_DECRYPT_KEY"

    Public rk As Microsoft.Win32.RegistryKey = OpenMachineKey("SOFTWARE\cytalia\에듀그램")
    Public rkAM As Microsoft.Win32.RegistryKey = OpenMachineKey("SOFTWARE\cytalia\에듀그램AM")

    ' CreateSubKey opens the key writable, which under LocalMachine needs administrator rights;
    ' without them the key is opened read-only instead.
    Private Function OpenMachineKey(ByVal path As String) As Microsoft.Win32.RegistryKey
        Try
            Return Microsoft.Win32.Registry.LocalMachine.CreateSubKey(path)
        Catch ex As UnauthorizedAccessException
            Return Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path)
        Catch ex As System.Security.SecurityException
            Return Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path)
        End Try
    End Function

    Public dbconnFingerDBServer As String = ".\data\FingerDB.mdb"

    Public Function ConnectionString() As String
        ' The builder quotes each value, so a credential holding ';', quotes or control characters
        ' still gives a string SqlConnection accepts.
        Dim builder As New SqlClient.SqlConnectionStringBuilder
        builder.UserID = NControlLibrary.NPASS.ReturnDecrypt(dbconnID, strHwan)
        builder.Password = NControlLibrary.NPASS.ReturnDecrypt(dbconnPWD, strHwan)
        builder.InitialCatalog = dbconnName
        builder.DataSource = dbconnServer
        Return builder.ConnectionString
    End Function
End Module
