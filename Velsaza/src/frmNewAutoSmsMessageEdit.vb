Imports System.Data.SqlClient

''' <summary>
''' Edits one automatic message (its send time code and text) of the student table SMS or, with
''' SmsUserDiv, of the staff table SMS_User; the row is the one whose SmsDiv is given, added when
''' there is none yet. The send time is the code (0-13) that the lists name (frmNewAutoSmsConfig).
''' </summary>
Public Class frmNewAutoSmsMessageEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key of the SMS or SMS_User row being edited. The caller sets it before the form loads.
    ''' </summary>
    Public SmsDiv As String = ""
    ''' <summary>
    ''' True selects the SMS_User table and false selects SMS (see TableName).
    ''' </summary>
    Public SmsUserDiv As Boolean = False

    ''' <summary>
    ''' One connection and one command are shared by Load and btnOK. Each of them opens the
    ''' connection and closes it in its Finally block.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    ''' <summary>
    ''' These controls are created here and laid out in New.
    ''' </summary>
    Friend WithEvents cboSendTime As New ComboBox
    Friend WithEvents txtSendText As New TextBox
    Friend WithEvents lblByte As New Label
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        MyBase.New()
        Text = "자동 문자 수정"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False : MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(300, 250)
        cboSendTime.DropDownStyle = ComboBoxStyle.DropDownList : cboSendTime.SetBounds(10, 10, 180, 21)
        ' Each entry's position in this list is the SendTime code stored in the table. Inserting
        ' or reordering entries therefore changes what existing rows mean. Index 0 is immediate
        ' sending.
        cboSendTime.Items.AddRange(New Object() {"즉시 발송", "당일 오전 10시 발송", "당일 오전 11시 발송", "당일 오후 1시 발송", "당일 오후 3시 발송", _
            "당일 오후 5시 발송", "당일 오후 7시 발송", "전일 오후 7시 발송", "당일 오후 9시 발송", "당일 오후 10시 발송", "전일 오전 11시 발송", _
            "전일 오후 1시 발송", "전일 오후 3시 발송", "전일 오후 5시 발송"})
        ' A new row, or one whose SendTime is NULL, starts at code 0.
        cboSendTime.SelectedIndex = 0
        txtSendText.Multiline = True : txtSendText.SetBounds(10, 40, 280, 150)
        lblByte.SetBounds(10, 196, 120, 20)
        btnOK.Text = "확인" : btnOK.SetBounds(134, 216, 75, 25)
        btnCancel.Text = "취소" : btnCancel.SetBounds(215, 216, 75, 25) : btnCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        Controls.AddRange(New Control() {cboSendTime, txtSendText, lblByte, btnOK, btnCancel})
        AcceptButton = btnOK : CancelButton = btnCancel
    End Sub

    Private ReadOnly Property TableName() As String
        Get
            ' The table name is concatenated into the SQL because parameters cannot name a table.
            ' Only these two literals can reach it.
            Return IIf(SmsUserDiv, "SMS_User", "SMS")
        End Get
    End Property

    Private Sub frmNewAutoSmsMessageEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            strConn.Open()
            ' Only the first matching row is read.
            cmdSQL.CommandText = "SELECT SendTime, SendText FROM " & TableName & " WHERE SmsDiv=@SmsDiv "
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@SmsDiv", SqlDbType.VarChar).Value = SmsDiv
            Dim dr As SqlDataReader = cmdSQL.ExecuteReader()
            If dr.Read() Then
                ' A stored SendTime outside 0-13 makes SelectedIndex throw. The Catch below
                ' reports it, and text that was not yet read stays empty.
                If Not IsDBNull(dr("SendTime")) Then cboSendTime.SelectedIndex = CInt(dr("SendTime"))
                txtSendText.Text = dr("SendText").ToString
            End If
            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    Private Sub txtSendText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSendText.TextChanged
        ' Counts bytes under code page 949, where Hangul takes two bytes and ASCII one. For
        ' example, "안녕 A" counts 2+2+1+1 = 6 bytes.
        lblByte.Text = System.Text.Encoding.GetEncoding(949).GetByteCount(txtSendText.Text) & " Byte"
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Text that is empty or only whitespace is refused before any database work.
        If txtSendText.Text.Trim.Length = 0 Then MsgBox("문자 내용을 입력하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        Try
            strConn.Open()
            ' The UPDATE is tried first. If it touches no row, the INSERT below runs with the same
            ' three parameters, so the first save of a SmsDiv creates its row.
            cmdSQL.CommandText = "UPDATE " & TableName & " SET SendTime=@SendTime, SendText=@SendText WHERE SmsDiv=@SmsDiv "
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@SendTime", SqlDbType.Int).Value = cboSendTime.SelectedIndex
            cmdSQL.Parameters.Add("@SendText", SqlDbType.VarChar).Value = txtSendText.Text
            cmdSQL.Parameters.Add("@SmsDiv", SqlDbType.VarChar).Value = SmsDiv
            If cmdSQL.ExecuteNonQuery() = 0 Then
                cmdSQL.CommandText = "INSERT INTO " & TableName & "(SmsDiv, SendTime, SendText) VALUES(@SmsDiv, @SendTime, @SendText) "
                cmdSQL.ExecuteNonQuery()
            End If
            ' Logging and the OK result happen only after both statements succeed. After an
            ' exception the dialog stays open.
            fnAddWorking("자동 문자 수정(" & SmsDiv & ")")
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub
End Class
