Imports NControlLibrary

Public Class NPassTests
    <Fact>
    Public Sub FormatCommaGroupsThousands()
        Assert.Equal("1,234,567", NPASS.FormatComma("1234567"))
    End Sub
End Class
