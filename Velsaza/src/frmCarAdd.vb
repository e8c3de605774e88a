' Add-or-edit dialog for one row of the Car table. When Idx is above zero, loading the form fills
' the fields from the row whose no equals Idx. OK validates the input, checks that car_div is not
' held by another row, then inserts or updates and sets DialogResult to OK. Both handlers share
' one connection and command, each opening and closing the connection around its own work and
' clearing the parameters first. Idx must be set before the form is shown.
Imports System.Data.SqlClient

Public Class frmCarAdd

    Dim strConn As New SqlConnection(Velsaza.DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlClient.SqlDataReader
    ''' <summary>
    ''' Zero means a new car; a positive value is the no of the row to edit, and both the load and
    ''' the save branch on it.
    ''' </summary>
    Public Idx As Integer = 0

    Private Sub frmTeacherAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text) : 
        If Idx > 0 Then
            Try
                Cursor = Cursors.WaitCursor : strConn.Open()
                cmdSQL.CommandText = "SELECT no AS idx, car_div, car_num, car_driver, car_mobile, point1, point2, point3 FROM Car WHERE no=@idx "
                With cmdSQL.Parameters : .Clear()
                    .Add("@idx", SqlDbType.Int).Value = Idx
                End With :
                dr = cmdSQL.ExecuteReader()
                If dr.HasRows Then
                    While (dr.Read())
                        txtCarDiv.Text = dr("car_div")
                        txtCarNum.Text = dr("car_num")
                        txtPoint1.Text = dr("point1")
                        txtPoint2.Text = dr("point2")
                        txtPoint3.Text = dr("point3")
                        txtCarDriver.Text = dr("car_driver")
                        ' The mobile number is stored as three hyphen-joined parts, so
                        ' "010-1234-5678" fills the three fields with "010", "1234" and "5678". A
                        ' stored value with fewer than two hyphens makes the index throw, and the
                        ' catch reports it.
                        cboCarMobile1.Text = dr("car_mobile").ToString.Split("-")(0)
                        txtCarMobile2.Text = dr("car_mobile").ToString.Split("-")(1)
                        txtCarMobile3.Text = dr("car_mobile").ToString.Split("-")(2)
                    End While
                End If :
                dr.Close() : 
            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Finally : strConn.Close() : Cursor = Cursors.Default
            End Try
        End If :
        txtCarDiv.Focus() :
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only car_div and the driver are required; if the other fields are left empty, the mobile
        ' number is saved as "--".
        If txtCarDiv.Text.Length = 0 Then
            MsgBox("차량 구분 명칭을 입력하세요.", vbExclamation, Nothing) : txtCarDiv.Focus() : Exit Sub
        End If
        If txtCarDriver.Text.Length = 0 Then
            MsgBox("차량 운행 기사를 입력하세요.", vbExclamation, Nothing) : txtCarDriver.Focus() : Exit Sub
        End If : 

        Try
            Cursor = Cursors.WaitCursor : strConn.Open() : 
            ' All eight parameters are added before the command text is chosen, so the same
            ' collection serves both the uniqueness check and the insert or update that follows.
            With cmdSQL.Parameters : .Clear()
                .Add("@idx", SqlDbType.Int).Value = Idx
                .Add("@car_div", SqlDbType.VarChar).Value = txtCarDiv.Text
                .Add("@car_num", SqlDbType.VarChar).Value = txtCarNum.Text
                .Add("@car_driver", SqlDbType.VarChar).Value = txtCarDriver.Text
                .Add("@car_mobile", SqlDbType.VarChar).Value = (cboCarMobile1.Text & "-" & txtCarMobile2.Text & "-" & txtCarMobile3.Text)
                .Add("@point1", SqlDbType.VarChar).Value = txtPoint1.Text
                .Add("@point2", SqlDbType.VarChar).Value = txtPoint2.Text
                .Add("@point3", SqlDbType.VarChar).Value = txtPoint3.Text
            End With : 
            If Idx = 0 Then 
                cmdSQL.CommandText = "SELECT COUNT(*) FROM Car WHERE car_div=@car_div "
                ' Exit Sub inside Try still runs Finally, so the connection closes and the cursor
                ' resets. The dialog stays open for correction.
                If cmdSQL.ExecuteScalar > 0 Then
                    MsgBox("이미 등록된 차량 구분 명칭입니다." & vbNewLine & "다른 구분명을 입력하세요.", MsgBoxStyle.Exclamation) : Exit Sub
                End If :
                cmdSQL.CommandText = "INSERT INTO Car(car_div, car_num, car_driver, car_mobile, point1, point2, point3) VALUES(@car_div, @car_num, @car_driver, @car_mobile, @point1, @point2, @point3) "
                cmdSQL.ExecuteNonQuery()
            Else
                ' Excluding the row's own no lets an edit keep its current car_div while still
                ' rejecting a name used by another row.
                cmdSQL.CommandText = "SELECT COUNT(*) FROM Car WHERE car_div=@car_div AND no<>@idx "
                If cmdSQL.ExecuteScalar > 0 Then
                    MsgBox("이미 등록된 차량 구분 명칭입니다." & vbNewLine & "다른 구분명을 입력하세요.", MsgBoxStyle.Exclamation) : Exit Sub
                End If : 
                cmdSQL.CommandText = "UPDATE Car SET car_div=@car_div, car_num=@car_num, car_driver=@car_driver, car_mobile=@car_mobile, point1=@point1, point2=@point2, point3=@point3 WHERE no=@idx "
                cmdSQL.ExecuteNonQuery()
            End If : 
            If Idx = 0 Then COMMONFUNCTION.fnAddWorking("새 차량정보 등록") Else COMMONFUNCTION.fnAddWorking("차량정보 수정")

            If Idx = 0 Then COMMONFUNCTION.ShowMsg("새 차량정보가 등록되었습니다.", 2) Else COMMONFUNCTION.ShowMsg("차량정보를 수정하였습니다.", 2)
            ' This is reached only after a successful save, so the caller sees OK only when the
            ' row was written. On an exception it stays unset.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally : strConn.Close() : Cursor = Cursors.Default
        End Try
    End Sub
End Class
