' Edits an email address as three parts: a user ID text box (txtEmail1), a provider combo
' (cboEmail2) and a domain text box (txtEmail3). Setting the address splits it at "@" and routes
' the domain through the combo. Reading the address joins the ID and txtEmail3.
' ControlLoadCompleteTF makes sure the combo is filled only once, either on Load or on the first
' domain assignment, whichever comes first. It also keeps the combo's change handler idle until
' that fill is done.
Imports VB = Microsoft.VisualBasic

Public Class NcontrolEmailValue
    Inherits System.Windows.Forms.UserControl

    Private UserEmail As String = ""
    Private ControlLoadCompleteTF As Boolean = False

    Private blnEnterToTabTF As Boolean = False

    '■PUBLIC

    Public Property fnSetEnterToTabTF() As Boolean
        ' "fnSetEnterToTabTF = [Boolean] "
        Get
            Return blnEnterToTabTF
        End Get
        Set(ByVal Value As Boolean)
            blnEnterToTabTF = Value

            ' The Enter-to-Tab setting is passed to both text boxes so that they behave the same
            ' as the combo's own KeyDown handler.
            txtEmail1.fnSetEnterToTabTF = blnEnterToTabTF
            txtEmail3.fnSetEnterToTabTF = blnEnterToTabTF
        End Set
    End Property

    Public Property SetUserID() As String
        ' "SetUserID = [Text] "
        ' "[Text] = SetUserID "
        Get
            Return txtEmail1.Text
        End Get
        Set(ByVal Value As String)
            txtEmail1.Text = Value
        End Set
    End Property

    Public Property fnSetUserID() As String
        ' "fnSetUserID = [Text] "
        ' "[Text] = fnSetUserID "
        Get
            Return SetUserID
        End Get
        Set(ByVal Value As String)
            SetUserID = Value
        End Set
    End Property

    Public Property SetMailServer() As String
        ' "SetMailServer = [Text] "
        ' "[Text] = SetMailServer "
        Get
            Return txtEmail3.Text
        End Get
        Set(ByVal Value As String)
            ' A domain can be assigned before Load has run, so the combo is filled first and the
            ' value has items to match against.
            If Me.ControlLoadCompleteTF = False Then UpdateComboMailPortal()
            If Value.Length > 0 Then
                DF.fnSetComboIdx(Me.cboEmail2, Value.ToLower)
                ' An index of 0 or less means no provider matched. Example: "example.com" is not
                ' in the list, so "-" (direct entry) is selected. The text is then written after
                ' that selection, because the change handler clears txtEmail3 when "-" is picked.
                If cboEmail2.SelectedIndex <= 0 Then
                    DF.fnSetComboIdx(Me.cboEmail2, "-")
                    Me.txtEmail3.Text = Value.ToLower
                End If
            End If
        End Set
    End Property

    Public Property fnSetMailServer() As String
        ' "fnSetMailServer = [Text] "
        ' "[Text] = fnSetMailServer "
        Get
            Return SetMailServer
        End Get
        Set(ByVal Value As String)
            SetMailServer = Value
        End Set
    End Property


    Public Property SetEmailAddress() As String
        ' "SetEmailAddress = [Text] "
        ' "[Text] = SetEmailAddress "
        Get
            ' The result is rebuilt on every read, so it always reflects the current text boxes.
            SetUserEmail()
            Return UserEmail
        End Get
        Set(ByVal Value As String)
            If Value.Split("@").Length = 2 Then
                Me.fnSetUserID = Value.Split("@")(0)
                Me.fnSetMailServer = Value.Split("@")(1)
            Else
                SetUserID = Value
                ' The combo is reset to the placeholder before the domain is cleared, so any text
                ' set by the change handler is wiped last.
                If cboEmail2.Items.Count > 0 Then cboEmail2.SelectedIndex = 0
                Me.txtEmail3.Text = ""
            End If
        End Set
    End Property

    Public Property fnSetEmailAddress() As String
        ' "fnSetEmailAddress = [Text] "
        ' "[Text] = fnSetEmailAddress "
        Get
            Return SetEmailAddress
        End Get
        Set(ByVal Value As String)
            SetEmailAddress = Value
        End Set
    End Property

    Public Overrides Property [Text]() As String
        Get
            Return SetEmailAddress
        End Get
        Set(ByVal Value As String)
            SetEmailAddress = Value
        End Set
    End Property

    Public Function fnValidInput(ByVal strName As String, ByVal strParticle As String) As Boolean
        Dim blnValid As Boolean = True

        ' The ID is checked before the domain, and the domain is checked only if the ID passed, so
        ' at most one message and one focus move happen per call.
        If fnSetUserID.Length = 0 Then
            blnValid = False
            MsgBox(strName & strParticle & " 입력하여 주세요.", MsgBoxStyle.Exclamation, "확인")
            txtEmail1.Focus()
            blnValid = False
        End If
        If blnValid And fnSetMailServer.Length = 0 Then
            blnValid = False
            MsgBox(strName & strParticle & " 입력하여 주세요.", MsgBoxStyle.Exclamation, "확인")
            ' Focus goes to the typed-domain box in direct-entry mode and to the combo otherwise.
            If DF.fnCodeCurrentCode(cboEmail2) = "-" Then txtEmail3.Focus() Else cboEmail2.Focus()
            blnValid = False
        End If

        Return blnValid
    End Function

    '■Local
    Private Sub NcontrolEmailValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateComboMailPortal()

    End Sub

    Private Sub UpdateComboMailPortal()
        ' This guard makes repeated calls from Load and SetMailServer harmless.
        If ControlLoadCompleteTF Then Return

        Try
            cboEmail2.BeginUpdate()

            cboEmail2.Items.Clear()
            ' Index 0 is a placeholder with an empty code. SetMailServer and SetEmailAddress treat
            ' index 0 as "no provider".
            cboEmail2.Items.Add(New CodeItems("메일선택", ""))
            cboEmail2.Items.Add(New CodeItems("네이버", "naver.com"))
            cboEmail2.Items.Add(New CodeItems("다음", "daum.net"))
            cboEmail2.Items.Add(New CodeItems("네이트", "nate.com"))
            cboEmail2.Items.Add(New CodeItems("야후", "yahoo.co.kr"))
            cboEmail2.Items.Add(New CodeItems("파란", "paran.com"))
            cboEmail2.Items.Add(New CodeItems("엠팔", "empal.com"))
            cboEmail2.Items.Add(New CodeItems("드림위즈", "dreamwiz.com"))
            cboEmail2.Items.Add(New CodeItems("프리챌", "freechal.com"))
            cboEmail2.Items.Add(New CodeItems("핫메일", "hotmail.com"))
            cboEmail2.Items.Add(New CodeItems("G메일", "gmail.com"))
            cboEmail2.Items.Add(New CodeItems("직접입력", "-"))

        Catch ex As Exception

        Finally
            cboEmail2.EndUpdate()

        End Try

        ' This selection fires SelectedIndexChanged while the flag is still False, so the handler
        ' ignores it.
        If cboEmail2.Items.Count > 0 Then cboEmail2.SelectedIndex = 0

        ControlLoadCompleteTF = True
    End Sub

    Private Sub cboEmail2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmail2.SelectedIndexChanged
        If ControlLoadCompleteTF = False Then Return

        ' "-" shows txtEmail3 for typing. Any other item hides the box and stores the item's code
        ' in it, so the getter reads the domain from txtEmail3 in both cases.
        If DF.fnCodeCurrentCode(cboEmail2) = "-" Then

            Me.txtEmail3.Text = ""
            Me.txtEmail3.Visible = True

            Me.txtEmail3.SelectAll()
            Me.txtEmail3.Focus()
        Else

            Me.txtEmail3.Visible = False
            Me.txtEmail3.Text = DF.fnCodeCurrentCode(cboEmail2)
        End If

    End Sub

    Private Sub SetUserEmail()
        ' An empty domain makes the whole address empty, even when an ID was typed.
        If txtEmail3.Text.Length = 0 Then
            UserEmail = ""
        Else
            UserEmail = txtEmail1.Text & "@" & txtEmail3.Text
        End If
    End Sub

    Private Sub cboEmail2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmail2.KeyDown
        MyBase.OnKeyDown(e)

        If blnEnterToTabTF AndAlso e.KeyData = Windows.Forms.Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
