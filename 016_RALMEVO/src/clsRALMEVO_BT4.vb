' Provides shared checks and conversions for field values in CSV linkage records, for use in
' either file import or file export mode depending on which constructor built the instance. Each
' check method writes a debug log entry and tests one value. On failure it sets the three ByRef
' outputs to flag "1", an error code and a message from cliClsMsg, then returns False. On success
' it leaves those outputs untouched, so callers must initialise them before calling. The
' conversion methods map flag text from the file to other code strings, and getModCount chooses
' how often progress is reported based on a record total.
Option Strict On
Option Explicit On

Imports TELREMEX.clsSysMst
Imports XCM.clsImport
Imports System.Text
Imports TELREMEX
Imports BRIVIVEL
Imports RALMEVO.RALMEVO010F010
Imports RALMEVO.RALMEVO030F010

''' <summary>
''' システム連携　連携　クラス(BT4の場合)
''' </summary>
''' <remarks></remarks>
Partial Public Class clsRALMEVO_BT4
    Implements IDisposable

#Region "定数"
    ''' <summary>
    ''' Record total at which progress reporting switches from the small interval to the large one.
    ''' </summary>
    Protected Const CST_CNT_LARGE As Long = 10000
    ''' <summary>
    ''' Small progress interval; chkCsvPATIENT_NO also reuses this value 10 as the required patient
    ''' number length.
    ''' </summary>
    Protected Const CST_MOD_CNT_SMALL As Integer = 10
    Protected Const CST_MOD_CNT_LARGE As Integer = 100
    Protected Const CST_ITM_MNGITEM_CD As String = "MNGITEM_CD"
#End Region

#Region "変数"
    ''' <summary>ファイル取込サブ機能への参照</summary>
    Protected cliRALMEVO010F010 As RALMEVO010F010
    Protected csvFileName As String
    Protected cliClsMsg As clsMsg = New clsMsg
    Protected cliCom As clsCom = New clsCom
    ''' <summary>
    ''' Starts at the small interval; getModCount returns an interval rather than assigning this
    ''' field.
    ''' </summary>
    Protected CST_MOD_CNT As Integer = CST_MOD_CNT_SMALL
    ''' <summary>ファイル書き出しサブ機能への参照</summary>
    Protected cliRALMEVO030F010 As RALMEVO030F010
#End Region

#Region "クラス初期化"
    ' IDisposable
    Protected disposedValue As Boolean

    ''' <summary>
    ''' When disposing is True, only the object references are released. The message object is among
    ''' them, so the check methods cannot build error messages after disposal.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.cliRALMEVO010F010 = Nothing
                Me.cliRALMEVO030F010 = Nothing
                Me.csvFileName = Nothing
                Me.cliClsMsg = Nothing
                Me.cliCom = Nothing
            End If
        End If
        ' Set outside the disposing branch, so a call with False also marks the instance disposed
        ' and any later call skips the release block.
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Disposeサブ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


    ''' <summary>
    ''' コンストラクタ(テーブル取込のとき)
    ''' </summary>
    ''' <param name="cliRALMEVO010F010"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal cliRALMEVO010F010 As RALMEVO010F010)
        ' Only the import reference is set; cliRALMEVO030F010 stays Nothing for this instance.
        Me.cliRALMEVO010F010 = cliRALMEVO010F010
    End Sub

    ''' <summary>
    ''' エラー発生時のコンストラクタ(テーブル取込のとき)
    ''' </summary>
    ''' <param name="cliRALMEVO010F010"></param>
    ''' <param name="csvFileName"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal cliRALMEVO010F010 As RALMEVO010F010, ByVal csvFileName As String)
        ' Keeps the CSV file name alongside the import reference for error handling elsewhere;
        ' nothing in this file reads it.
        Me.cliRALMEVO010F010 = cliRALMEVO010F010
        Me.csvFileName = csvFileName
    End Sub

    ''' <summary>
    ''' コンストラクタ(ファイル書出しのとき)
    ''' </summary>
    ''' <param name="cliRALMEVO030F010"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal cliRALMEVO030F010 As RALMEVO030F010)
        ' Only the export reference is set; cliRALMEVO010F010 stays Nothing for this instance.
        Me.cliRALMEVO030F010 = cliRALMEVO030F010
    End Sub

    ''' <summary>
    ''' エラー発生時のコンストラクタ(ファイル書出しのとき)
    ''' </summary>
    ''' <param name="cliRALMEVO030F010"></param>
    ''' <param name="csvFileName"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal cliRALMEVO030F010 As RALMEVO030F010, ByVal csvFileName As String)
        Me.cliRALMEVO030F010 = cliRALMEVO030F010
        Me.csvFileName = csvFileName
    End Sub

#End Region

#Region "処理件数の表示切替数を取得"
    ''' <summary>
    ''' Chooses the progress interval from the total count. For example, 9999 returns 10 and 10000
    ''' returns 100, because the comparison includes the threshold.
    ''' </summary>
    Protected Function getModCount(ByVal allCount As Long) As Integer

        logEx(logLevel.DBG, "RALMEVO", Me.GetType().Name, _
              System.Reflection.MethodBase.GetCurrentMethod().Name, _
              "システム連携", _
              "連携共通", _
              "処理件数の表示切替数を取得 Start")

        Try
            If allCount >= CST_CNT_LARGE Then
                Return CST_MOD_CNT_LARGE
            Else
                Return CST_MOD_CNT_SMALL
            End If
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "連携項目の桁数チェック"
    ''' <summary>
    ''' 連携項目の桁数をチェックする
    ''' </summary>
    ''' <param name="oneCsv">検証するレコード</param>
    ''' <param name="disit">※連携項目のlistは0からなので要素数は連携項目数と一致　※lengthだとバイト数になる</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function chkCsvDisit(ByVal oneCsv As List(Of String), ByVal disit As List(Of Integer), _
                                   ByRef errFlg As String, ByRef errCode As String, ByRef errMsg As String, Optional ByVal IName As List(Of String) = Nothing) As Boolean

        logEx(logLevel.DBG, "RALMEVO", Me.GetType().Name, _
              System.Reflection.MethodBase.GetCurrentMethod().Name, _
              "システム連携", _
              "連携共通", _
              "連携項目の桁数チェック Start")

        ' Compares character counts (String.Length), not byte counts. disit must have an entry for
        ' every position in oneCsv, and so must IName when it is supplied, or indexing fails.
        ' Comparing to Nothing also treats empty strings as Nothing, so empty fields are skipped.
        ' The loop stops at the first field that is too long: "ABCDE" with a limit of 4 fails.
        For i = 0 To oneCsv.Count - 1 Step +1
            If oneCsv(i) <> Nothing AndAlso oneCsv(i).Length > disit(i) Then
                errFlg = "1"
                errCode = "E0027"
                If IName Is Nothing Then
                    errMsg = cliClsMsg.getMessage(errCode)
                Else
                    ' Appends the name of the failing item in brackets so the message identifies
                    ' which column was too long.
                    errMsg = cliClsMsg.getMessage(errCode) & " [" & IName(i) & "]"
                End If
                Return False
            End If
        Next

        Return True

    End Function
#End Region

#Region "連携項目の必須項目チェック"
    ''' <summary>
    ''' 連携項目の必須項目をチェックする
    ''' </summary>
    ''' <param name="requiredItem">検証項目</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function chkCsvRequiredItem(ByVal requiredItem As String, _
                                   ByRef errFlg As String, ByRef errCode As String, ByRef errMsg As String) As Boolean

        logEx(logLevel.DBG, "RALMEVO", Me.GetType().Name, _
              System.Reflection.MethodBase.GetCurrentMethod().Name, _
              "システム連携", _
              "連携共通", _
              "連携項目の必須項目チェック Start")
        ' Fails for Nothing or an empty string; a value made only of spaces passes.
        If String.IsNullOrEmpty(requiredItem) Then
            errFlg = "1"
            errCode = "E0028"
            errMsg = cliClsMsg.getMessage(errCode)
            Return False
        End If

        Return True

    End Function
#End Region

#Region "連携項目のデータ種別チェック"
    ''' <summary>
    ''' 連携項目のデータ種別をチェックする
    ''' </summary>
    ''' <param name="dataType"></param>
    ''' <param name="searchChars"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function chkCsvDATA_TYPE(ByVal dataType As String, ByVal searchChars() As Char, _
                                       ByRef errFlg As String, ByRef errCode As String, ByRef errMsg As String) As Boolean

        logEx(logLevel.DBG, "RALMEVO", Me.GetType().Name, _
              System.Reflection.MethodBase.GetCurrentMethod().Name, _
              "システム連携", _
              "連携共通", _
              "連携項目のデータ種別チェック Start")

        Try
            ' Passes only when the first character is one of searchChars. With searchChars
            ' {"A","B"}, "A1" passes, "1A" fails because the index is 1, and "" fails because the
            ' index is -1.
            If dataType.IndexOfAny(searchChars) <> 0 Then
                errFlg = "1"
                errCode = "E0035"
                errMsg = cliClsMsg.getMessage(errCode, New String() {"データ種別", Nothing})
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "連携項目の患者番号チェック"
    ''' <summary>
    ''' 連携項目の患者番号をチェックする
    ''' </summary>
    ''' <param name="patientNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function chkCsvPATIENT_NO(ByVal patientNo As String, _
                                        ByRef errFlg As String, ByRef errCode As String, ByRef errMsg As String) As Boolean

        logEx(logLevel.DBG, "RALMEVO", Me.GetType().Name, _
              System.Reflection.MethodBase.GetCurrentMethod().Name, _
              "システム連携", _
              "連携共通", _
              "連携項目の患者番号チェック Start")

        Try
            ' An empty value passes here, so presence must be enforced separately with
            ' chkCsvRequiredItem.
            If String.IsNullOrEmpty(patientNo) Then
                Return True
            End If

            ' Requires exactly 10 characters, taken from CST_MOD_CNT_SMALL.
            If patientNo.Length <> CST_MOD_CNT_SMALL Then
                errFlg = "1"
                errCode = "E0029"
                errMsg = cliClsMsg.getMessage(errCode, New String() {"患者番号", "10桁", Nothing}) & "[" & patientNo & "]"
                Return False
            End If

            ' TrimStart removes the leading ASCII digits, so anything left over means a non-digit
            ' was present. For example, "12345678A0" trims to "A0" (length 2) and fails.
            ' Full-width digits are not in the set and also fail.
            If patientNo.TrimStart("0123456789".ToCharArray()).Length <> 0 Then
                errFlg = "1"
                errCode = "E0030"
                errMsg = cliClsMsg.getMessage(errCode, New String() {"患者番号", "数字以外", Nothing}) & "[" & patientNo & "]"
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "連携項目の性別チェック"
    ''' <summary>
    ''' 連携項目の性別をチェックする
    ''' </summary>
    ''' <param name="genderCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function chkCsvGender(ByVal genderCode As String, _
                                    ByRef errFlg As String, ByRef errCode As String, ByRef errMsg As String) As Boolean
        logEx(logLevel.DBG, "RALMEVO", Me.GetType().Name, _
              System.Reflection.MethodBase.GetCurrentMethod().Name, _
              "システム連携", _
              "連携共通", _
              "連携項目の必須項目チェック Start")

        ' Only the strings "1" and "2" pass; empty or Nothing compares unequal to both and fails.
        If genderCode <> CStr(1) AndAlso genderCode <> CStr(2) Then
            errFlg = "1"
            errCode = "E0030"
            errMsg = cliClsMsg.getMessage(errCode, New String() {"性別コード", "対象外のデータ", Nothing}) & "[" & genderCode & "]"
            Return False
        End If

        Return True

    End Function
#End Region

#Region "連携項目の数値チェック"
    ''' <summary>
    ''' 連携項目の数値をチェックする
    ''' </summary>
    ''' <param name="num">検証項目</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function chkCsvNum(ByVal num As String, _
                                  ByRef errFlg As String, ByRef errCode As String, ByRef errMsg As String) As Boolean

        logEx(logLevel.DBG, "RALMEVO", Me.GetType().Name, _
              System.Reflection.MethodBase.GetCurrentMethod().Name, _
              "システム連携", _
              "連携共通", _
              "連携項目の数値チェック Start")

        Try
            ' Rejects non-empty text that IsNumeric refuses. It also rejects text whose byte count
            ' under Encoding.Default differs from its character count, such as full-width digits
            ' on a code page where they take more than one byte, even if IsNumeric would accept
            ' them. An empty string passes, because its length and byte count are both 0.
            If (Not String.IsNullOrEmpty(num) AndAlso Not IsNumeric(num)) OrElse num.Length <> Encoding.Default.GetByteCount(num) Then
                errFlg = "1"
                errCode = "E0030"
                errMsg = cliClsMsg.getMessage(errCode, New String() {"数値項目", "数値以外のデータ", Nothing}) & "[" & num & "]"

                Return False
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "連携項目の日付チェック"
    ''' <summary>
    ''' 連携項目の日付をチェックする
    ''' </summary>
    ''' <param name="dateItem"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function chkCsvDate(ByVal dateItem As String, _
                                  ByRef errFlg As String, ByRef errCode As String, ByRef errMsg As String) As Boolean
        '日付は1868年10月22日以降とする。
        logEx(logLevel.DBG, "RALMEVO", Me.GetType().Name, _
              System.Reflection.MethodBase.GetCurrentMethod().Name, _
              "システム連携", _
              "連携共通", _
              "連携項目の日付チェック Start")

        Try
            ' The text is converted to a date before comparing, so the boundary day itself
            ' passes. For example, "1868/10/22" passes and "1868/10/21" is rejected.
            If Not String.IsNullOrEmpty(dateItem) AndAlso (Not IsDate(dateItem) OrElse CDate(dateItem) < New Date(1868, 10, 22)) Then
                ' An empty value passes. Text that IsDate rejects, or that falls before the
                ' boundary, fails with the raw value appended in brackets.
                errFlg = "1"
                errCode = "E0030"
                errMsg = cliClsMsg.getMessage(errCode, New String() {"日付項目", "日付以外のデータ", Nothing}) & "[" & dateItem & "]"

                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "連携項目の時刻チェック"
    ''' <summary>
    ''' 連携項目の時刻をチェックする
    ''' </summary>
    ''' <param name="time"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function chkCsvTime(ByVal time As String, _
                                  ByRef errFlg As String, ByRef errCode As String, ByRef errMsg As String) As Boolean

        logEx(logLevel.DBG, "RALMEVO", Me.GetType().Name, _
              System.Reflection.MethodBase.GetCurrentMethod().Name, _
              "システム連携", _
              "連携共通", _
              "連携項目の時刻チェック Start")

        Try
            ' Relies on IsDate, which accepts time text such as "13:45". Full date text also
            ' passes, and an empty value is accepted.
            If Not String.IsNullOrEmpty(time) AndAlso Not IsDate(time) Then
                errFlg = "1"
                errCode = "E0030"
                errMsg = cliClsMsg.getMessage(errCode, New String() {"時刻項目", "時刻以外のデータ", Nothing}) & "[" & time & "]"

                Return False
            End If
            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "連携ファイル内のフラグ変換"
    ''' <summary>
    ''' 連携ファイル内のフラグを変換する
    ''' </summary>
    ''' <param name="flg"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function changeFlg(ByVal flg As String) As String
        logEx(logLevel.DBG, "RALMEVO", Me.GetType().Name, _
        System.Reflection.MethodBase.GetCurrentMethod().Name, _
        "システム連携", _
        "連携共通", _
        "連携ファイル内のフラグ変換 Start")
        Try
            ' "1" becomes "-1", matching the integer value of True. Every other input, including
            ' empty and Nothing, becomes "0". The result is assigned to the function name and then
            ' returned.
            If flg = "1" Then
                changeFlg = CStr(-1)
            Else
                changeFlg = CStr(0)
            End If
            Return changeFlg
        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "連携ファイル内の有無コード変換"
    ''' <summary>
    ''' 連携ファイル内の有無コードの中央台帳内のコードへ変換する
    ''' </summary>
    ''' <param name="onOff"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function changeOnOff(ByVal onOff As String) As String
        logEx(logLevel.DBG, "RALMEVO", Me.GetType().Name, _
              System.Reflection.MethodBase.GetCurrentMethod().Name, _
              "システム連携", _
              "連携共通", _
              "連携ファイル内の有無コード変換 Start")
        Try
            ' Passes "1" and "0" through unchanged as strings. Any other value, including Nothing,
            ' returns an empty string, so callers can tell an unrecognised code from an explicit
            ' 0.
            Select Case onOff
                Case "1"
                    Return CType(1, String)
                Case "0"
                    Return CType(0, String)
                Case Else
                    Return String.Empty
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region


End Class
