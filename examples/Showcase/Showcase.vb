''' <summary>
''' The library's example: opens ValreTra's showcase form frm0AllControl, from which its controls and
''' the zip search and map forms can be tried.
''' </summary>
Module Showcase
    Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New ValreTra.frm0AllControl)
    End Sub
End Module
