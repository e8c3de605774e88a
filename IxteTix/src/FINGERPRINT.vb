''' <summary>
''' Declares the bitmap header layouts, the fingerprint reader DLL entry points and the GDI
''' StretchDIBits call, and fills module-level headers so an 8-bit grey image can be described as a
''' BMP or drawn on screen. Both builder functions derive sizes from const_gl_w and const_gl_h, so
''' those must be set first. bitmap_show_infor.Initialize must run before Gf_make_bit_map_infor,
''' because the palette array is only allocated there.
''' </summary>
Module FINGERPRINT

    Public Structure BITMAP_FILE_HEADER
        Dim bfType As Short
        Dim bfSize As Integer
        Dim bfReserved1 As Short
        Dim bfReserved2 As Short
        Dim bfOffBits As Integer
    End Structure

    Public Structure BITMAP_INFOR_HEADER
        Dim biSize As Integer
        Dim biWidth As Integer
        Dim biHeight As Integer
        Dim biPlanes As Short
        Dim biBitCount As Short
        Dim biCompression As Integer
        Dim biSizeImage As Integer
        Dim biXPelsPerMeter As Integer
        Dim biYPelsPerMeter As Integer
        Dim biClrUsed As Integer
        Dim biClrImportant As Integer
    End Structure

    Public Structure RGB_QUAD
        Dim rgb_Blue As Byte
        Dim rgb_Green As Byte
        Dim rgb_Red As Byte
        Dim rgb_Reserved As Byte
    End Structure

    Public Structure BITMAPINFO
        Dim bm_infor_header As BITMAP_INFOR_HEADER
        ''' <summary>
        ''' Bounds 0 to 255 give 256 palette entries of 4 bytes each, the 1024 bytes that the file
        ''' header sizes and offsets count on.
        ''' </summary>
        <VBFixedArray(255)> _
        Dim bmiColors() As RGB_QUAD
        Public Sub Initialize()
            ReDim bmiColors(255)
        End Sub
    End Structure

    Declare Function GetSDKVersion Lib "BioNetAcsDll.dll" (ByRef lbyte_ver As Byte) As Short
    Declare Function GetImgWidth Lib "BioNetAcsDll.dll" () As Short
    Declare Function GetImgHeight Lib "BioNetAcsDll.dll" () As Short
    Declare Function GetImgSize Lib "BioNetAcsDll.dll" () As Integer
    Declare Function GetLargeImgWidth Lib "BioNetAcsDll.dll" () As Short
    Declare Function GetLargeImgHeight Lib "BioNetAcsDll.dll" () As Short
    Declare Function GetLargeImgSize Lib "BioNetAcsDll.dll" () As Integer
    Declare Function GetUSBKey Lib "BioNetAcsDll.dll" () As Integer
    Declare Function IsOperatingUsbMode Lib "BioNetAcsDll.dll" () As Short
    Declare Function GetUSN Lib "BioNetAcsDll.dll" (ByRef lbyte_usn As Byte) As Short
    Declare Function GetDeviceStatus Lib "BioNetAcsDll.dll" () As Short

    Declare Function CloseNetAccessDevice Lib "BioNetAcsDll.dll" () As Short
    Declare Function OpenNetAccessDevice Lib "BioNetAcsDll.dll" () As Short
    Declare Function GetNetAccessImage Lib "BioNetAcsDll.dll" (ByRef lbyte_img As Byte) As Short
    Declare Function GetNetAccessLargeImage Lib "BioNetAcsDll.dll" (ByRef lbyte_img As Byte) As Short
    Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    Public bitmap_file_infor As BITMAP_FILE_HEADER
    Public bitmap_show_infor As BITMAPINFO
    Public const_gl_w As Integer
    Public const_gl_h As Integer
    Public const_gl_size As Integer
    ''' <summary>
    ''' These are the standard GDI values: a plain source-to-destination copy, and a palette holding
    ''' RGB colours rather than indices.
    ''' </summary>
    Public Const SRCCOPY As Integer = &HCC0020
    Public Const DIB_RGB_COLORS As Short = 0
    ''' <summary>
    ''' lpBits takes the first byte of the pixel buffer, and lpBitsInfo passes the info header
    ''' followed by its palette.
    ''' </summary>
    Declare Function StretchDIBits Lib "gdi32" (ByVal hdc As Integer, ByVal X As Integer, _
                    ByVal Y As Integer, ByVal dx As Integer, ByVal dy As Integer, _
                    ByVal SrcX As Integer, ByVal SrcY As Integer, ByVal wSrcWidth As Integer, _
                    ByVal wSrcHeight As Integer, ByRef lpBits As Byte, ByRef lpBitsInfo As BITMAPINFO, _
                    ByVal wUsage As Integer, ByVal dwRop As Integer) As Integer

    Public Function gf_make_bitbmap_file_infor()
        ' bfType holds the standard bitmap file signature.
        bitmap_file_infor.bfType = &H4D42
        ' The size counts a 14-byte file header, a 40-byte info header, a 1024-byte palette and
        ' one byte per pixel; for 256 by 256 this is 14+40+1024+65536 = 66614.
        bitmap_file_infor.bfSize = 14 + 40 + 1024 + const_gl_w * const_gl_h
        bitmap_file_infor.bfReserved1 = 0
        bitmap_file_infor.bfReserved2 = 0
        ' 54 header bytes plus 1024 palette bytes put the pixel data at offset 1078.
        bitmap_file_infor.bfOffBits = 1024 + 54
    End Function
    Public Function Gf_make_bit_map_infor(ByRef arg_flag As String)
        Dim i_index As Short
        bitmap_show_infor.bm_infor_header.biSize = 40
        ' With "show", biWidth and biHeight keep whatever values they already hold; any other flag
        ' copies the current const_gl_w and const_gl_h.
        If arg_flag = "show" Then
        Else
            bitmap_show_infor.bm_infor_header.biWidth = const_gl_w
            bitmap_show_infor.bm_infor_header.biHeight = const_gl_h
        End If
        ' Eight bits per pixel with compression 0 means one uncompressed byte per pixel, each
        ' indexing the palette.
        bitmap_show_infor.bm_infor_header.biBitCount = 8
        bitmap_show_infor.bm_infor_header.biPlanes = 1
        bitmap_show_infor.bm_infor_header.biCompression = 0
        bitmap_show_infor.bm_infor_header.biSizeImage = const_gl_w * const_gl_h
        bitmap_show_infor.bm_infor_header.biXPelsPerMeter = 0
        bitmap_show_infor.bm_infor_header.biYPelsPerMeter = 0
        bitmap_show_infor.bm_infor_header.biClrUsed = 0
        bitmap_show_infor.bm_infor_header.biClrImportant = 0
        ' Entry i gets equal red, green and blue of i, so pixel 0 draws black, 255 white, and 128
        ' mid grey.
        For i_index = 0 To 255
            bitmap_show_infor.bmiColors(i_index).rgb_Blue = i_index
            bitmap_show_infor.bmiColors(i_index).rgb_Green = i_index
            bitmap_show_infor.bmiColors(i_index).rgb_Red = i_index
            bitmap_show_infor.bmiColors(i_index).rgb_Reserved = 0
        Next
    End Function

End Module
