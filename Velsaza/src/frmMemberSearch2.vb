''' <summary>
''' Merges with the designer partial, which supplies the Form base and all controls.
''' 수강생 전체작업: 조건에 맞는 수강생을 표(dgridScore, dtMember)로 보여 주고, 항목편집(frmColumnEdit)으로
''' 보일 열을 고른다.
''' </summary>
Public Class frmMemberSearch2
    ''' <summary>
    ''' Keeps UpdateGrid from querying while Load fills the combo boxes and sets SelectedIndex,
    ''' because those changes raise SelectedIndexChanged; Load sets it only after ApplyColumns, then
    ''' refreshes the grid once itself.
    ''' </summary>
    Private isLoaded As Boolean = False
    ' frmColumnEdit의 체크상자와 (같은 자리의) dtMember의 열
    Private ReadOnly CheckNames() As String = {"chkCodeTF", "chkEduCardTF", "chkNameTF", "chkNicknameTF", "chkLevelTF", "chkStatusTF", "chkJuminTF", _
        "chkSexTF", "chkBirthTF", "chkLunarTF", "chkTelTF", "chkMobile1TF", "chkMobile2TF", "chkZipTF", "chkAddress1TF", "chkAddress2TF", _
        "chkSchoolDivTF", "chkSchoolNameTF", "chkGradeTF", "chkJobTF", "chkRegDateTF"}
    ''' <summary>
    ''' Pairs with CheckNames by index, with 21 entries in each, so a new column needs an entry at
    ''' the same position in both arrays; EMail has no entry, so ApplyColumns never changes its
    ''' mapping.
    ''' </summary>
    Private ReadOnly ColumnNames() As String = {"Code", "EduCard", "Name", "Nickname", "Level", "Status", "Jumin", _
        "Sex", "Birth", "Lunar", "Tel", "Mobile1", "Mobile2", "Zip", "Address1", "Address2", _
        "Student", "SchoolName", "SchoolGrade", "Job", "RegDate"}

    Private Sub frmMemberSearch2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnAddWorking("[실행] " & Me.Text)
        UpdateSubjectList(cboSubjectList, True)
        fnSetComboMemberStatus(cboMemberDiv, 0, True)
        cboMemberDiv.SelectedIndex = 0
        ApplyColumns()
        isLoaded = True
        UpdateGrid()
    End Sub

    Private Sub UpdateGrid()
        If Not isLoaded Then Exit Sub
        Dim strStatus As String = ""
        ' If the selected item is not a clsMyList, strStatus stays empty, and the @Status='' test
        ' then matches every status.
        If TypeOf cboMemberDiv.SelectedItem Is VARS.clsMyList Then strStatus = CType(cboMemberDiv.SelectedItem, VARS.clsMyList).CodeData
        Dim strSQL As String = "SELECT DISTINCT M.Code, M.EduCard, M.Name, M.Nickname, M.Level, M.Status, M.Jumin, M.Sex, " & _
                               "M.BirthYear, M.BirthDay, M.Lunar, M.Tel, M.Mobile1, M.Mobile2, M.EMail, M.Zip, M.Address1, M.Address2, " & _
                               "M.Student, M.SchoolName, M.SchoolGrade, M.Job, M.RegDate FROM Member M LEFT JOIN Member_Subject S ON S.Code=M.Code " & _
                               "WHERE (@Status='' OR M.Status=@Status) "
        ' At index 0 no subject condition is added, although @Subject is still passed; DISTINCT
        ' stops a member with several Member_Subject rows from being listed once per subject.
        If cboSubjectList.SelectedIndex > 0 Then strSQL &= "AND S.Subject=@Subject "
        dtMember.Rows.Clear()
        For Each r As DataRow In fnMemberTable(strSQL & "ORDER BY M.Name", "@Status", strStatus, "@Subject", cboSubjectList.Text).Rows
            ' Values are added by position, so their order must match dtMember's columns,
            ' including EMail between Mobile2 and Zip. BirthYear 1990 with BirthDay "03/15" gives
            ' "1990/03/15"; an empty or zero year gives just "03/15".
            dtMember.Rows.Add(r("Code").ToString, r("EduCard").ToString, r("Name").ToString, r("Nickname").ToString, r("Level").ToString,
                              r("Status").ToString, r("Jumin").ToString, r("Sex").ToString,
                              IIf(Val(r("BirthYear") & "") > 0, r("BirthYear") & "/", "") & r("BirthDay").ToString,
                              IIf(CBool(r("Lunar")), "음력", "양력"), r("Tel").ToString, r("Mobile1").ToString, r("Mobile2").ToString,
                              r("EMail").ToString, r("Zip").ToString, r("Address1").ToString, r("Address2").ToString, r("Student").ToString,
                              r("SchoolName").ToString, r("SchoolGrade").ToString, r("Job").ToString, CDate(r("RegDate")).ToShortDateString)
        Next
        StatusBarPanel1.Text = "검색 인원 : " & dtMember.Rows.Count & "명"
    End Sub

    Private Sub ApplyColumns()
        For i As Integer = 0 To CheckNames.Length - 1
            ' The stored value defaults to True, so a column is shown until a saved setting hides
            ' it.
            Dim isShow As Boolean = CBool(DBCONN.rk.GetValue("ColumnEdit_" & CheckNames(i), True))
            ' A Hidden mapping removes the column from the grid and also from the Excel export,
            ' which checks the same mapping.
            dtMember.Columns(ColumnNames(i)).ColumnMapping = IIf(isShow, MappingType.Element, MappingType.Hidden)
        Next
    End Sub

    Private Sub ucColumnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucColumnEdit.Click
        Dim frm As New frmColumnEdit
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ApplyColumns()
            dgridScore.Refresh()
        End If
    End Sub

    Private Sub Filter_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMemberDiv.SelectedIndexChanged, cboSubjectList.SelectedIndexChanged, ucRefresh.Click
        UpdateGrid()
    End Sub

    Private Sub dgridScore_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgridScore.DoubleClick, cmDetail.Click
        ' CurrentRowIndex indexes DataView rather than dtMember, so it is checked against
        ' DataView.Count; an empty grid exits here.
        If dgridScore.CurrentRowIndex < 0 OrElse dgridScore.CurrentRowIndex >= DataView.Count Then Exit Sub
        sbMemberDetailView(Me.MdiParent, DataView(dgridScore.CurrentRowIndex)("Code").ToString, -1)
    End Sub

    Private Sub ucExcelOutput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucExcelOutput.Click
        ' 표를 목록으로 옮겨 엑셀 파일로 쓴다.
        Dim lv As New ListView
        lv.View = View.Details
        For Each c As DataColumn In dtMember.Columns
            If c.ColumnMapping <> MappingType.Hidden Then lv.Columns.Add(c.ColumnName, 80)
        Next
        For Each r As DataRowView In DataView
            Dim itm As ListViewItem = Nothing
            For Each c As DataColumn In dtMember.Columns
                If c.ColumnMapping = MappingType.Hidden Then Continue For
                ' The first visible column becomes the item text and the rest become subitems,
                ' which keeps the cells in line with the headers added above.
                If itm Is Nothing Then itm = lv.Items.Add(r(c.ColumnName).ToString) Else itm.SubItems.Add(r(c.ColumnName).ToString)
            Next
        Next
        ChangeExcel2(lv, Me.Text)
    End Sub

    Private Sub ucClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucClose.Click
        Me.Close()
    End Sub
End Class
