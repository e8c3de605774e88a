' Sets up and runs a member-information window. On load it restores window bounds and list-column
' choices from the registry key rk, labels the optional extra fields, hides or disables controls
' according to permission flags, then fills the member list and detail panes. isLoaded is set only
' near the end of Load, so the tab and combo change handlers do nothing while setup changes their
' selections. On closing, the bounds, sort index and maximized state are written back to the same
' registry values that Load reads. Activation and subject-filter changes refresh whichever list
' tab is showing.
Imports System.ComponentModel
Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnCardModify As System.Windows.Forms.Button
    Friend WithEvents txtEducard As System.Windows.Forms.TextBox
    Friend WithEvents mnuIsCode As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIsName As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIsSex As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIsSchool As System.Windows.Forms.MenuItem

    Private Sub frmMemberInfo_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor

        fnAddWorking("[실행] " & Me.Text)

        GeneCalendar()

        ' A stored X of -1, or no stored value at all, keeps the designer layout. Otherwise each
        ' missing value falls back on its own default; for example, stored X=120 and Y=80 with no
        ' width gives a form at (120,80) that is 1000 wide.
        If rk.GetValue("MemberInfoLocationX", -1) = -1 Then
            'Windows 설정된 자료가 없을 때 기본값
        Else
            Dim x As Integer = rk.GetValue("MemberInfoLocationX", 10)
            Dim y As Integer = rk.GetValue("MemberInfoLocationY", 10)
            Dim w As Integer = rk.GetValue("MemberInfoSizeWidth", 1000)
            Dim h As Integer = rk.GetValue("MemberInfoSizeHeight", 640)

            Me.Location = New Point(x, y)
            Me.Size = New Size(w, h)

            ' When the form was last closed maximized, the restored bounds are replaced by the
            ' origin and 1000x640 before maximizing, so un-maximizing gives that known size.
            If rk.GetValue("MemberDialogStatus", 0) = 0 Then
                WindowState = FormWindowState.Normal
            Else
                WindowState = FormWindowState.Maximized

                Me.Location = New Point(0, 0)
                Me.Size = New Size(1000, 640)
            End If
        End If

        ' ETC_PHOTO_VIEW values other than 0 and 1 leave the designer's SizeMode unchanged.
        Select Case ETC_PHOTO_VIEW
            Case 0 : picMemberPhoto.SizeMode = PictureBoxSizeMode.CenterImage
            Case 1 : picMemberPhoto.SizeMode = PictureBoxSizeMode.StretchImage
        End Select

        picMbrStatus.Image = imgStatus.Images(0)
        Dim Arguments As String = ""

        Call fnSetComboTeacher(cboCounselTeacher)
        Call fnSetComboMemberStatus(cboMemberDiv, 0, False)
        Call fnSetComboMemberStatus(cboSearchMemberDiv, 0, True)

        ' An exception anywhere in this block is reported through ErrorReports and skips the
        ' statements after it, but loading still goes on to fill the lists.
        Try

            lblEtcTitle1.Text = ETC_TITLE1 & ":"
            lblEtcTitle2.Text = ETC_TITLE2 & ":"
            lblEtcTitle3.Text = ETC_TITLE3 & ":"

            chEtcInfo1.Text = ETC_TITLE1
            chEtcInfo2.Text = ETC_TITLE2
            chEtcInfo3.Text = ETC_TITLE3

            mnuEtcInfo1.Text = ETC_TITLE1
            mnuEtcInfo2.Text = ETC_TITLE2
            mnuEtcInfo3.Text = ETC_TITLE3

            ' An empty title hides the matching menu item. For the first field, rdoEtcView2 is
            ' hidden, while lblEtcTitle1 and txtEtc1 are left as they are.
            If ETC_TITLE1.Length = 0 Then
                rdoEtcView2.Visible = False
                mnuEtcInfo1.Visible = False
            End If

            If ETC_TITLE2.Length = 0 Then
                lblEtcTitle2.Visible = False
                txtEtc2.Visible = False
                mnuEtcInfo2.Visible = False
            End If

            If ETC_TITLE3.Length = 0 Then
                lblEtcTitle3.Visible = False
                txtEtc3.Visible = False
                mnuEtcInfo3.Visible = False
            End If

            ' With fingerprints on, the card box shrinks from 136 to 80 pixels wide to leave room
            ' for txtFinger.
            If (FINGER_PRINT) Then
                txtEducard.Size = New System.Drawing.Size(80, 21)
                txtFinger.Visible = True
            Else
                txtEducard.Size = New System.Drawing.Size(136, 21)
                txtFinger.Visible = False
            End If

            ' Only the height comes from the registry (default 152); the width is always 256.
            pnlSplitter.Size = New System.Drawing.Size(256, rk.GetValue("MainSplitter", 152))

            ' Each checked item turns on one member-list column, and CSMenuChange below applies
            ' them. By default only code and name are on.
            mnuIsCode.Checked = rk.GetValue("MemberList_CODE", True)
            mnuIsName.Checked = rk.GetValue("MemberList_NAME", True)
            mnuIsSubject.Checked = rk.GetValue("MemberList_SUBJECT", False)
            mnuIsNickname.Checked = rk.GetValue("MemberList_NICKNAME", False)
            mnuIsTeacher.Checked = rk.GetValue("MemberList_TEACHER", False)
            mnuIsClass.Checked = rk.GetValue("MemberList_CLASS", False)
            mnuIsSex.Checked = rk.GetValue("MemberList_SEX", False)
            mnuIsTel2.Checked = rk.GetValue("MemberList_TEL", False)
            mnuIsMobile1.Checked = rk.GetValue("MemberList_MOBILE1", False)
            mnuIsMobile2.Checked = rk.GetValue("MemberList_MOBILE2", False)
            mnuIsLevel.Checked = rk.GetValue("MemberList_LEVEL", False)
            mnuIsSchool.Checked = rk.GetValue("MemberList_SCHOOL", False)
            mnuIsGrade.Checked = rk.GetValue("MemberList_GRADE", False)
            mnuIsPaydate.Checked = rk.GetValue("MemberList_PAYDATE", False)
            mnuIsRegDate.Checked = rk.GetValue("MemberList_REGDATE", False)
            mnuIsSubjectAddInfo.Checked = rk.GetValue("MemberList_SUBJECTADDINFO", False)
            ' An extra-info column is forced off when its title is empty, whatever value the
            ' registry holds.
            mnuEtcInfo1.Checked = IIf(ETC_TITLE1.Length > 0, rk.GetValue("MemberList_ETCINFO1", False), False)
            mnuEtcInfo2.Checked = IIf(ETC_TITLE2.Length > 0, rk.GetValue("MemberList_ETCINFO2", False), False)
            mnuEtcInfo3.Checked = IIf(ETC_TITLE3.Length > 0, rk.GetValue("MemberList_ETCINFO3", False), False)

            ' The list's sort index is kept in Tag and saved back on closing. It must be set
            ' before CSMenuChange rebuilds the list.
            lvMember.Tag = rk.GetValue("MemberList_SORT_INDEX", 0)
            CSMenuChange("")

            cmLvSelectAttend.Checked = rk.GetValue("MemberAttendList_Attend", True)
            cmLvSelectHome.Checked = rk.GetValue("MemberAttendList_Home", True)
            cmLvSelectName.Checked = rk.GetValue("MemberAttendList_Name", True)
            cmLvSelectTime.Checked = rk.GetValue("MemberAttendList_Time", False)
            cmLvSelectEndTime.Checked = rk.GetValue("MemberAttendList_EndTime", False)
            CSMenuChangeAttend()

            cboExpireDiv.SelectedIndex = 0
            dtpAttendDate.Value = Now()
            Dim memberDiv As Integer = rk.GetValue("DEFAULT_MEMBER_DIV", 0)
            ' The saved index is used only if it is in range. For example, a stored 5 with 3 items
            ' selects 0, and an empty combo is left alone.
            If cboMemberDiv.Items.Count > 0 Then cboMemberDiv.SelectedIndex = If(memberDiv < cboMemberDiv.Items.Count, memberDiv, 0)
            cboSearchDiv.SelectedIndex = 0
            ' The payment range runs from three months back to one month ahead. Opened on 15 June,
            ' it covers 15 March to 15 July.
            dtpPayStart.Value = Now().AddMonths(-3)
            dtpPayEnd.Value = Now().AddMonths(1)

            ' The two level checks add up. A level below 0 loses the add controls here and also
            ' the modify and remove controls below, while level 0 loses only the latter.
            If PERMIT_LEVEL < 0 Then
                ucMemberAdd.Enabled = False

                btnAttendRemove.Enabled = False

                ucSubjectAdd.Enabled = False

                ucCounsel.Enabled = False

                ucPoint.Enabled = False

                ucPhotoChange.Enabled = False

                btnCardModify.Visible = False

                btnLevelUp.Visible = False

                btnSubjectRegister.Visible = False
                btnScoreExampleAdd.Visible = False
                btnCounselAdd.Visible = False
                btnFamilyAdd.Visible = False
                btnCarRegister.Visible = False
                btnBookSell.Visible = False
                btnLicenseRegister.Visible = False
                btnLicenseModify.Visible = False

                btnExpire.Visible = False
                btnExtend.Visible = False
            End If

            If PERMIT_LEVEL < 1 Then
                ucMemberModify.Enabled = False
                ucMemberEnd.Enabled = False
                ucMemberRemove.Enabled = False

                btnSubjectChange.Visible = False
                btnSubjectMove.Visible = False
                btnSubjectEnd.Visible = False
                btnSubjectRemove.Visible = False

                btnAttendHomeTime.Visible = False

                btnScoreExampleModify.Enabled = False
                btnScoreExampleRemove.Enabled = False

                btnFamilyModify.Visible = False
                btnFamilyRemove.Visible = False

                btnCounselModify.Visible = False
                btnCounselRemove.Visible = False

                btnLicenseRemove.Visible = False

                btnCarModify.Visible = False
                btnCarRemove.Visible = False

                btnBookReturn.Visible = False
                btnBookModify.Visible = False
                btnBookRemove.Visible = False

                btnExpireCancel.Visible = False
                btnExpireModify.Visible = False
                btnExpireRemove.Visible = False
            End If

            If PERMIT_MEMBERPAY = False Then
                btnUncollectModify.Enabled = False
                ucPaymentAdd.Enabled = False
                ' Disposing the tab pages removes them from the tab control entirely rather than
                ' just hiding them.
                tabPayment.Dispose()
                tabBook.Dispose()
            End If

            If PERMIT_PAYMODIFY = False Then
                btnPayModify.Visible = False
                btnPayRemove.Visible = False
            End If

            ucSMS.Enabled = PERMIT_SMS
            ucMemberCard.Enabled = PERMIT_PRINT

            btnReceipt.Visible = PERMIT_PRINT
            btnReceiptYear.Visible = PERMIT_PRINT
            btnCounselPrint.Visible = PERMIT_PRINT

            ucMemberAttend.Enabled = PERMIT_ATTEND

            txtMemo.Enabled = PERMIT_MEMBERMEMO
            btnMemoModify.Visible = PERMIT_MEMBERMEMO
        Catch ex As Exception
            Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

        ' The light edition turns off payment, call and counsel entry and drops several tabs.
        If ACADEMY_VERSION = "에듀그램라이트" Then
            initLight()
        End If

        tabMember.SelectedIndex = 0

        ' Setting the flag only now keeps the SelectedIndexChanged handlers from reloading during
        ' the setup above. The explicit updates that follow then load the data once.
        isLoaded = True

        ResizingCalendar()

        UpdateMemberList()

        ' The member info and detail panes are loaded only when at least one member division
        ' exists.
        If cboMemberDiv.Items.Count > 0 Then
            UpdateMemberInfo()
            UpdateMemberDetail()
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Public Sub initLight()

        ucPaymentAdd.Enabled = False
        ucPhoneCall.Enabled = False
        ucCounsel.Enabled = False

        tabPayment.Dispose()
        tabCounsel.Dispose()
        tabLicense.Dispose()
        tabCar.Dispose()
        tabExpire.Dispose()

    End Sub

    ''' <summary>
    ''' Refreshes only when bDetailView is set. Only the search tab clears the flag, so on the list
    ''' tabs every activation reloads again until the flag is cleared.
    ''' </summary>
    Private Sub frmMemberInfo_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        If bDetailView Then
            Select Case tabList.SelectedTab.Name
                Case "tabMemberList" : UpdateMemberList()
                Case "tabSearch"
                    bDetailView = False
                    UpdateMemberInfo()
                    UpdateMemberDetail()
                Case "tabAttendList" : UpdateMemberAttendList()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Every mouse move over the form resets the shared LOCK_CURRENT_MINUTES counter to zero.
    ''' </summary>
    Private Sub HookingInit(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        LOCK_CURRENT_MINUTES = 0
    End Sub

    Private Sub frmMemberInfo_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        'Windows 설정값
        Dim saveBounds As Rectangle = If(WindowState = FormWindowState.Minimized, Me.RestoreBounds, Me.Bounds)
        ' While minimized, RestoreBounds is saved instead of Bounds, so the stored position and
        ' size are those of the normal window and not the minimized one.
        rk.SetValue("MemberInfoSizeWidth", saveBounds.Width)
        rk.SetValue("MemberInfoSizeHeight", saveBounds.Height)
        rk.SetValue("MemberInfoLocationX", saveBounds.X)
        rk.SetValue("MemberInfoLocationY", saveBounds.Y)

        ' Load reads this value back into lvMember.Tag.
        rk.SetValue("MemberList_SORT_INDEX", lvMember.Tag)

        ' Both the normal and minimized states are stored as 0, so the form reopens in the normal
        ' state in either case.
        Select Case WindowState
            Case FormWindowState.Maximized
                rk.SetValue("MemberDialogStatus", 1)
            Case Else
                rk.SetValue("MemberDialogStatus", 0)
        End Select

    End Sub

    ''' <summary>
    ''' Switching to the search tab clears and focuses the keyword box but runs no query. The search
    ''' waits for btnKeywordSearch.
    ''' </summary>
    Private Sub tabList_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles tabList.SelectedIndexChanged

        If Not isLoaded Then Return

        Select Case tabList.SelectedTab.Name
            Case "tabMemberList" : UpdateMemberList()
            Case "tabSearch" : txtKeyword.Text = "" : txtKeyword.Focus()
            Case "tabAttendList" : UpdateMemberAttendList()
        End Select

    End Sub

    ''' <summary>
    ''' The chosen division is saved as DEFAULT_MEMBER_DIV and becomes the starting selection the
    ''' next time the form loads.
    ''' </summary>
    Private Sub cboMemberDiv_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboMemberDiv.SelectedIndexChanged

        If Not isLoaded Then Return

        UpdateMemberList()

        If cboMemberDiv.Items.Count > 0 Then
            rk.SetValue("DEFAULT_MEMBER_DIV", cboMemberDiv.SelectedIndex)
            UpdateMemberInfo()
            UpdateMemberDetail()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds SubjectString from the selected subjects before the visible list is refreshed.
    ''' </summary>
    Private Sub UcSubjectTop_UpdateSubject(sender As Object, e As System.EventArgs) Handles UcSubjectTop.UpdateSubject
        Try
            Dim _selectSubjects As String = ""
            For Each item As String In UcSubjectTop._selectSubject
                ' Each subject is wrapped in single quotes with embedded quotes doubled, as in an
                ' SQL string literal. For example, A and O'Neil give 'A','O''Neil' once the
                ' trailing comma is trimmed. An empty selection gives an empty string.
                _selectSubjects &= "'" & item.Replace("'", "''") & "',"
            Next

            SubjectString = _selectSubjects.TrimEnd(","c)
        Catch ex As Exception
            Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

        ' Only the member and attendance lists are refreshed here; the search tab keeps its
        ' current results.
        Select Case tabList.SelectedTab.Name
            Case "tabMemberList" : UpdateMemberList()
            Case "tabAttendList" : UpdateMemberAttendList()
        End Select

    End Sub

    Private Sub btnKeywordSearch_Click(sender As Object, e As System.EventArgs) Handles btnKeywordSearch.Click
        Call UpdateMemberSearch()
    End Sub

    ''' <summary>
    ''' The parameterless overload passes an empty string to the overload that takes one.
    ''' </summary>
    Private Sub UpdateMemberList()
        Call UpdateMemberList("")
    End Sub

End Class
