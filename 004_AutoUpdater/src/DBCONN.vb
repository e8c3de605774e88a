Module DBCONN
    Public PROJECT_CODE As String = "Velsaza2007"
    Public PROJECT_NAME As String = "에듀그램2007"
    Public PROJECT_XML_ADDRESS As String = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE").CreateSubKey("cytalia").CreateSubKey("에듀그램").GetValue("UPDATE_XML", "http://www.velsaza.example/AutoUpdate/Velsaza2007/UpdateList.xml").ToString

    Public LAST_PROCESS As String = "Velsaza.exe"
    Public RESTORE_MODE As Boolean = False
End Module
