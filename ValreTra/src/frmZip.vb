' Shows a postal code lookup dialog that searches by a typed place name within an optional region
' and lets the caller read back the chosen code and address. The constructors store the connection
' and starting values. Load fills the combos and runs a first search only when a starting name was
' given. UpdateGridZip calls one of two stored procedures, depending on the lot-number or
' road-name mode, and turns each row into a list entry. A selection then fills LoadZip and
' LoadAddress, which the caller reads through the read-only properties once the dialog returns OK.
Imports System.Data.SqlClient

Public Class frmZip

    ''' <summary>
    ''' Set only by the list selection handler, and emptied when nothing is selected; btnOk uses an
    ''' empty value to refuse closing.
    ''' </summary>
    Public LoadZip As String = ""
    Public LoadAddress As String = ""
    Private ProductTitle As String = ""
    'First Time의 기본 값으로 사용합니다.설정 값에 맞추어 작동 합니다.
    Private DEFAULT_AREA As String = ""
    ''' <summary>
    ''' Put into the search box on load; a non-empty value triggers an immediate search.
    ''' </summary>
    Private DEFAULT_ZIP_CODE As String = ""
    Private strConn As SqlClient.SqlConnection
    Private cmdSQL As SqlClient.SqlCommand
    ''' <summary>
    ''' Replaced by a new result table on each search, so it only ever holds the latest rows.
    ''' </summary>
    Private dt As New DataTable()
    ''' <summary>
    ''' Chooses both the stored procedure and the address layout; it changes after load only through
    ''' the address type combo.
    ''' </summary>
    Private isNewAddress As Boolean = False
    ''' <summary>
    ''' Stays False while Load sets the combos, so setting the address type during load does not
    ''' start a search too early.
    ''' </summary>
    Private isFormLoadComplete As Boolean = False

    Public Sub New(ByVal strConnection As SqlClient.SqlConnection, ByVal strProgramName As String, ByVal InitArea As String, ByVal InitZipCode As String)
        Me.InitializeComponent()
        ProductTitle = strProgramName
        strConn = strConnection
        DEFAULT_AREA = InitArea
        DEFAULT_ZIP_CODE = InitZipCode
    End Sub

    ''' <summary>
    ''' Same as the first constructor, but lets the caller open the dialog in road-name mode.
    ''' </summary>
    Public Sub New(ByVal strConnection As SqlClient.SqlConnection, ByVal strProgramName As String, ByVal InitArea As String, ByVal InitZipCode As String, ByVal NewAddress As Boolean)
        Me.InitializeComponent()
        ProductTitle = strProgramName
        strConn = strConnection
        DEFAULT_AREA = InitArea
        DEFAULT_ZIP_CODE = InitZipCode
        isNewAddress = NewAddress
    End Sub


    Private Sub frmZip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cboDefaultLocation.Items.Add(New CodeItems("전체", ""))
        cboDefaultLocation.Items.Add(New CodeItems("서울", "A"))
        cboDefaultLocation.Items.Add(New CodeItems("경기", "B"))
        cboDefaultLocation.Items.Add(New CodeItems("인천", "C"))
        cboDefaultLocation.Items.Add(New CodeItems("강원", "D"))
        cboDefaultLocation.Items.Add(New CodeItems("충청남도", "E"))
        cboDefaultLocation.Items.Add(New CodeItems("대전", "F"))
        cboDefaultLocation.Items.Add(New CodeItems("충청북도", "G"))
        cboDefaultLocation.Items.Add(New CodeItems("세종", "Q"))
        cboDefaultLocation.Items.Add(New CodeItems("부산", "H"))
        cboDefaultLocation.Items.Add(New CodeItems("울산", "I"))
        cboDefaultLocation.Items.Add(New CodeItems("대구", "J"))
        cboDefaultLocation.Items.Add(New CodeItems("경상북도", "K"))
        cboDefaultLocation.Items.Add(New CodeItems("경상남도", "L"))
        cboDefaultLocation.Items.Add(New CodeItems("전라남도", "M"))
        cboDefaultLocation.Items.Add(New CodeItems("광주", "N"))
        cboDefaultLocation.Items.Add(New CodeItems("전라북도", "O"))
        cboDefaultLocation.Items.Add(New CodeItems("제주", "P"))
        cboAddressType.Items.Add(New CodeItems("구 주소", "0"))
        cboAddressType.Items.Add(New CodeItems("도로명 주소", "1"))
        ' Runs before isFormLoadComplete is set, so the change handler ignores it and no search
        ' happens yet.
        cboAddressType.SelectedIndex = IIf(isNewAddress, 1, 0)

        ' Each listed code selects its region label in the combo. An empty area selects the first
        ' item, whose code is empty. Any other value is written as combo text unchanged.
        Select Case DEFAULT_AREA
            Case "02"
                cboDefaultLocation.Text = "서울"
            Case "031"
                cboDefaultLocation.Text = "경기"
            Case "032"
                cboDefaultLocation.Text = "인천"
            Case "033"
                cboDefaultLocation.Text = "강원"
            Case "041"
                cboDefaultLocation.Text = "충청남도"
            Case "042"
                cboDefaultLocation.Text = "대전"
            Case "043"
                cboDefaultLocation.Text = "충청북도"
            Case "044"
                cboDefaultLocation.Text = "세종"
            Case "051"
                cboDefaultLocation.Text = "부산"
            Case "052"
                cboDefaultLocation.Text = "울산"
            Case "053"
                cboDefaultLocation.Text = "대구"
            Case "054"
                cboDefaultLocation.Text = "경상북도"
            Case "055"
                cboDefaultLocation.Text = "경상남도"
            Case "061"
                cboDefaultLocation.Text = "전라남도"
            Case "062"
                cboDefaultLocation.Text = "광주"
            Case "063"
                cboDefaultLocation.Text = "전라북도"
            Case "064"
                cboDefaultLocation.Text = "제주"
            Case ""
                cboDefaultLocation.SelectedIndex = 0
            Case Else
                cboDefaultLocation.Text = DEFAULT_AREA
        End Select

        txtZipName.Text = DEFAULT_ZIP_CODE

        ' Skipping the search when the value is empty avoids the empty-name warning as soon as the
        ' form opens.
        If DEFAULT_ZIP_CODE.Length > 0 Then
            UpdateGridZip()
        End If

        txtZipName.Focus()

        isFormLoadComplete = True

    End Sub

    Private Sub lvZip_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvZip.SelectedIndexChanged

        ' Clearing both values on deselection keeps btnOk from accepting an address that was shown
        ' before.
        If lvZip.SelectedItems.Count = 0 Then
            LoadZip = ""
            LoadAddress = ""
            Exit Sub
        End If

        LoadZip = lvZip.SelectedItems(0).SubItems(0).Text

        If isNewAddress Then
            ' In road-name mode the address is the region text from column 1 plus the road name
            ' from column 2, joined by one space.
            LoadAddress = lvZip.SelectedItems(0).SubItems(1).Text.Trim & " " & lvZip.SelectedItems(0).SubItems(2).Text
        Else
            LoadAddress = lvZip.SelectedItems(0).SubItems(1).Text
        End If


    End Sub

    Private Sub lvZip_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvZip.DoubleClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub txtZipName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZipName.GotFocus
        ' While the name box has focus, Enter runs a search; on leaving, Enter goes back to
        ' confirming the selection.
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtZipName_KeyEnter() Handles txtZipName.KeyEnter
        UpdateGridZip()
    End Sub
    Private Sub txtZipName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZipName.Leave
        Me.AcceptButton = btnOk
    End Sub

    Private Sub UpdateGridZip()

        ' Every search path, including the address type change, stops here with a warning if no
        ' name was typed.
        If txtZipName.Text.Length = 0 Then
            MsgBox("읍/면/동 이름을 입력하세요.", MsgBoxStyle.Exclamation)
            txtZipName.Focus()
            Exit Sub
        End If

        Dim strSelectQuery As String = String.Empty

        Try

            Me.Cursor = Cursors.WaitCursor

            Select Case isNewAddress
                Case False
                    strSelectQuery = "VelsazaSolution..SP_PROGRAM_ZIP_JIBEON_SELECT"
                Case True
                    strSelectQuery = "VelsazaSolution..SP_PROGRAM_ZIP_NEW_2012_SELECT"
            End Select

            ' The region code and the typed name are each wrapped in percent signs on both sides.
            ' An empty region code sends "%%", so no region narrows the search.
            dt = DBCONN.fnGetExecProcSelect(Me.Text, strConn, strSelectQuery, New SqlParameter("@Location", "%" & DF.fnCodeCurrentTextCode(cboDefaultLocation) & "%"), _
                                                                       New SqlParameter("@Address", "%" & Me.txtZipName.Text & "%"))

            ' Clearing inside BeginUpdate means a search with no rows leaves an empty list rather
            ' than the old results.
            lvZip.BeginUpdate()
            lvZip.Items.Clear()

            Dim lvItem As ListViewItem
            Dim strZip As String = ""
            Dim strJibeon As String = ""
            Dim strDongName As String = ""

            If dt.Rows.Count > 0 Then

                For Each dr As DataRow In dt.Rows

                    If isNewAddress Then
                        strZip = dr("ZipCode")
                        strJibeon = ""
                        ' Only six-digit codes get a hyphen, so "123456" becomes "123-456"; codes
                        ' of any other length are shown unchanged.
                        If strZip.Length = 6 Then strZip = strZip.Substring(0, 3) & "-" & strZip.Substring(3)
                        '[시/도]명 [시/군/구]명 [길/도로명]
                        strJibeon = dr("Sido").ToString.Trim & " " & dr("SiGunGu").ToString.Trim & " " & dr("EubMyeon").ToString.Trim
                        ' The road name goes in the third column, so the selection handler can add
                        ' it to the address.
                        strDongName = dr("Dolo").ToString.Trim
                        ' Blank parts leave double spaces between the joined columns; this single
                        ' pass reduces each pair to one space.
                        strJibeon = strJibeon.Replace("  ", " ").Trim()
                    Else
                        ' In lot-number mode the third column stays empty and the whole address is
                        ' built in strJibeon.
                        strZip = dr("ZipCode")
                        strJibeon = ""
                        strDongName = ""
                        If strZip.Length = 6 Then strZip = strZip.Substring(0, 3) & "-" & strZip.Substring(3)
                        '[시/도]명 [시/군/구]명 [읍/면/동/로]명 [리명] [지하 ](산)? [시작번지(-마지막 번지)]
                        strJibeon = dr("Sido").ToString.Trim & " " & dr("Sigundo").ToString.Trim & " " & dr("EubMyunDong").ToString.Trim & " " & dr("Ri").ToString.Trim & " " & dr("DoSeo").ToString.Trim & " " & dr("ByeonJi").ToString.Trim
                        If dr("AptBuilding").ToString.Trim.Length > 0 Then
                            strJibeon = strJibeon & dr("AptBuilding")
                        End If
                        ' Empty columns can leave runs of spaces, so the replace repeats until
                        ' none remain. For example "A  B   C" becomes "A B C".
                        Do While strJibeon.Contains("  ")
                            strJibeon = strJibeon.Replace("  ", " ")
                        Loop
                        strJibeon = strJibeon.Trim()
                    End If

                    ' The code is the item text, which is SubItems(0); the address and the road
                    ' name follow as SubItems(1) and (2).
                    lvItem = lvZip.Items.Add(strZip, 0)
                    lvItem.SubItems.Add(strJibeon)
                    lvItem.SubItems.Add(strDongName)
                    lvItem = Nothing

                Next

            End If

        Catch ex As Exception

            ' Any failure from the query or from reading a row ends the search here. Entries added
            ' before the failure stay in the list.
            DF.fnErrorReportNcontrol(Me.Text, ex)

        Finally

            ' Runs after both success and failure, so the list redraws again and the wait cursor
            ' is always reset.
            Me.lvZip.EndUpdate()
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    Public ReadOnly Property fnGetAddress() As String
        Get
            Return LoadAddress
        End Get
    End Property
    ''' <summary>
    ''' Empty unless a row was selected; the caller should check DialogResult before using it.
    ''' </summary>
    Public ReadOnly Property fnGetZip() As String
        Get
            Return LoadZip
        End Get
    End Property

    ''' <summary>
    ''' Reports the mode in use when the dialog closed, which may differ from the constructor
    ''' argument if the user switched it.
    ''' </summary>
    Public ReadOnly Property fnGetUseNewAddress() As Boolean
        Get
            Return isNewAddress
        End Get
    End Property

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        UpdateGridZip()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Refuses to close with OK until a row has been selected, unlike a double-click, which
        ' closes with OK directly.
        If LoadZip.Length = 0 Then
            MsgBox("우편번호를 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cboAddressType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAddressType.SelectedIndexChanged

        If isFormLoadComplete Then
            ' Changing mode clears the old list first, because its columns follow the other
            ' layout, and then searches again with the current name.
            isNewAddress = DF.fnCodeCurrentCode(cboAddressType)
            lvZip.Items.Clear()
            UpdateGridZip()
        End If

    End Sub

End Class
