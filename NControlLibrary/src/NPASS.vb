Imports System.Security.Cryptography.CryptoConfig
Imports System.Security.Cryptography
Imports System.Text
Imports System.BitConverter


Public Module NPASS
    ''' <summary>
    ''' Hashes the string's UTF-16 little-endian bytes, so the result differs from hashing its UTF-8
    ''' or ANSI bytes; BitConverter gives dash-separated uppercase pairs, and removing the dashes
    ''' leaves 32 hex characters.
    ''' </summary>
    Public Function ReturnMD5(ByVal _str As String) As String
        Dim bts As Byte() = ConvertStringToByteArray(_str)
        Dim hashed As Byte() = CType(CreateFromName("MD5"), HashAlgorithm).ComputeHash(bts)
        Dim result As String = System.BitConverter.ToString(hashed).Replace("-", "")
        Return result
    End Function

    Private Function ConvertStringToByteArray(ByVal s As String) As Byte()
        Return New UnicodeEncoding().GetBytes(s)
    End Function

    ''' <summary>
    ''' Adds each character code to the matching key code, writes the sum as three digits, maps each
    ''' digit to a letter offset by its position, then reverses; for example Value "A" with Key "B"
    ''' gives 65+66=131, the digits 1,3,1 become B, E, D, and the result is "DEB".
    ''' </summary>
    Public Function ReturnEncrypt(ByVal Value As String, ByVal Key As String) As String
        Dim sValueHex As String
        Dim sCurrentChar As String
        Dim sTranslated As String
        Dim sReversed As Char()
        Dim iKeyAsciiValue As Char()
        Dim iCurrentValueHex As String
        Dim iCounter As Integer = 0
        Dim iKeyPosition As Integer = 0
        Dim sChr As String

        sTranslated = ""
        sValueHex = ""
        iCurrentValueHex = ""


        ' The key is padded with the built-in alphabet only when it is too short, then cut to
        ' Value's length; Substring throws if even the padded key is shorter than Value.
        If Value.Length > Key.Length Then
            Key = Key + "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789"
        End If
        Key = Key.Substring(0, Value.Length)
        iKeyAsciiValue = Key.ToCharArray()

        For Each sCurrentChar In Value.ToCharArray()
            iCurrentValueHex = sCurrentChar
            iCurrentValueHex = CInt(Microsoft.VisualBasic.Asc(iCurrentValueHex)) + Microsoft.VisualBasic.Asc(iKeyAsciiValue(iKeyPosition))
            sValueHex = sValueHex & iCurrentValueHex.PadLeft(3, "0"c)
            iKeyPosition += 1
        Next

        iKeyPosition = 0
        For Each sCurrentChar In sValueHex.ToCharArray()
            iCurrentValueHex = sCurrentChar
            ' The position counts digits across the whole string, not source characters, and
            ' ReturnDecrypt subtracts the same amount.
            iCurrentValueHex = CInt(iCurrentValueHex) + 65 + iKeyPosition
            sTranslated = sTranslated & CStr(Microsoft.VisualBasic.Chr(CInt(iCurrentValueHex)))
            iKeyPosition += 1
        Next

        '문자열 뒤집기
        sReversed = sTranslated.ToCharArray
        Array.Reverse(sReversed)
        sTranslated = ""
        For Each sChr In sReversed
            iCurrentValueHex = sChr
            sTranslated = sTranslated & iCurrentValueHex
        Next

        Return sTranslated

    End Function


    ''' <summary>
    ''' Reverses ReturnEncrypt: with the same key, "DEB" reversed is "BED", subtracting 65 and the
    ''' position gives the digits 1,3,1, and 131-66 yields "A".
    ''' </summary>
    Public Function ReturnDecrypt(ByVal Value As String, ByVal Key As String) As String
        Dim sValueHex As String
        Dim iKeyAsciiValue As Char()
        Dim sReversed As Char()
        Dim sCurrentChar As String
        Dim iCounter As Integer = 0
        Dim iKeyPosition As Integer = 0
        Dim sTranslated As String
        Dim sResult As String

        sResult = ""
        sTranslated = ""
        sValueHex = ""

        If Value.Length > Key.Length Then
            Key = Key + "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789"
        End If
        ' Value here is the ciphertext, three times longer than the plain text, but only the first
        ' third of the key characters is read, and these match the ones ReturnEncrypt used.
        Key = Key.Substring(0, Value.Length)

        iKeyAsciiValue = Key.ToCharArray

        sReversed = Value.ToCharArray
        Array.Reverse(sReversed)

        For Each sCurrentChar In sReversed
            sTranslated = sTranslated & CStr(Microsoft.VisualBasic.Asc(sCurrentChar) - 65 - iKeyPosition)
            iKeyPosition += 1
        Next

        iKeyPosition = 0
        For Each sCurrentChar In sTranslated.ToCharArray()
            iCounter += 1
            sValueHex = sValueHex & sCurrentChar
            ' Every third digit completes one code; trailing digits short of three are dropped.
            If iCounter Mod 3 = 0 Then
                sResult = sResult & CStr(Microsoft.VisualBasic.Chr(CInt(sValueHex) - Microsoft.VisualBasic.Asc(iKeyAsciiValue(iKeyPosition))))
                iKeyPosition += 1
                sValueHex = ""
            End If
        Next

        Return sResult

    End Function

#Region "금액 포맷 변환"
    Public Function FormatComma(ByVal Value As String) As String
        Return ReturnMoney(2, Value)
    End Function

    Public Function FormatInteger(ByVal Value As String) As String
        Return ReturnMoney(1, Value)
    End Function

    ''' <summary>
    ''' Style 1 strips commas; style 2 returns "0" for non-numeric input and otherwise groups
    ''' thousands, so "1234567" gives "1,234,567"; any other style returns Nothing.
    ''' </summary>
    Public Function ReturnMoney(ByVal wkstyle As Integer, ByVal wkmoney As String) As String
        Dim result As String
        Select Case wkstyle
            Case 1
                result = System.Text.RegularExpressions.Regex.Replace(wkmoney, ",", "")
            Case 2
                If IsNumeric(wkmoney) = False Then
                    Return "0"
                End If
                ' Zero is handled here because the "#,###" pattern renders zero as an empty
                ' string.
                If (Trim(wkmoney) = "") Or (wkmoney = "0") Then
                    result = "0"
                Else
                    result = Format(Val(wkmoney), "#,###").ToString
                End If
        End Select
        ReturnMoney = result
    End Function
#End Region

End Module
