''' <summary>
''' Fixed project identity for the updater; the update list address comes from the UPDATE_XML
''' registry value, with a built-in address when that value is absent.
''' </summary>
Module DBCONN
    Public PROJECT_CODE As String = "Velsaza2007"
    Public PROJECT_NAME As String = "에듀그램2007"
    Public PROJECT_XML_ADDRESS As String = CStr(If(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\cytalia\에듀그램", "UPDATE_XML", Nothing), "http://www.velsaza.example/AutoUpdate/Velsaza2007/UpdateList.xml"))

    Public LAST_PROCESS As String = "Velsaza.exe"
    Public RESTORE_MODE As Boolean = False
End Module
