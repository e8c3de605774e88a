' Builds the SQL Server connection string and runs stored procedures over it, returning either a
' filled DataTable or a single scalar value. Each public entry is a short overload that makes a
' new SqlConnection from ConnectionString. It passes through a middle overload that turns
' debugging off and error reporting on, and ends in the full overload that does the work. Server,
' account and catalog come from the module fields, and registry values override them when present.
' Exceptions raised while running a procedure are caught and optionally reported through
' DF.fnErrorReportNcontrol rather than passed to the caller.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Module DBCONN
	'기본 Proc에서 사용할 Connecting 함수

	'Server연결 ID/PWD
    Dim dbconnID As String = "<encrypted-db-user>"
    Dim dbconnPWD As String = "<encrypted-db-password>"
    ''' <summary>
    ''' Used unchanged as Initial Catalog; being Public, a new value takes effect at the next
    ''' ConnectionString call.
    ''' </summary>
    Public dbconnName As String = "VelsazaSolution"
    ' The registry value DB_SERVER (HKLM\SOFTWARE\cytalia\에듀그램) points the library at another server.
    Private Const strSettingKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\cytalia\에듀그램"
    ''' <summary>
    ''' Evaluated once when the module is first initialised, so a DB_SERVER value changed later is
    ''' not seen while the process runs; Registry.GetValue yields Nothing when the key or value is
    ''' missing, and If then falls back to the fixed default.
    ''' </summary>
    Public dbconnServer As String = If(Microsoft.Win32.Registry.GetValue(strSettingKey, "DB_SERVER", Nothing), "203.0.113.10,7288")

	'암호화 비밀번호
    Private strHwan As String = "<decryption-key>"


	
	'서버에 연결해주는 Connectioin String
    Public Function ConnectionString() As String
        ' User ID and password go through DF.fnReturnDecrypt with strHwan each time this string is
        ' built, so the stored fields are never used as they stand. The registry values DB_USER and
        ' DB_PASSWORD, where set, give the account of the server DB_SERVER names instead.
        Dim strUser As Object = Microsoft.Win32.Registry.GetValue(strSettingKey, "DB_USER", Nothing)
        ' Unlike DB_SERVER, these two values are read on every call, and a value found is used as
        ' plain text without decryption; user and password fall back independently, so setting
        ' only DB_USER pairs it with the decrypted stored password.
        Dim strPassword As Object = Microsoft.Win32.Registry.GetValue(strSettingKey, "DB_PASSWORD", Nothing)
        ConnectionString = _
            "User ID=" & If(strUser, DF.fnReturnDecrypt(dbconnID, strHwan)) & _
            "; Password=" & If(strPassword, DF.fnReturnDecrypt(dbconnPWD, strHwan)) & _
            "; Initial Catalog=" & dbconnName & _
            "; Data Source=" & dbconnServer
	End Function


	
	'Data Adaptor를 사용하여 서버에서 데이타 가져오기 [Select Type]
	Public Function fnGetExecProcSelect(ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As DataTable
		' A new connection is made on every call and never reused.
		Dim sqlconn As SqlConnection = New SqlConnection(ConnectionString())
		Return fnGetExecProcSelect("DF", sqlconn, strProc, pa)
    End Function
    Public Function fnGetExecProcSelect(ByVal strMeText As String, ByVal strConn As SqlConnection, ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As DataTable
        ' Fixes debugging off and error reporting on, so the shorter overloads log failures but
        ' never show a message box.
        Return fnGetExecProcSelect(False, True, strMeText, strConn, strProc, pa)
    End Function
    ''' <summary>
    ''' Runs strProc as a stored procedure and returns the rows it selects; an empty table comes
    ''' back both when the procedure selects nothing and when it fails before any row is loaded.
    ''' </summary>
    Public Function fnGetExecProcSelect(ByVal blnDedugTF As Boolean, ByVal blnErrorReportsTF As Boolean, ByVal strMeText As String, ByVal strConn As SqlConnection, ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As DataTable
        Dim dtReturn As New DataTable
        Dim strSPerror As String = ""

        '디버그 모드
        If blnDedugTF = True Then
            ' Any exception here, such as ToString on a parameter whose Value is Nothing, is
            ' swallowed and only skips the message box.
            Try
                Dim spTmp As SqlClient.SqlParameter
                For Each spTmp In pa
                    ' Text and date types are quoted, numeric types are not, and Bit shows as 0 or
                    ' 1; @id Int 5 and @flag Bit True give "@id=5, @flag=1, ".
                    Select Case spTmp.SqlDbType
                        Case SqlDbType.DateTime, SqlDbType.SmallDateTime, SqlDbType.VarChar
                            strSPerror = strSPerror & spTmp.ParameterName & "='" & spTmp.Value.ToString & "', "
                        Case SqlDbType.BigInt, SqlDbType.Float, SqlDbType.Int, SqlDbType.Real, SqlDbType.SmallInt
                            strSPerror = strSPerror & spTmp.ParameterName & "=" & spTmp.Value.ToString & ", "
                        Case SqlDbType.SmallMoney
                            strSPerror = strSPerror & spTmp.ParameterName & "=" & spTmp.Value.ToString & ", "
                        Case SqlDbType.Bit
                            ' With Option Strict Off this comparison is late bound, so anything
                            ' not equal to False, such as True or 1, prints as 1.
                            If spTmp.Value = False Then
                                strSPerror = strSPerror & spTmp.ParameterName & "=0, "
                            Else
                                strSPerror = strSPerror & spTmp.ParameterName & "=1, "
                            End If
                        Case Else
                            strSPerror = strSPerror & spTmp.ParameterName & "='" & spTmp.Value.ToString & "', "
                    End Select
                Next
                ' Removes the trailing separator: "@id=5, @flag=1, " loses its space, then its
                ' comma, giving "@id=5, @flag=1"; with no parameters the string stays empty.
                strSPerror = strSPerror.TrimEnd(" ").TrimEnd(",")
                MsgBox(strSPerror)
            Catch e As Exception

            End Try
        End If

        Try
            Dim da As New SqlDataAdapter(strProc, strConn)
            da.SelectCommand.CommandType = CommandType.StoredProcedure
            ' AddRange attaches the caller's own SqlParameter objects, and ADO.NET lets a
            ' parameter belong to only one collection, so the same objects cannot be passed to a
            ' second call.
            da.SelectCommand.Parameters.AddRange(pa)
            dtReturn.Clear()
            ' Fill opens strConn when it is closed and closes it afterwards, so this path needs no
            ' explicit Open or Close, unlike the scalar path.
            da.Fill(dtReturn)
        Catch ex As Exception
            ' Builds the same parameter text as debug mode, appending to whatever that block
            ' already wrote.
            Try
                Dim spTmp As SqlClient.SqlParameter
                For Each spTmp In pa
                    Select Case spTmp.SqlDbType
                        Case SqlDbType.DateTime, SqlDbType.SmallDateTime, SqlDbType.VarChar
                            strSPerror = strSPerror & spTmp.ParameterName & "='" & spTmp.Value.ToString & "', "
                        Case SqlDbType.BigInt, SqlDbType.Float, SqlDbType.Int, SqlDbType.Real, SqlDbType.SmallInt
                            strSPerror = strSPerror & spTmp.ParameterName & "=" & spTmp.Value.ToString & ", "
                        Case SqlDbType.SmallMoney
                            strSPerror = strSPerror & spTmp.ParameterName & "=" & spTmp.Value.ToString & ", "
                        Case SqlDbType.Bit
                            If spTmp.Value = False Then
                                strSPerror = strSPerror & spTmp.ParameterName & "=0, "
                            Else
                                strSPerror = strSPerror & spTmp.ParameterName & "=1, "
                            End If
                        Case Else
                            strSPerror = strSPerror & spTmp.ParameterName & "='" & spTmp.Value.ToString & "', "
                    End Select
                Next
                strSPerror = strSPerror.TrimEnd(" ").TrimEnd(",")
            Catch e As Exception

            End Try
            ' With reporting off, a failure leaves no trace beyond the returned table.
            If blnErrorReportsTF = True Then
                Call DF.fnErrorReportNcontrol("DBCONN:fnGetExecProcSelect", ex)
            End If

        End Try
        Return dtReturn
    End Function


	
	'Command를 사용하여 서버에 입력/수정/삭제
    Public Function fnGetExecProcScalar(ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As Object
        ' Unlike Fill, ExecuteScalar needs an open connection, which the full overload opens and
        ' then closes in its Finally.
        Dim sqlconn As SqlConnection = New SqlConnection(ConnectionString())
        Return fnGetExecProcScalar("", sqlconn, strProc, pa)
    End Function
    Public Function fnGetExecProcScalar(ByVal strMeText As String, ByVal strConn As SqlConnection, ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As Object
        Return fnGetExecProcScalar(False, True, strMeText, strConn, strProc, pa)
    End Function
    ''' <summary>
    ''' Returns the first column of the first row; ExecuteScalar gives Nothing when there is no row
    ''' and DBNull.Value for a NULL cell, while a failure returns the empty string objReturn starts
    ''' with.
    ''' </summary>
    Public Function fnGetExecProcScalar(ByVal blnDedugTF As Boolean, ByVal blnErrorReportsTF As Boolean, ByVal strMeText As String, ByVal strConn As SqlConnection, ByVal strProc As String, ByVal ParamArray pa() As SqlParameter) As Object
        Dim strSPerror As String = ""

        '디버깅 모드
        If blnDedugTF = True Then
            ' Same parameter listing as in fnGetExecProcSelect, shown before the call.
            Try
                Dim spTmp As SqlClient.SqlParameter
                For Each spTmp In pa
                    Select Case spTmp.SqlDbType
                        Case SqlDbType.DateTime, SqlDbType.SmallDateTime, SqlDbType.VarChar
                            strSPerror = strSPerror & spTmp.ParameterName & "='" & spTmp.Value.ToString & "', "
                        Case SqlDbType.BigInt, SqlDbType.Float, SqlDbType.Int, SqlDbType.Real, SqlDbType.SmallInt
                            strSPerror = strSPerror & spTmp.ParameterName & "=" & spTmp.Value.ToString & ", "
                        Case SqlDbType.SmallMoney
                            strSPerror = strSPerror & spTmp.ParameterName & "=" & spTmp.Value.ToString & ", "
                        Case SqlDbType.Bit
                            If spTmp.Value = False Then
                                strSPerror = strSPerror & spTmp.ParameterName & "=0, "
                            Else
                                strSPerror = strSPerror & spTmp.ParameterName & "=1, "
                            End If
                        Case Else
                            strSPerror = strSPerror & spTmp.ParameterName & "='" & spTmp.Value.ToString & "', "
                    End Select
                Next
                strSPerror = strSPerror.TrimEnd(" ").TrimEnd(",")
                MsgBox(strSPerror)
            Catch e As Exception

            End Try
        End If

        Dim objReturn As Object = ""
        ' CreateCommand lies outside the Try, so a Nothing strConn raises NullReferenceException
        ' to the caller instead of being reported.
        Dim cmd As SqlCommand = strConn.CreateCommand
        Try
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = strProc
            cmd.Parameters.AddRange(pa)
            ' Opened only after the parameters are attached, so an AddRange failure never opens
            ' it; a caller-supplied connection that is already open makes Open throw, which is
            ' caught like any other failure.
            strConn.Open()
            objReturn = cmd.ExecuteScalar
        Catch ex As Exception

            Try
                Dim spTmp As SqlClient.SqlParameter
                For Each spTmp In pa
                    Select Case spTmp.SqlDbType
                        Case SqlDbType.DateTime, SqlDbType.SmallDateTime, SqlDbType.VarChar
                            strSPerror = strSPerror & spTmp.ParameterName & "='" & spTmp.Value.ToString & "', "
                        Case SqlDbType.BigInt, SqlDbType.Float, SqlDbType.Int, SqlDbType.Real, SqlDbType.SmallInt
                            strSPerror = strSPerror & spTmp.ParameterName & "=" & spTmp.Value.ToString & ", "
                        Case SqlDbType.SmallMoney
                            strSPerror = strSPerror & spTmp.ParameterName & "=" & spTmp.Value.ToString & ", "
                        Case SqlDbType.Bit
                            If spTmp.Value = False Then
                                strSPerror = strSPerror & spTmp.ParameterName & "=0, "
                            Else
                                strSPerror = strSPerror & spTmp.ParameterName & "=1, "
                            End If
                        Case Else
                            strSPerror = strSPerror & spTmp.ParameterName & "='" & spTmp.Value.ToString & "', "
                    End Select
                Next
                strSPerror = strSPerror.TrimEnd(" ").TrimEnd(",")
            Catch e As Exception

            End Try
			
			
			' As in the select path, the report is the only trace of a failure; objReturn keeps
			' its initial empty string.
			If blnErrorReportsTF = True Then
                Call DF.fnErrorReportNcontrol("DBCONN:fnGetExecProcScalar", ex)
			End If
			
		Finally
			' Runs on success and failure alike, so strConn is always left closed, including a
			' connection the caller supplied; closing an unopened connection does nothing.
			strConn.Close()
		End Try
		
		
		Return objReturn
	End Function
	
End Module
