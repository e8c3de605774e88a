' Shared WinForms helpers for message boxes, input validation and exporting a ListView to a CSV
' file. fnMessageBox maps a MessageType to a fixed prompt plus an optional extra line and reports
' Yes answers as True. The validators warn and return False when input breaks their rule, and
' empty text counts as valid for the resident-number and e-mail checks. Every export overload
' funnels into the six-argument fnExcelOutput, which asks for a path, writes a header line and
' then one line per row from fnReturnExcelRowData using the same column filter, encodes both as
' code page 949, and finally opens the file with its associated program.
Imports System.Text.RegularExpressions
Imports System.IO

Public NotInheritable Class DF
    ''' <summary>
    ''' Implicit values run 0 to 12 in declaration order, the same numbers as
    ''' COMMONFUNCTION.MessageType, but the two enums are different types.
    ''' </summary>
    Public Enum MessageType
        MsgQuestionDelete
        MsgQuestionModify
        MsgQuestionInsert
        MsgCompliteDelete
        MsgCompliteModify
        MsgCompliteInsert
        MsgFailDelete
        MsgFailModify
        MsgFailInsert
        MsgClose
        MsgEtcInformation
        MsgEtcExclamation
        MsgEtcQuestion
    End Enum
    ''' <summary>
    ''' Question kinds (delete, modify, insert, close, EtcQuestion) return True only on a Yes
    ''' answer; completion and failure kinds always return True; EtcInformation and EtcExclamation
    ''' return False. For the fixed-text kinds strAddMessage is appended on a new line when
    ''' non-empty and its Length is read, so it must not be Nothing; the Etc kinds show it as the
    ''' whole text.
    ''' </summary>
    Public Shared Function fnMessageBox(ByVal MsgType As MessageType, ByVal strAddMessage As String) As Boolean
        Dim Result As Boolean = False
        Dim strCaption As String = "샘플학원관리"
        Select Case MsgType
            Case MessageType.MsgCompliteDelete
                MsgBox("삭제를 완료 하였습니다." & IIf(strAddMessage.Length > 0, vbNewLine & strAddMessage, ""), MsgBoxStyle.Information, strCaption)
                Result = True
            Case MessageType.MsgCompliteInsert
                MsgBox("입력를 완료 하였습니다." & IIf(strAddMessage.Length > 0, vbNewLine & strAddMessage, ""), MsgBoxStyle.Information, strCaption)
                Result = True
            Case MessageType.MsgCompliteModify
                MsgBox("수정을 완료 하였습니다." & IIf(strAddMessage.Length > 0, vbNewLine & strAddMessage, ""), MsgBoxStyle.Information, strCaption)
                Result = True
            Case MessageType.MsgQuestionDelete
                Result = (MsgBox("정말 삭제 하겠습니까?" & IIf(strAddMessage.Length > 0, vbNewLine & strAddMessage, ""), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, strCaption) = MsgBoxResult.Yes)
            Case MessageType.MsgQuestionModify
                Result = (MsgBox("수정 하겠습니까?" & IIf(strAddMessage.Length > 0, vbNewLine & strAddMessage, ""), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, strCaption) = MsgBoxResult.Yes)
            Case MessageType.MsgQuestionInsert
                Result = (MsgBox("입력 하겠습니까?" & IIf(strAddMessage.Length > 0, vbNewLine & strAddMessage, ""), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, strCaption) = MsgBoxResult.Yes)
            Case MessageType.MsgFailDelete
                MsgBox("삭제를 실패 하였습니다." & IIf(strAddMessage.Length > 0, vbNewLine & strAddMessage, ""), MsgBoxStyle.Information, strCaption)
                Result = True
            Case MessageType.MsgFailInsert
                MsgBox("입력를 실패 하였습니다." & IIf(strAddMessage.Length > 0, vbNewLine & strAddMessage, ""), MsgBoxStyle.Information, strCaption)
                Result = True
            Case MessageType.MsgFailModify
                MsgBox("수정을 실패 하였습니다." & IIf(strAddMessage.Length > 0, vbNewLine & strAddMessage, ""), MsgBoxStyle.Information, strCaption)
                Result = True
            Case MessageType.MsgClose
                Result = (MsgBox("종료 하시겠습니까?" & IIf(strAddMessage.Length > 0, vbNewLine & strAddMessage, ""), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, strCaption) = MsgBoxResult.Yes)
            Case MessageType.MsgEtcInformation
                MsgBox(strAddMessage, MsgBoxStyle.Information, strCaption)
            Case MessageType.MsgEtcExclamation
                MsgBox(strAddMessage, MsgBoxStyle.Exclamation, strCaption)
            Case MessageType.MsgEtcQuestion
                Result = (MsgBox(strAddMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, strCaption) = MsgBoxResult.Yes)
        End Select
        Return Result
    End Function
    ''' <summary>
    ''' Hyphens are removed and underscores become 0 before the length test; exactly 13 characters
    ''' go on to the checksum, empty input counts as valid, and any other length fails.
    ''' </summary>
    Public Shared Function fnValidJumin(ByVal Jumin As String) As Boolean
        '//주민번호를 유효성
        Dim intTempOne, intTempTwo, intTempThr, intTempFor, intTempFiv, intTempSix As Integer
        Dim intTempSev, intTempEig, intTempNin, intTempTen, intTempEve, intTempTwe, intTempTmp As Integer
        Jumin = Jumin.Trim()
        Jumin = Jumin.Replace("-", "")  '//-문자가 있으면 삭제
        Jumin = Jumin.Replace("_", "0") '//_문자가 있으면 0으로변환
        If (Jumin.Length = 13) Then
            ' The first twelve digits are weighted 2 through 9 and then 2 through 5 and summed;
            ' each character must be a digit or CInt throws.
            intTempOne = CInt(Jumin.Substring(0, 1)) * 2
            intTempTwo = CInt(Jumin.Substring(1, 1)) * 3
            intTempThr = CInt(Jumin.Substring(2, 1)) * 4
            intTempFor = CInt(Jumin.Substring(3, 1)) * 5
            intTempFiv = CInt(Jumin.Substring(4, 1)) * 6
            intTempSix = CInt(Jumin.Substring(5, 1)) * 7
            intTempSev = CInt(Jumin.Substring(6, 1)) * 8
            intTempEig = CInt(Jumin.Substring(7, 1)) * 9
            intTempNin = CInt(Jumin.Substring(8, 1)) * 2
            intTempTen = CInt(Jumin.Substring(9, 1)) * 3
            intTempEve = CInt(Jumin.Substring(10, 1)) * 4
            intTempTwe = CInt(Jumin.Substring(11, 1)) * 5
            Dim intTempVerifyValue As Integer = CInt(Jumin.Substring(12, 1))
            intTempTmp = intTempOne + intTempTwo + intTempThr + intTempFor + intTempFiv + intTempSix + intTempSev + intTempEig + intTempNin + intTempTen + intTempEve + intTempTwe
            ' Check digit is (11 - sum Mod 11) Mod 10. Example: 123456123456 sums to 206, 206 Mod
            ' 11 = 8, (11 - 8) Mod 10 = 3, so 1234561234563 passes. A remainder of 0 gives 11 Mod
            ' 10 = 1.
            intTempTmp = intTempTmp Mod 11
            intTempTmp = (11 - intTempTmp) Mod 10
            If intTempTmp = 10 Then intTempTmp = 0
            If intTempTmp = intTempVerifyValue Then '//주민번호가 유효하다면
                Return True
            Else
                Return False
            End If
        Else
            If Jumin.Length = 0 Then '//값이 존재하지 않으면
                Return True
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Empty input is accepted. Otherwise the whole string must be word characters, hyphens or dots
    ''' before @, then either a bracketed first three IPv4 octets or one or more dot-terminated
    ''' labels, then 2 to 4 letters or 1 to 3 digits, with an optional closing bracket.
    ''' </summary>
    Public Shared Function fnValidEmail(ByVal strIn As String) As Boolean
        '//이메일 양식 유효성 검증
        If strIn.Length = 0 Then Return True '//값이 존재하지 않으면 True 리턴
        '//'내용
        '//^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$
        Return Regex.IsMatch(strIn, ("^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$"))
    End Function
    ''' <summary>
    ''' Delegates with a minimum of 0, which the main overload raises to 1, so this only demands
    ''' non-empty text.
    ''' </summary>
    Public Shared Function fnValidTextBox(ByVal txtTextBox As TextBox, ByVal strName As String) As Boolean
        Return fnValidTextBox(txtTextBox, 0, strName)
    End Function
    ''' <summary>
    ''' A minimum below 1 is raised to 1. On failure focus moves to the box, and the prompt, shown
    ''' only when strMessageBox is non-empty, gains a "[n글자이상]" suffix when the minimum is above 1;
    ''' e.g. intMinLength 4 with "abc" fails and shows the suffix with 4.
    ''' </summary>
    Public Shared Function fnValidTextBox(ByVal txtTextBox As TextBox, ByVal intMinLength As Integer, ByVal strMessageBox As String) As Boolean
        If intMinLength < 1 Then intMinLength = 1
        If txtTextBox.Text.Length < intMinLength Then
            If strMessageBox.Length > 0 Then '//알림 메시지 값이 존재하면 메시지 창 출력
                MsgBox(strMessageBox & "을(를) 입력하세요." & IIf(intMinLength > 1, "[" & intMinLength & "글자이상]", ""), MsgBoxStyle.Information, "확인")
            End If
            txtTextBox.Focus()
            Return False
        Else
            Return True
        End If
    End Function
    '//리스트뷰 체크 값
    Public Enum ValidListItem
        SelectedItemsCount
        CheckedItemsCount
    End Enum
    ''' <summary>
    ''' Passes an empty label, so the warning starts with a space and shows no bracketed name.
    ''' </summary>
    Public Shared Function fnValidListSelect(ByVal lvList As ListView, ByVal CheckType As ValidListItem) As Boolean
        Return fnValidListSelect(lvList, CheckType, "")
    End Function
    ''' <summary>
    ''' Only SelectedItemsCount checks SelectedItems; any other value checks CheckedItems. Returns
    ''' False and warns when that collection is empty, with the label wrapped in brackets if given.
    ''' </summary>
    Public Shared Function fnValidListSelect(ByVal lvList As ListView, ByVal CheckType As ValidListItem, ByVal strMessage As String) As Boolean
        Dim Result As Boolean = True
        If CheckType = ValidListItem.SelectedItemsCount Then        '//선택 항목 유효성
            If lvList.SelectedItems.Count = 0 Then
                MsgBox(IIf(strMessage.Length > 0, "[" & strMessage & "]", "") & " 항목을 선택하세요.", MsgBoxStyle.Exclamation, "확인")
                Result = False
            End If
        Else
            If lvList.CheckedItems.Count = 0 Then
                MsgBox(IIf(strMessage.Length > 0, "[" & strMessage & "]", "") & " 항목을 체크하세요.", MsgBoxStyle.Exclamation, "확인")
                Result = False
            End If
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Values start at 1, unlike the other enums here; for a value outside 1 to 3 the main
    ''' fnExcelOutput writes the header but no data rows.
    ''' </summary>
    Public Enum enExcelOutput
        All = 1
        Checked = 2
        Selected = 3
    End Enum

    ''' <summary>
    ''' These overloads export all rows and pass one exclusion keyword with blnExceptTF True, so
    ''' columns whose header equals that keyword are left out; the FileName-only overload passes a
    ''' single space as the keyword.
    ''' </summary>
    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView, ByVal ZeroWidthExceptTF As Boolean)
        fnExcelOutput(TargetList, "", "", enExcelOutput.All, ZeroWidthExceptTF)
    End Sub
    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView)
        fnExcelOutput(TargetList, "", "", enExcelOutput.All, False)
    End Sub
    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView, ByVal FileName As String, ByVal ZeroWidthExceptTF As Boolean)
        fnExcelOutput(TargetList, "", FileName, enExcelOutput.All, ZeroWidthExceptTF)
    End Sub
    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView, ByVal FileName As String)
        fnExcelOutput(TargetList, " ", FileName, enExcelOutput.All, False)
    End Sub
    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView, ByVal strExcept As String, ByVal FileName As String)
        fnExcelOutput(TargetList, strExcept, FileName, enExcelOutput.All, False)
    End Sub
    ''' <summary>
    ''' Routes into the main overload with blnExceptTF True, making strExcept a header to exclude.
    ''' </summary>
    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView, ByVal strExcept As String, ByVal FileName As String, ByVal OutputTarget As enExcelOutput, ByVal ZeroWidthExceptTF As Boolean)
        fnExcelOutput(TargetList, FileName, OutputTarget, ZeroWidthExceptTF, True, strExcept)
    End Sub
    '//blnExceptTF -- False[포함 키워드 출력], True[불포함 키워드 출력]
    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView, _
                                    ByVal FileName As String, _
                                    ByVal OutputTarget As enExcelOutput, _
                                    ByVal ZeroWidthExceptTF As Boolean, _
                                    ByVal blnExceptTF As Boolean, _
                                    ByVal ParamArray strExceptKeyWord() As String)

        ' Becomes True only after the file has been written and closed, and gates Process.Start at
        ' the end.
        Dim OutputMode As Boolean = False
        Try
            Dim SaveFileDialog As New SaveFileDialog
            ' Spaces are stripped from the suggested name and today's date is appended, e.g.
            ' "Score List" suggests "ScoreList_yyyyMMdd.csv" filled with the current date.
            FileName = FileName.Replace(" ", "")
            If FileName.Length = 0 Then
                SaveFileDialog.FileName = Now.ToString("yyyyMMdd") & ".csv"
            Else
                SaveFileDialog.FileName = FileName & "_" & Now.ToString("yyyyMMdd") & ".csv"
            End If
            SaveFileDialog.Filter = "Excel file (*.csv)|*.csv;*.xls|All files (*.*)|*.*"

            ' On cancel FileName is cleared and nothing is written or opened.
            If SaveFileDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' The chosen path replaces FileName before the file is created, and that path is
                ' what Process.Start opens.
                FileName = SaveFileDialog.FileName
                Dim Fs As New FileStream(SaveFileDialog.FileName, FileMode.Create)
                Dim Fw As New BinaryWriter(Fs)
                ' The Finally closes writer and stream even if a row throws, so the file is
                ' released before the outer Catch reports the error.
                Try
                Dim strExcelHead As String = ""
                Dim strTemp As String = ""
                Dim intColumnCount As Integer = 0
                Dim byteArr() As Byte
                ' For each keyword, a matching header sets blnTrigger to Not blnExceptTF and
                ' stops; a non-match sets it to blnExceptTF. With blnExceptTF True matched columns
                ' are dropped, with False only matched columns are kept, and an empty keyword list
                ' keeps every column. fnReturnExcelRowData repeats this exact test so header and
                ' data columns line up.
                For intColumnCount = 0 To TargetList.Columns.Count - 1 '//헤더값 구성
                    Dim blnTrigger As Boolean = True
                    For Each strTarget As String In strExceptKeyWord
                        If TargetList.Columns(intColumnCount).Text = strTarget Then
                            blnTrigger = Not blnExceptTF
                            Exit For
                        Else
                            blnTrigger = blnExceptTF
                        End If
                    Next
                    ' When ZeroWidthExceptTF is True, zero-width columns are skipped too; And
                    ' binds tighter than Or, so this reads Not Z Or (Z And Width > 0).
                    If blnTrigger AndAlso (Not ZeroWidthExceptTF Or _
                        ZeroWidthExceptTF And TargetList.Columns(intColumnCount).Width > 0) Then
                        ' Each header is quoted with embedded quotes doubled; the trailing comma
                        ' is trimmed afterwards and each line ends with LF only.
                        strExcelHead = strExcelHead & """" & TargetList.Columns(intColumnCount).Text.Replace("""", """""") & """" & ","
                    End If
                Next
                strExcelHead = strExcelHead.TrimEnd(","c)
                strExcelHead = strExcelHead & vbLf
                ' Header and rows both use code page 949, and no byte-order mark is written.
                byteArr = System.Text.Encoding.GetEncoding(949).GetBytes(strExcelHead)
                strExcelHead = ""
                ''''''엑셀 해드 스트림 출력
                Fw.Write(byteArr)
                ''''''데이터 값 구성 및 출력
                Select Case OutputTarget
                    ' Rows come from all items, CheckedItems or SelectedItems, in each
                    ' collection's own order.
                    Case DF.enExcelOutput.All '//모든 행 출력
                        For Each ListItem As ListViewItem In TargetList.Items
                            Fw.Write(fnReturnExcelRowData(ListItem, TargetList, ZeroWidthExceptTF, blnExceptTF, strExceptKeyWord))
                        Next
                    Case DF.enExcelOutput.Checked '//체크 행만 출력
                        For Each ListItem As ListViewItem In TargetList.CheckedItems
                            Fw.Write(fnReturnExcelRowData(ListItem, TargetList, ZeroWidthExceptTF, blnExceptTF, strExceptKeyWord))
                        Next
                    Case DF.enExcelOutput.Selected '//선택 행만 출력
                        For Each ListItem As ListViewItem In TargetList.SelectedItems
                            Fw.Write(fnReturnExcelRowData(ListItem, TargetList, ZeroWidthExceptTF, blnExceptTF, strExceptKeyWord))
                        Next
                End Select
                Finally
                Fw.Close()
                Fs.Close()
                End Try
                OutputMode = True
            Else
                FileName = ""
            End If
            SaveFileDialog.Dispose()
        Catch e As IO.IOException
            MsgBox("'" & FileName & "' 파일은" & vbNewLine & "다른 프로세스에서 사용 중이므로 프로세스에서 액세스할 수 없습니다.", MsgBoxStyle.Exclamation)
        Catch e As Exception
            ErrorReports("DF:fnExcelOutput", e)
        End Try
        '''시트 생성
        If OutputMode = True Then
            Try
                ' Opens the saved file through the shell with the program associated with its
                ' extension.
                Process.Start(FileName)
            Catch ex As Exception
                MsgBox("엑셀 프로그램을 실행할 수 없습니다.", MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Builds one CSV line of bytes for a row. SubItems is indexed by column position, so each item
    ''' needs at least as many subitems as the list has columns; if anything throws, the error goes
    ''' to ErrorReports and byteArr still holds the encoding of the still-empty strTemp, so that row
    ''' adds nothing to the file.
    ''' </summary>
    Private Shared Function fnReturnExcelRowData(ByVal TarLvItem As ListViewItem, _
                                          ByVal TargetList As ListView, _
                                          ByVal ZeroWidthExceptTF As Boolean, _
                                          ByVal blnExceptTF As Boolean, _
                                          ByVal ParamArray strExceptKeyWord() As String) As Byte()
        '''''엑셀 Row 데이터 구성''''''''''
        Dim strTemp As String = ""
        Dim strTempSplit As String = ""
        Dim byteArr() As Byte = System.Text.Encoding.GetEncoding(949).GetBytes(strTemp)
        Dim intColumnCount As Integer = 0
        Try

            For intColumnCount = 0 To TargetList.Columns.Count - 1 '//헤더값 개수와 동일
                Dim blnTrigger As Boolean = True
                For Each strTarget As String In strExceptKeyWord
                    If TargetList.Columns(intColumnCount).Text = strTarget Then
                        blnTrigger = Not blnExceptTF
                        Exit For
                    Else
                        blnTrigger = blnExceptTF
                    End If
                Next
                If blnTrigger AndAlso (Not ZeroWidthExceptTF Or _
                    ZeroWidthExceptTF And TargetList.Columns(intColumnCount).Width > 0) Then
                    ' Ideographic full-width spaces in cell text become LF, giving multi-line
                    ' cells inside the quotes; header text gets no such replacement.
                    strTempSplit = """" & TarLvItem.SubItems(intColumnCount).Text.Replace("　", vbLf).Replace("""", """""") & """"
                    strTemp = strTemp & strTempSplit & ","
                End If
            Next
            strTemp = strTemp.TrimEnd(","c)
            strTemp = strTemp & vbLf
            byteArr = System.Text.Encoding.GetEncoding(949).GetBytes(strTemp)
        Catch e As Exception
            ErrorReports("DF:fnExcelOutput", e)
        End Try
        Return byteArr
    End Function

End Class
