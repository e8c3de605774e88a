' On load, the form fills the zip and address boxes from the Academy row that matches the current
' academy code, and fills the name box from the academy name plus a suffix. A combo box picks one
' of three label sheets. Changing it swaps the preview image and link caption, and clicking the
' link opens that sheet's product page in Internet Explorer.
Imports System.Data.SqlClient

Public Class frmAcaDMAdd

    ''' <summary>
    ''' These form-level fields are reused by every call; Load opens the connection and its Finally
    ''' block always closes it.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand()
    Dim dr As SqlDataReader

    Private Sub frmHomeworkAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting SelectedIndex to 0 below raises SelectedIndexChanged, so the preview and caption
        ' are in sync before the query runs.
        COMMONFUNCTION.fnAddWorking("[실행]" & Me.Text)

        '라벨지 선택 기본값 지정
        cboClass.SelectedIndex = 0

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            With cmdSQL
                .CommandText = "SELECT Zip, Address1, Address2 FROM Velsaza..Academy WHERE AdminCode=@AdminCode "

                With .Parameters
                    .Clear()
                    .Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
                End With

                dr = .ExecuteReader()
            End With

            If dr.HasRows Then
                ' If several rows share the code, the last row read wins.
                While dr.Read()
                    ' A DBNull column fails the String conversion, so the Catch reports it and the
                    ' boxes that follow stay blank.
                    txtZip.Text = dr.Item("Zip")
                    txtAddress1.Text = dr.Item("Address1")
                    txtAddress2.Text = dr.Item("Address2")
                    txtAcaName.Text = VARS.ACADEMY_NAME & "장"
                End While
            End If

            dr.Close()

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub lnkLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkLabel.LinkClicked
        Dim R As String = ""

        ' Cases 0 to 2 must follow the order of the combo items.
        Select Case cboClass.SelectedIndex
            Case 0
                R = "http://www.formshop.co.kr/product/info.html?pid=496"
            Case 1
                R = "http://www.formshop.co.kr/product/info.html?pid=15"
            Case 2
                R = "http://www.label.kr/Store/detailview.aspx?pClass2=CL521"
        End Select

        Try
            ' Late-bound COM automation; failure to start the browser is reported rather than
            ' thrown.
            Dim ie As Object = CreateObject("InternetExplorer.Application")
            ie.Navigate2(R)
            ie.Visible = True
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub cboClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        ' Image list order must match the combo item order.
        lblLabel.ImageIndex = cboClass.SelectedIndex

        Select Case cboClass.SelectedIndex
            Case 0
                lnkLabel.Text = "폼텍 바로가기"
            Case 1
                lnkLabel.Text = "폼텍 바로가기"
            Case 2
                lnkLabel.Text = "아이라벨 바로가기"
        End Select
    End Sub

End Class
