Imports System.Data.SqlClient

''' <summary>
''' Adds a subject, or with ActionCode 1 edits the one named SubjectName: name, class room,
''' teacher, fee and the timetable division its periods use (index 0 = none).
''' </summary>
Public Class frmSubjectAdd2
    Inherits frmConfigItemAdd

    ''' <summary>
    ''' In edit mode the row is looked up by this name in the Subject column, not by No.
    ''' </summary>
    Public SubjectName As String = ""
    Public ActionCode As Integer = 0

    Public Sub New()
        MyBase.New()
        ' The SubjectTime combo lists 사용안함 first, then seven 시간표 구성 entries, so index 0 is "none".
        Define("과목", "Subject", "No", New String() {"Subject;과목명;T;1", "Class;강의실;T;0", "Teacher;선생님;T;0", "Price;수강료;N;0", _
               "SubjectTime;시간표;C:사용안함|시간표 구성 #1|시간표 구성 #2|시간표 구성 #3|시간표 구성 #4|시간표 구성 #5|시간표 구성 #6|시간표 구성 #7;0"})
        ' ActionCode is still 0 while New runs, because callers set it only after construction, so
        ' Status is always fixed here; Load removes it again for edits.
        If ActionCode = 0 Then FixedValues("Status") = "진행"
        ' No screen sets a subject's group; 반 이동 (frmMemberSubjectMove) reads it as text.
        FixedValues("s_group") = ""
    End Sub

    Public ReadOnly Property txtSubject() As TextBox
        Get
            Return Box("Subject")
        End Get
    End Property

    Public ReadOnly Property cboSubjectTime() As ComboBox
        Get
            Return Box("SubjectTime")
        End Get
    End Property

    Private Sub frmSubjectAdd2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Removing the fixed Status keeps an edit from resetting the subject's current status to
        ' 진행.
        If ActionCode = 1 Then FixedValues.Remove("Status")
        ' The query runs only when editing with no row number yet; once Idx holds a value, a later
        ' Load skips it.
        If ActionCode <> 1 Or Idx > 0 Then Exit Sub
        Dim con As New SqlConnection(DBCONN.ConnectionString)
        Try
            con.Open()
            Dim cmd As SqlCommand = con.CreateCommand
            cmd.CommandText = "SELECT No, Subject, Class, Teacher, Price, ISNULL(SubjectTime, '') SubjectTime FROM Subject WHERE Subject=@Subject "
            cmd.Parameters.Add("@Subject", SqlDbType.VarChar).Value = SubjectName
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() Then
                ' The row's No goes into Idx, and the name box is made read-only, so an edit keeps
                ' the subject's name.
                Idx = CInt(dr("No"))
                txtSubject.Text = dr("Subject").ToString : txtSubject.ReadOnly = True
                Box("Class").Text = dr("Class").ToString
                Box("Teacher").Text = dr("Teacher").ToString
                Box("Price").Text = dr("Price").ToString
                ' The stored division is applied only when it exactly matches a combo item; an
                ' empty or unknown value leaves the combo as it was.
                If cboSubjectTime.Items.Contains(dr("SubjectTime").ToString) Then cboSubjectTime.Text = dr("SubjectTime").ToString
            End If
            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            con.Close()
        End Try
    End Sub
End Class
