''' <summary>
''' Binds functions exported by an external native DLL in two parallel sets of four: one set opens a
''' port by model string and baud rate, the other opens a TCP/IP connection, and each set prints
''' strings and bitmaps and then closes.
''' </summary>
Module OPOS
    ''' <summary>
    ''' These Declare statements name no Ansi or Unicode modifier, so every String argument here is
    ''' marshaled as an ANSI string.
    ''' </summary>
    Declare Function OpenPort Lib "LKPosPrinter.dll" (ByVal dwModel As String, ByVal baudrate As Integer) As Long
    Declare Function OpenTcpip Lib "LKPosPrinter.dll" (ByVal dwIP As String) As Long
    Declare Function PrintString Lib "LKPosPrinter.dll" (ByVal byWrite As String) As Long
    Declare Function PrintBitmap Lib "LKPosPrinter.dll" (ByVal BitMap As String) As Integer
    Declare Function PrintStringTcpip Lib "LKPosPrinter.dll" (ByVal byWrite As String) As Long
    Declare Function PrintBitmapTcpip Lib "LKPosPrinter.dll" (ByVal BitMap As String) As Integer
    Declare Function ClosePort Lib "LKPosPrinter.dll" () As Integer
    Declare Function CloseTcpip Lib "LKPosPrinter.dll" () As Integer
End Module
