' Looks up notices and pop-up pages, either from a database procedure or from XML files read over
' HTTP, and opens the current ones in frmNoticeView or frmWebBrowser. Each XML check reads a
' common file first and then a per-program file. It returns "common^program", where each part is
' today's date as yyyyMMdd, a bar, and the index that was current. Passing that string back as
' strShowFlag on a later call the same day stops an already recorded item from opening again.
' fnNewVersionCheck uses a schedule file to find a program's own update list. Every XML read goes
' through fnReadXmlSafe.
Imports System
Imports System.Linq
Imports System.Web
Imports System.Xml


Public NotInheritable Class DF_NOTICE
    ''' <summary>
    ''' Sends the upper-cased program name and the user ID to the stored procedure and shows the
    ''' resulting notice modally. Errors are reported and swallowed, and no value is assigned to the
    ''' result.
    ''' </summary>
    Public Shared Function fnNewNoticeCheck(ByVal strProgram As String, ByVal strUserId As String) As Integer
        Dim dtResult As New DataTable
        Dim outNoticeIdx As Integer
        Dim NoticeIdx As Integer = 0
        Dim NoticeContents As String
        Dim NoticeTitle As String = ""
        NoticeContents = ""
        Dim NoticeUrl As String = ""
        Dim strRegDate As String = ""

        Try

            strProgram = strProgram.ToUpper

            Dim strProc As String = "PJ_TalnemexServerDB..SP_TALNEMEX_NOTICE_SELECT_NEWCHECK"
            Dim arParams(1) As SqlClient.SqlParameter
            arParams(0) = New SqlClient.SqlParameter("@TargetProgram", strProgram)
            arParams(1) = New SqlClient.SqlParameter("@UserID", strUserId)

            dtResult = DBCONN.fnGetExecProcSelect(strProc, arParams)

            ' Every row overwrites the same locals, so only the last row returned by the procedure
            ' is the one shown.
            If dtResult.Rows.Count > 0 Then
                For Each drRow As DataRow In dtResult.Rows
                    NoticeIdx = drRow.Item("NoticeIdx")
                    NoticeTitle = drRow.Item("NoticeTitle")
                    NoticeContents = drRow.Item("NoticeContents")
                    NoticeUrl = drRow.Item("NoticeUrl")
                    strRegDate = DF.fnFormatDate(drRow.Item("RegDate"))
                Next
            End If

            ' With no rows, NoticeIdx stays 0 and nothing opens. An empty URL shows the text in
            ' frmNoticeView, and any other URL opens in frmWebBrowser.
            If NoticeIdx > 0 Then
                If NoticeUrl.Length = 0 Then
                    Dim frmWorkView As New frmNoticeView(NoticeTitle, NoticeContents, strRegDate)

                    ' ShowDialog blocks until the user closes the form, so the method does not
                    ' return while the notice is open.
                    frmWorkView.ShowDialog()
                Else
                    Dim frmWorkView As New frmWebBrowser(NoticeUrl)

                    frmWorkView.ShowDialog()
                End If
            End If

        Catch ex As System.Exception
            ' Any failure, including a missing column or a failed conversion of a row value, ends
            ' up here and is not rethrown.
            DF.fnErrorReportNcontrol("DF_NOTICE:fnNewNoticeCheck", ex)
        End Try

    End Function

    ''' <summary>
    ''' Shows the current common notice modally and the current program notice modelessly. It
    ''' returns the combined day flag described above, so the caller can suppress repeats within the
    ''' same day.
    ''' </summary>
    Public Shared Function fnNewNoticeCheck_XML(ByVal strProgram As String, ByVal strShowFlag As String) As String
        Dim strResult As String = String.Empty
        Dim dsRead As New DataSet("Notice")
        Dim bUse As Boolean = False
        Dim NoticeIdx As Integer = 0
        Dim strEndDate, NoticeContents, NoticeTitle As String
        NoticeContents = String.Empty
        NoticeTitle = String.Empty
        Dim strNoticeUrl As String = String.Empty
        Dim strFlagComSet, strFlagPgmSet, strFlagCom, strFlagPgm As String
        Dim strStartDate As String = String.Empty
        Dim strRegDate As String = String.Empty
        Dim strFlag As String = String.Empty
        Dim strFlagDefault As String = String.Empty
        strFlagComSet = String.Empty
        strFlagPgmSet = String.Empty
        strFlagCom = String.Empty
        strFlagPgm = String.Empty

        Try

            ' strShowFlag is expected as "commonFlag^programFlag". An empty string leaves both
            ' stored flags empty, and an empty flag never equals a built one, so every current
            ' notice shows.
            If strShowFlag.Length > 0 Then
                'NEWS 확인 항목
                strFlagComSet = strShowFlag.Split("^")(0)
                strFlagPgmSet = strShowFlag.Split("^")(1)
            End If

            fnReadXmlSafe(dsRead, "http://notice.example/harddisk/user/appuser/Notice/Common/Notice.xml")
            ' Only the last row's values survive the loop. If the file has no Notice table, the
            ' loop throws, and the Catch records index 0.
            For Each drRow As DataRow In dsRead.Tables("Notice").Rows
                bUse = CBool(drRow.Item("Use"))
                NoticeIdx = CInt(drRow.Item("NoticeIdx"))
                strRegDate = drRow.Item("RegDate").ToString()
                strStartDate = drRow.Item("StartDate").ToString()
                strEndDate = drRow.Item("EndDate").ToString()
                NoticeTitle = drRow.Item("NoticeTitle").ToString()
                NoticeContents = drRow.Item("NoticeContents").ToString()
                strNoticeUrl = drRow.Item("NoticeURL").ToString()
            Next

            ' For notice 7, this gives today's yyyyMMdd followed by "|7". The value is kept only
            ' when the notice is enabled and today falls inside its window. Otherwise it is
            ' replaced by the same date with "|0".
            strFlagCom = Now.ToString("yyyyMMdd") + "|" + NoticeIdx.ToString

            If bUse = True Then
                ' Both sides are fixed-width yyyy-MM-dd strings, so string order matches date
                ' order. The window runs from RegDate to EndDate, and both ends are included.
                If Now.ToString("yyyy-MM-dd") >= CDate(strRegDate).ToString("yyyy-MM-dd") Then
                    If Now.ToString("yyyy-MM-dd") <= CDate(strEndDate).ToString("yyyy-MM-dd") Then
                        ' An empty branch on purpose: when the stored flag already holds today's
                        ' date with this index, the notice is not shown again. The flag is still
                        ' returned, so suppression continues on later calls that same day.
                        If strFlagComSet = strFlagCom Then
                        Else
                            If strNoticeUrl.Length = 0 Then
                                Dim frmWorkView As New frmNoticeView(NoticeTitle, NoticeContents, strRegDate)

                                frmWorkView.ShowDialog()
                            Else
                                Dim frmWorkView As New frmWebBrowser(strNoticeUrl)

                                frmWorkView.ShowDialog()
                            End If
                        End If
                    Else
                        ' Outside the window, index 0 is recorded. A stored flag with index 0
                        ' never hides a notice that becomes current later.
                        strFlagCom = Now.ToString("yyyyMMdd") + "|" + "0"
                    End If
                Else
                    strFlagCom = Now.ToString("yyyyMMdd") + "|" + "0"
                End If
            Else
                strFlagCom = Now.ToString("yyyyMMdd") + "|" + "0"
            End If
        Catch ex As Exception
            ' Any failure here still lets the program part below run.
            strFlagCom = Now.ToString("yyyyMMdd") + "|" + "0"
        End Try

        Try
            '프로그램
            dsRead.Clear()
            ' Clear removes the common file's rows but keeps its tables, so the merge below fills
            ' Notice with the program file's rows only. The program name becomes a folder in the
            ' path.
            fnReadXmlSafe(dsRead, "http://storage.example/harddisk/user/appuser/Notice/" + strProgram + "/Notice.xml")
            For Each drRow As DataRow In dsRead.Tables("Notice").Rows
                bUse = CBool(drRow.Item("Use"))
                NoticeIdx = CInt(drRow.Item("NoticeIdx"))
                strRegDate = drRow.Item("RegDate").ToString()
                strStartDate = drRow.Item("StartDate").ToString()
                strEndDate = drRow.Item("EndDate").ToString()
                NoticeTitle = drRow.Item("NoticeTitle").ToString()
                NoticeContents = drRow.Item("NoticeContents").ToString()
                strNoticeUrl = drRow.Item("NoticeURL").ToString()
            Next

            strFlagPgm = Now.ToString("yyyyMMdd") + "|" + NoticeIdx.ToString

            If bUse = True Then
                If Now.ToString("yyyy-MM-dd") >= CDate(strRegDate).ToString("yyyy-MM-dd") Then
                    If Now.ToString("yyyy-MM-dd") <= CDate(strEndDate).ToString("yyyy-MM-dd") Then
                        If strFlagPgmSet = strFlagPgm Then
                        Else
                            If strNoticeUrl.Length = 0 Then
                                Dim frmWorkView As New frmNoticeView(NoticeTitle, NoticeContents, strRegDate)

                                ' Show is modeless, unlike the common notice's ShowDialog, so the
                                ' method returns its flag while this form stays open.
                                frmWorkView.Show()
                            Else
                                Dim frmWorkView As New frmWebBrowser(strNoticeUrl)

                                frmWorkView.Show()
                            End If
                        End If
                    Else
                        strFlagPgm = Now.ToString("yyyyMMdd") + "|" + "0"
                    End If
                Else
                    strFlagPgm = Now.ToString("yyyyMMdd") + "|" + "0"
                End If
            Else
                strFlagPgm = Now.ToString("yyyyMMdd") + "|" + "0"
            End If
        Catch ex As Exception
            strFlagPgm = Now.ToString("yyyyMMdd") + "|" + "0"
        End Try

        ' Same "common^program" layout that is split from strShowFlag, so the result can be passed
        ' straight back in.
        strResult = strFlagCom + "^"c + strFlagPgm
        Return strResult
    End Function

    ''' <summary>
    ''' Same two-stage, once-per-day check as fnNewNoticeCheck_XML, applied to Popup files. Every
    ''' popup opens modelessly in frmWebBrowser with the configured size enlarged by fixed amounts.
    ''' </summary>
    Public Shared Function fnNewPopupCheck_XML(ByVal strProgram As String, ByVal strShowFlag As String) As String
        Dim strResult As String = String.Empty
        Dim dsRead As New DataSet("Popup")
        Dim bUse As Boolean = False
        Dim PopupIdx As Integer = 0
        Dim PopupTitle As String = String.Empty
        Dim PopupUrl As String = String.Empty
        Dim intSizeX, intSizeY As Integer
        intSizeX = 0
        intSizeY = 0
        Dim strEndDate As String = String.Empty
        Dim strFlagComSet, strFlagPgmSet, strFlagCom, strFlagPgm As String
        Dim strStartDate As String = String.Empty
        Dim strRegDate As String = String.Empty
        Dim strFlag As String = String.Empty
        Dim strFlagDefault As String = String.Empty
        strFlagComSet = String.Empty
        strFlagPgmSet = String.Empty
        strFlagCom = String.Empty
        strFlagPgm = String.Empty

        Try

            If strShowFlag.Length > 0 Then
                'POPUP 확인 항목
                strFlagComSet = strShowFlag.Split("^")(0)
                strFlagPgmSet = strShowFlag.Split("^")(1)
            End If

            fnReadXmlSafe(dsRead, "http://nas.example:57116/~common/Popup/COMMON/Popup.xml")
            For Each drRow As DataRow In dsRead.Tables("Popup").Rows
                bUse = CBool(drRow.Item("Use"))
                PopupIdx = CInt(drRow.Item("PopupIdx"))
                strRegDate = drRow.Item("RegDate").ToString()
                strStartDate = drRow.Item("StartDate").ToString()
                strEndDate = drRow.Item("EndDate").ToString()
                PopupTitle = drRow.Item("PopupTitle").ToString()
                PopupUrl = drRow.Item("PopupURL").ToString()
                intSizeX = CInt(drRow.Item("SizeX"))
                intSizeY = CInt(drRow.Item("SizeY"))
            Next

            ' Built the same way as the notice flag, for example today's date followed by "|3" for
            ' popup 3. It is reset to index 0 when the popup is disabled, out of its window, or
            ' unreadable.
            strFlagCom = Now.ToString("yyyyMMdd") + "|" + PopupIdx.ToString

            If bUse = True Then
                If Now.ToString("yyyy-MM-dd") >= CDate(strRegDate).ToString("yyyy-MM-dd") Then
                    If Now.ToString("yyyy-MM-dd") <= CDate(strEndDate).ToString("yyyy-MM-dd") Then
                        ' A matching stored flag means the common popup already opened today for
                        ' this index, so nothing is shown.
                        If strFlagComSet = strFlagCom Then
                        Else
                            Dim frmWorkView As New frmWebBrowser(PopupUrl, intSizeX + 48, intSizeY + 109)

                            frmWorkView.Show()
                        End If
                    Else
                        strFlagCom = Now.ToString("yyyyMMdd") + "|" + "0"
                    End If
                Else
                    strFlagCom = Now.ToString("yyyyMMdd") + "|" + "0"
                End If
            Else
                strFlagCom = Now.ToString("yyyyMMdd") + "|" + "0"
            End If
        Catch ex As Exception
            strFlagCom = Now.ToString("yyyyMMdd") + "|" + "0"
        End Try

        Try
            '프로그램
            dsRead.Clear()
            ' dsRead.Clear above empties the common file's rows, so only this program's popup rows
            ' are read.
            fnReadXmlSafe(dsRead, "http://nas.example:57116/~common/Popup/" + strProgram + "/Popup.xml")
            For Each drRow As DataRow In dsRead.Tables("Popup").Rows
                bUse = CBool(drRow.Item("Use"))
                PopupIdx = CInt(drRow.Item("PopupIdx"))
                strRegDate = drRow.Item("RegDate").ToString()
                strStartDate = drRow.Item("StartDate").ToString()
                strEndDate = drRow.Item("EndDate").ToString()
                PopupTitle = drRow.Item("PopupTitle").ToString()
                PopupUrl = drRow.Item("PopupURL").ToString()
                intSizeX = CInt(drRow.Item("SizeX"))
                intSizeY = CInt(drRow.Item("SizeY"))
            Next

            strFlagPgm = Now.ToString("yyyyMMdd") + "|" + PopupIdx.ToString

            If bUse = True Then
                If Now.ToString("yyyy-MM-dd") >= CDate(strRegDate).ToString("yyyy-MM-dd") Then
                    ' The program popup is compared with strFlagPgmSet, so it opens at most once
                    ' a day inside its date window. The returned flag still records its
                    ' index.
                    If Now.ToString("yyyy-MM-dd") <= CDate(strEndDate).ToString("yyyy-MM-dd") Then
                        If strFlagPgmSet = strFlagPgm Then
                        Else
                            Dim frmWorkView As New frmWebBrowser(PopupUrl, intSizeX + 48, intSizeY + 109)

                            frmWorkView.Show()
                        End If
                    Else
                        strFlagPgm = Now.ToString("yyyyMMdd") + "|" + "0"
                    End If
                Else
                    strFlagPgm = Now.ToString("yyyyMMdd") + "|" + "0"
                End If
            Else
                strFlagPgm = Now.ToString("yyyyMMdd") + "|" + "0"
            End If
        Catch ex As Exception
            strFlagPgm = Now.ToString("yyyyMMdd") + "|" + "0"
        End Try

        strResult = strFlagCom + "^"c + strFlagPgm
        Return strResult
    End Function

    ''' <summary>
    ''' Returns the version listed for strProgramFileName in the named program's update list. It
    ''' returns an empty string when the program is not in the schedule, no enabled entry matches,
    ''' or any read fails.
    ''' </summary>
    Public Shared Function fnNewVersionCheck(ByVal strProgram As String, ByVal strProgramFileName As String) As String
        Dim dsUpdate As New DataSet("UpdateList")
        Dim strProjectName As String = String.Empty
        Dim strXmlAddress As String = String.Empty
        Dim strResultVer As String
        Dim strObjectName As String
        Dim strVersion As String
        strResultVer = String.Empty
        strObjectName = ""
        strVersion = ""

        Try

            '프로그램명과 파일명으로 최신 버전 확인
            fnReadXmlSafe(dsUpdate, "http://storage.example/harddisk/user/appuser/AutoUpdate/UpdateSchedule.xml")
            For Each drRow As DataRow In dsUpdate.Tables("Project").Rows

                ' The code name is compared case-insensitively. If several projects match, the
                ' last one's list address wins.
                If drRow.Item("CodeName").ToString().ToUpper = strProgram.ToUpper Then
                    strXmlAddress = drRow.Item("XmlAddress").ToString()
                    strProjectName = drRow.Item("ProjectName").ToString()
                End If
            Next

            If strProjectName.Length > 0 Then

                ' Reset drops the Project tables and their schema, not just their rows. This lets
                ' the update list file load its own tables without the schedule's structure in the
                ' way.
                dsUpdate.Reset()

                fnReadXmlSafe(dsUpdate, strXmlAddress)

                For Each drRow As DataRow In dsUpdate.Tables("UpdateList").Rows
                    If CBool(drRow.Item("EnableTF")) = True Then

                        ' The file name must match ObjectName exactly, including case, and the
                        ' entry must be enabled. If several entries match, the last one's version
                        ' is returned.
                        If strProgramFileName = drRow.Item("ObjectName").ToString Then
                            strObjectName = drRow.Item("ObjectName").ToString
                            strVersion = drRow.Item("Version").ToString
                        End If
                    End If
                Next

                strResultVer = strVersion

                Return strResultVer
            Else
                strResultVer = String.Empty

                Return strResultVer
            End If
        Catch excError As Exception
            ' Any failure returns an empty string, the same result as an unknown program, so
            ' callers cannot tell the two apart.
            strResultVer = String.Empty

            Return strResultVer
        End Try

    End Function

    ''' <summary>
    ''' Loads the XML at strUrl into dsTarget. The registry value can replace the scheme, host and
    ''' port, keeping the path and query.
    ''' </summary>
    Private Shared Sub fnReadXmlSafe(ByVal dsTarget As DataSet, ByVal strUrl As String)
        ' The registry value NOTICE_SERVER (HKLM\SOFTWARE\cytalia\에듀그램) takes the place of the server part
        ' of every address read here.
        Dim objServer As Object = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\cytalia\에듀그램", "NOTICE_SERVER", Nothing)
        ' TrimEnd keeps the slash from doubling. A registry value of "S/" with a URL path of
        ' "/a/b.xml" gives "S/a/b.xml".
        If objServer IsNot Nothing Then strUrl = CStr(objServer).TrimEnd("/"c) & New Uri(strUrl).PathAndQuery
        Dim xmlSettings As New XmlReaderSettings()
        ' Prohibiting DTDs makes the reader throw on any document that declares one, and callers
        ' treat that as a failed read.
        xmlSettings.DtdProcessing = DtdProcessing.Prohibit
        Using xmlRead As XmlReader = XmlReader.Create(strUrl, xmlSettings)
            ' ReadXml merges into tables already present, which is why callers Clear or Reset
            ' between reads.
            dsTarget.ReadXml(xmlRead)
        End Using
    End Sub

End Class
