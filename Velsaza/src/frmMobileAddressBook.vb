' A window that lists members from the database in a list view and exports them as a
' comma-separated phone address book file in one of four column layouts. UpdateGrid builds the
' query from the filter combo boxes, reads it through the form's shared connection, command and
' reader, and fills lvMember with rows grouped by sex and status. The export handler reads only
' lvMember's subitems, never the database, so a file reflects the last refresh. Each Output_
' function turns one list item into zero, one or two lines joined by "|||", and the caller turns
' that marker into line feeds.
Option Explicit On
Imports System.IO
Imports System.Text
Imports System.Data.SqlClient

Public Class frmMobileAddressBook
    ''' <summary>
    ''' One connection, one command bound to it and one reader field are shared by every refresh;
    ''' UpdateGrid opens the connection and its Finally block closes it each time.
    ''' </summary>
    Private strConn As New SqlConnection(DBCONN.ConnectionString)
    Private cmdSQL As SqlCommand = strConn.CreateCommand
    Private dr As SqlDataReader

    ''' <summary>
    ''' The combos are filled and given a selection before UpdateGrid runs, because UpdateGrid reads
    ''' cboMemberDiv.SelectedIndex, cboSubject.Text and cboLevel.SelectedIndex to build its query.
    ''' PERMIT_EXCEL decides whether the export button is usable.
    ''' </summary>
    Private Sub frmMobileAddressBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        ucMemberAdd.Enabled = PERMIT_EXCEL

        Call COMMONFUNCTION.UpdateSubjectList(cboSubject, True)
        Call COMMONFUNCTION.UpdateLevelList(cboLevel)
        Me.cboMemberDiv.SelectedIndex = 0
        Me.cboMaker.SelectedIndex = 0

        Call UpdateGrid()
    End Sub

    ''' <summary>
    ''' Rebuilds lvMember from scratch: the SQL text is assembled from the current combo selections,
    ''' then one list item is added per returned row.
    ''' </summary>
    Private Sub UpdateGrid()
        Dim intGroup As Short

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            ' The subject join puts B.Status='정상' in the ON clause, so members without an active
            ' subject still come back with nulls. DISTINCT collapses the repeated rows a member
            ' gets for each active subject. A later B.Subject condition drops the null rows, so
            ' only members with a matching subject remain.
            cmdSQL.CommandText = "SELECT DISTINCT A.Code, A.Name, A.Status, A.Sex, A.Birth, A.Lunar, A.Tel, A.Mobile1, A.Mobile2, A.EMail FROM Member A LEFT OUTER JOIN Member_Subject B ON A.Code=B.Code AND B.Status='정상' "

            '재원, 미납
            Select Case cboMemberDiv.SelectedIndex
                ' Each case starts a WHERE clause, so the subject and level fragments below can
                ' always begin with AND.
                Case 0 : cmdSQL.CommandText &= "WHERE A.No>0 "
                Case 1 : cmdSQL.CommandText &= "WHERE (A.status='정상' OR A.status='미납') "
                Case 2 : cmdSQL.CommandText &= "WHERE A.status='미등록' "
            End Select

            Select Case cboSubject.Text
                Case "전체 수강 과목"
                    ' When the flag is False, "all subjects" is limited to the list SubjectAllList
                    ' builds from the subject combo; when it is True, no subject condition is
                    ' added.
                    If VAR_IS_ALLSUBJECT = False Then
                        cmdSQL.CommandText &= "AND B.Subject IN (" & COMMONFUNCTION.SubjectAllList(cboSubject) & ") "
                    End If
                Case Else
                    cmdSQL.CommandText &= "AND B.Subject=@Subject "
            End Select

            ' Index 0 is taken as "all levels" and adds nothing; any other selection filters on
            ' the combo's text.
            Select Case cboLevel.SelectedIndex
                Case 0
                Case Else
                    cmdSQL.CommandText &= "AND A.level=@Level "
            End Select

            cmdSQL.CommandText &= "ORDER BY A.name "

            ' The command object is reused on every refresh, so old parameters are cleared first.
            ' Both parameters are always added, even when the SQL text does not reference one of
            ' them.
            With cmdSQL.Parameters
                .Clear()
                .Add("@Subject", SqlDbType.VarChar).Value = cboSubject.Text
                .Add("@Level", SqlDbType.VarChar).Value = cboLevel.Text
            End With

            dr = cmdSQL.ExecuteReader
            lvMember.BeginUpdate()
            lvMember.Items.Clear()
            intGroup = 0

            If dr.HasRows = True Then
                ' Each row's group index becomes the list item's image index. "남자" rows get 0 for
                ' 정상 or 연기, 1 for 미납 and 2 for anything else. Every other sex value gets 3, 4 and
                ' 5 for the same statuses, so a non-male 미납 member gets 4.
                Do While dr.Read = True

                    '--------------------------------------------------------------------------------
                    '그룹핑
                    '--------------------------------------------------------------------------------
                    If dr("sex") = "남자" Then
                        If dr("status") = "정상" Or dr("status") = "연기" Then
                            intGroup = 0
                        ElseIf dr("status") = "미납" Then
                            intGroup = 1
                        Else
                            intGroup = 2
                        End If
                    Else
                        If dr("status") = "정상" Or dr("status") = "연기" Then
                            intGroup = 3
                        ElseIf dr("status") = "미납" Then
                            intGroup = 4
                        Else
                            intGroup = 5
                        End If
                    End If

                    '--------------------------------------------------------------------------------

                    With lvMember.Items.Add("학원", intGroup)
                        ' Subitem positions are fixed: 1 name, 2 tel, 3 mobile1, 4 mobile2, 5
                        ' email. Every Output_ function reads these indexes, so reordering them
                        ' changes every export layout.
                        .SubItems.Add(dr("name"))

                        ' A number shorter than 7 characters is shown as empty. For example "123"
                        ' becomes "", and so does a null column, whose ToString is empty. The
                        ' Output_ functions treat an empty subitem as "no number".
                        If dr("tel").ToString.Length < 7 Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(dr("tel"))
                        End If

                        If dr("mobile1").ToString.Length < 7 Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(dr("mobile1"))
                        End If

                        If dr("mobile2").ToString.Length < 7 Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(dr("mobile2"))
                        End If

                        ' ToString turns a null email into an empty string, so the Add call
                        ' receives text.
                        .SubItems.Add(dr("email").ToString)

                    End With
                Loop
            End If

            lvMember.EndUpdate()
            dr.Close()

            StatusBarPanel1.Text = "수강생 검색이 완료되었습니다."
            ' The count shown is the number of list items, which is one per distinct row returned.
            StatusBarPanel2.Text = "검색 인원 : " & lvMember.Items.Count & "명"
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ucRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucRefresh.Click
        Call UpdateGrid()
    End Sub

    ''' <summary>
    ''' Exports what lvMember currently shows. The user first confirms the chosen layout, then picks
    ''' a file.
    ''' </summary>
    Private Sub ucMemberAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberAdd.Click
        Dim strEnter As String

        If MsgBox("변환 형식을 '" & cboMaker.Text & "'을(를) 선택하였습니다." & vbCrLf & _
                  "일부 구형 단말기에서는 CSV양식이 일치하지 않을 수 있습니다.", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        Try
            If saveFileName.ShowDialog() = DialogResult.OK Then
                ' FileMode.Create overwrites an existing file of the same name.
                Dim MyFileStream As New FileStream(saveFileName.FileName, FileMode.Create, FileAccess.Write)
                ' Text is written as char arrays through a BinaryWriter using the system default
                ' encoding. Writing a String directly would add a length prefix; char arrays write
                ' only the encoded characters. Lines end with a bare LF.
                Dim MyWriter As New BinaryWriter(MyFileStream, System.Text.Encoding.Default)

                MyWriter.Seek(0, SeekOrigin.Begin)

                ' Each layout index writes its own header line, then one or two lines per list
                ' item from the matching Output_ function. An index outside 0 to 3 leaves the file
                ' empty.
                Select Case cboMaker.SelectedIndex
                    Case 0  'Anycall
                        MyWriter.Write("구분,이름,종류,전화번호1,종류,전화번호2,종류,전화번호3,종류,전화번호4,종류,전화번호5,이메일,주소,메모".ToCharArray)
                        MyWriter.Write(Chr(10))

                        For Each MyItem As ListViewItem In lvMember.Items
                            strEnter = Output_Anycall(MyItem)
                            ' An empty result means the item had no phone number and is skipped.
                            ' "|||" separates a student line from the parent line, and the replace
                            ' puts each on its own line.
                            If strEnter.Length > 0 Then
                                strEnter = strEnter.Replace("|||", vbLf)
                                MyWriter.Write(strEnter.ToCharArray)
                                MyWriter.Write(Chr(10))
                            End If
                        Next

                    Case 1  'LG Cyon
                        MyWriter.Write("이름,공개여부,그룹,휴대폰,집전화,사무실,대표번호,이메일,내용,회사이름,직위,홈페이지,기타번호,팩스,국가,우편번호,도시,구,동,사서함".ToCharArray)
                        MyWriter.Write(Chr(10))

                        For Each MyItem As ListViewItem In lvMember.Items
                            strEnter = Output_Cyon(MyItem)
                            If strEnter.Length > 0 Then
                                strEnter = strEnter.Replace("|||", vbLf)
                                MyWriter.Write(strEnter.ToCharArray)
                                MyWriter.Write(Chr(10))
                            End If
                        Next

                    Case 2  'Motorola
                        MyWriter.Write("저장번호,이름,그룹,대표전화,휴대폰,집전화,회사전화,Fax,기타,E-Mail,기념일,Memo,".ToCharArray)
                        MyWriter.Write(Chr(10))

                        For Each MyItem As ListViewItem In lvMember.Items
                            strEnter = Output_Motorola(MyItem)
                            If strEnter.Length > 0 Then
                                strEnter = strEnter.Replace("|||", vbLf)
                                MyWriter.Write(strEnter.ToCharArray)
                                MyWriter.Write(Chr(10))
                            End If
                        Next

                    Case 3  'SKY
                        MyWriter.Write("이름,그룹,전화번호1,전화번호2,전화번호3,전화번호4,전화번호5,기념일1,기념일2,E-mail1,E-mail2,메모".ToCharArray)
                        MyWriter.Write(Chr(10))

                        For Each MyItem As ListViewItem In lvMember.Items
                            strEnter = Output_Sky(MyItem)
                            If strEnter.Length > 0 Then
                                strEnter = strEnter.Replace("|||", vbLf)
                                MyWriter.Write(strEnter.ToCharArray)
                                MyWriter.Write(Chr(10))
                            End If
                        Next
                End Select

                ' Closing the writer also closes the file stream beneath it.
                MyWriter.Close()

                Call COMMONFUNCTION.ShowMsg("주소록 파일이 저장되었습니다.", 2)
            End If
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub ucClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With chkSeperate checked, tel and mobile1 go on the student's line and mobile2 becomes a
    ''' separate contact named name plus "부모님". Unchecked, all three numbers share one line. A line
    ''' is produced only if at least one of its numbers is non-empty.
    ''' </summary>
    Private Function Output_Anycall(ByVal MyItem As ListViewItem) As String
        Output_Anycall = ""

        If chkSeperate.Checked Then
            If MyItem.SubItems(2).Text.Length > 0 Or MyItem.SubItems(3).Text.Length > 0 Then
                Output_Anycall = ""
                Output_Anycall &= "학원," & MyItem.SubItems(1).Text & ","
                Output_Anycall &= "1," & MyItem.SubItems(2).Text & ","
                Output_Anycall &= "0," & MyItem.SubItems(3).Text & ","
                ' The trailing literals pad the remaining type and number columns so the field
                ' count matches the header.
                Output_Anycall &= "0,,0,,,,"
                Output_Anycall &= MyItem.SubItems(5).Text & ",,"
            End If

            If MyItem.SubItems(4).Text.Length > 0 Then
                If Output_Anycall.Length > 0 Then
                    Output_Anycall &= "|||"
                End If

                Output_Anycall &= "학원," & MyItem.SubItems(1).Text & "부모님,"
                Output_Anycall &= "1,,"
                Output_Anycall &= "0," & MyItem.SubItems(4).Text & ","
                ' The parent line carries only mobile2 and leaves the email column empty. For name
                ' "A" and mobile2 "0109" the line is "학원,A부모님,1,,0,0109,0,,0,,,,,,".
                Output_Anycall &= "0,,0,,,,,,"
            End If
        Else
            If MyItem.SubItems(2).Text.Length > 0 Or MyItem.SubItems(3).Text.Length > 0 Or MyItem.SubItems(4).Text.Length > 0 Then
                Output_Anycall = ""
                Output_Anycall &= "학원," & MyItem.SubItems(1).Text & ","
                Output_Anycall &= "1," & MyItem.SubItems(2).Text & ","
                Output_Anycall &= "0," & MyItem.SubItems(3).Text & ","
                Output_Anycall &= "0," & MyItem.SubItems(4).Text & ",0,,,,"
                Output_Anycall &= MyItem.SubItems(5).Text & ",,"
            End If
        End If
    End Function

    ''' <summary>
    ''' Uses the same split rule as Output_Anycall. Fields follow the header order: name, fixed "X"
    ''' and "학원", the number columns, a fixed 1, then email and empty trailing columns.
    ''' </summary>
    Private Function Output_Cyon(ByVal MyItem As ListViewItem) As String
        Output_Cyon = ""

        If chkSeperate.Checked Then
            If MyItem.SubItems(2).Text.Length > 0 Or MyItem.SubItems(3).Text.Length > 0 Then
                Output_Cyon = ""
                Output_Cyon &= MyItem.SubItems(1).Text & ",X,학원,"
                Output_Cyon &= MyItem.SubItems(2).Text & ","
                Output_Cyon &= MyItem.SubItems(3).Text & ",,1,"
                Output_Cyon &= MyItem.SubItems(5).Text & ",,,,,,,,,,,,"
            End If

            If MyItem.SubItems(4).Text.Length > 0 Then
                If Output_Cyon.Length > 0 Then
                    Output_Cyon &= "|||"
                End If

                Output_Cyon &= MyItem.SubItems(1).Text & "부모님,X,학원,"
                Output_Cyon &= MyItem.SubItems(4).Text & ",,,1,"
                ' Unlike the other three layouts, this parent line repeats the student's email.
                Output_Cyon &= MyItem.SubItems(5).Text & ",,,,,,,,,,,,"
            End If
        Else
            If MyItem.SubItems(2).Text.Length > 0 Or MyItem.SubItems(3).Text.Length > 0 Or MyItem.SubItems(4).Text.Length > 0 Then
                Output_Cyon = ""
                Output_Cyon &= MyItem.SubItems(1).Text & ",X,학원,"
                Output_Cyon &= MyItem.SubItems(2).Text & ","
                Output_Cyon &= MyItem.SubItems(3).Text & ","
                Output_Cyon &= MyItem.SubItems(4).Text & ",1,"
                Output_Cyon &= MyItem.SubItems(5).Text & ",,,,,,,,,,,,"
            End If
        End If
    End Function

    ''' <summary>
    ''' Uses the same split rule as Output_Anycall. Each line starts with a fixed "000" and uses
    ''' fixed "학원" and 3 as the next columns after the name.
    ''' </summary>
    Private Function Output_Motorola(ByVal MyItem As ListViewItem) As String
        Output_Motorola = ""

        If chkSeperate.Checked Then
            If MyItem.SubItems(2).Text.Length > 0 Or MyItem.SubItems(3).Text.Length > 0 Then
                Output_Motorola = ""
                Output_Motorola &= "000,"
                Output_Motorola &= MyItem.SubItems(1).Text & ",학원,3,"
                Output_Motorola &= MyItem.SubItems(2).Text & ","
                Output_Motorola &= MyItem.SubItems(3).Text & ","
                Output_Motorola &= ",,"
                Output_Motorola &= MyItem.SubItems(5).Text & ",,,"
            End If

            If MyItem.SubItems(4).Text.Length > 0 Then
                If Output_Motorola.Length > 0 Then
                    Output_Motorola &= "|||"
                End If

                Output_Motorola &= "000,"
                Output_Motorola &= MyItem.SubItems(1).Text & "부모님,학원,3,"
                ' The parent line pads with empty columns and carries no email.
                Output_Motorola &= MyItem.SubItems(4).Text & ",,,,,,,"
            End If
        Else
            If MyItem.SubItems(2).Text.Length > 0 Or MyItem.SubItems(3).Text.Length > 0 Or MyItem.SubItems(4).Text.Length > 0 Then
                Output_Motorola = ""
                Output_Motorola &= "000,"
                Output_Motorola &= MyItem.SubItems(1).Text & ",학원,3,"
                Output_Motorola &= MyItem.SubItems(2).Text & ","
                Output_Motorola &= MyItem.SubItems(3).Text & ","
                Output_Motorola &= MyItem.SubItems(4).Text & ",,"
                Output_Motorola &= MyItem.SubItems(5).Text & ",,,"
            End If
        End If
    End Function

    ''' <summary>
    ''' Uses the same split rule as Output_Anycall. Columns follow this layout's header: name, fixed
    ''' "학원", up to three numbers, empty anniversary columns, then email.
    ''' </summary>
    Private Function Output_Sky(ByVal MyItem As ListViewItem) As String
        Output_Sky = ""

        If chkSeperate.Checked Then
            If MyItem.SubItems(2).Text.Length > 0 Or MyItem.SubItems(3).Text.Length > 0 Then
                Output_Sky = ""
                Output_Sky &= MyItem.SubItems(1).Text & ",학원,"
                Output_Sky &= MyItem.SubItems(2).Text & ","
                Output_Sky &= MyItem.SubItems(3).Text & ",,,,,,"
                Output_Sky &= MyItem.SubItems(5).Text & ",,"
            End If

            If MyItem.SubItems(4).Text.Length > 0 Then
                If Output_Sky.Length > 0 Then
                    Output_Sky &= "|||"
                End If

                Output_Sky &= MyItem.SubItems(1).Text & "부모님,학원,"
                ' The parent line places mobile2 in the first number column and leaves email
                ' empty.
                Output_Sky &= MyItem.SubItems(4).Text & ",,,,,,,,,"
            End If
        Else
            If MyItem.SubItems(2).Text.Length > 0 Or MyItem.SubItems(3).Text.Length > 0 Or MyItem.SubItems(4).Text.Length > 0 Then
                Output_Sky = ""
                Output_Sky &= MyItem.SubItems(1).Text & ",학원,"
                Output_Sky &= MyItem.SubItems(2).Text & ","
                Output_Sky &= MyItem.SubItems(3).Text & ","
                Output_Sky &= MyItem.SubItems(4).Text & ",,,,,"
                Output_Sky &= MyItem.SubItems(5).Text & ",,"
            End If
        End If
    End Function

End Class
