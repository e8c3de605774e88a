' Restores and saves an MDI child form's window position and size through a shared XML file under
' the startup folder. On load, the stored maximize flag or the form's own row is applied, then
' that row is removed from the file. On closing, the file is read again and the current state is
' written back. Both handlers work only when the file already exists, and both send errors to
' DF.fnErrorReportNcontrol.
Imports System.Data.SqlClient
Public Class frm1MdiChildeParent
    '//작업상태짐계
    Enum WorkingLogDiv As Integer
        Non = 0 '안씀
        Show = 1 '조회
        Run = 2 '실행
        Insert = 3 '입력
        Update = 4 '수정
        Delete = 5 '삭제
        Print = 6 '출력
        Window = 7 '창
    End Enum
    '//공통 변수 및 함수
    Friend strConn As SqlConnection
    Friend da As New SqlDataAdapter
    Dim dsFormSize As New DataSet("FormConfig")   '//폼이 닫힐때 크기를 기억하기 위한 DataSet
    Dim XmlFileName As String = Application.StartupPath & "\XML\FormSize.xml" '//폼 사이즈 파일명
    Friend dtDataTable As New DataTable '//쿼리 데이터 
    Friend blnFormLoadComplete As Boolean = False '//폼이 로드 완료됐는지 확인


    Private Sub frm1MdiChildeParent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dr As DataRow '//로드 사이즈
        Try
            If System.IO.File.Exists(XmlFileName) Then
                dsFormSize.ReadXml(XmlFileName)
                '//폼 조절
                If dsFormSize.Tables("MaxForm").Rows(0).Item(0) = 1 Then
                    Me.WindowState = FormWindowState.Maximized
                Else
                    For Each dr In dsFormSize.Tables("FormSize").Select("FormName='" & Me.Name & "'")
                        ' Location and size are each applied only when both of their values are
                        ' positive, so a stored location of (0, 120) keeps the default position
                        ' while a valid size is still applied.
                        If dr("LocationX") > 0 And dr("LocationY") > 0 Then Me.Location = New Point(dr("LocationX"), dr("LocationY"))
                        If dr("SizeWidth") > 0 And dr("SizeHeight") > 0 Then Me.Size = New Size(dr("SizeWidth"), dr("SizeHeight"))
                        ' The matching row is deleted and the file rewritten, so the form's entry
                        ' stays out of the file until closing adds it back.
                        dr.Delete()
                    Next
                End If
                dsFormSize.WriteXml(XmlFileName)
            End If
        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        End Try
    End Sub
    Private Sub frm0MdiChild_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim dr As DataRow '//로드 사이즈
        Try
            If System.IO.File.Exists(XmlFileName) Then
                ' Clearing before reading keeps the rows left from Load from being merged with the
                ' file's rows.
                dsFormSize.Clear()
                dsFormSize.ReadXml(XmlFileName)
                ' When the form closes maximized, only the flag is stored and no FormSize row is
                ' added, so the next normal open keeps the designer bounds.
                If Me.WindowState = FormWindowState.Maximized Then
                    dsFormSize.Tables("MaxForm").Rows(0).Item(0) = 1
                Else
                    dsFormSize.Tables("MaxForm").Rows(0).Item(0) = 0
                    ' Removing every row with this name before adding one leaves at most one entry
                    ' per form.
                    For Each dr In dsFormSize.Tables("FormSize").Select("FormName='" & Me.Name & "'")
                        dr.Delete()
                    Next
                    dr = dsFormSize.Tables("FormSize").NewRow
                    With dr
                        .Item("FormName") = Me.Name
                        .Item("LocationX") = Me.Location.X
                        .Item("LocationY") = Me.Location.Y
                        .Item("SizeWidth") = Me.Size.Width
                        .Item("SizeHeight") = Me.Size.Height
                    End With
                    dsFormSize.Tables("FormSize").Rows.Add(dr)
                End If
                dsFormSize.WriteXml(XmlFileName)
            End If
        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub



    '//작업로그
    Public Function fnAddWorking(ByVal strFormName As String, ByVal WorkDiv As WorkingLogDiv, ByVal Work As String) As Boolean
        Return fnAddWorking(strFormName, WorkDiv, Work, "")
    End Function
    Public Function fnAddWorking(ByVal strFormName As String, ByVal WorkDiv As WorkingLogDiv, ByVal Work As String, ByVal WorkMemo As String) As Boolean
    End Function
End Class
