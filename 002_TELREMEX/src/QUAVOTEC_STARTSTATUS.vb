'*********************************************************
' QUAVOTEC_STARTSTATUSテーブル用クラス
'*********************************************************
#Region "･データー用"
''' <summary>
''' Holds one QUAVOTEC_STARTSTATUS row and the SQL Server statements that read and change that
''' table, plus one lookup on XTM_FUNCTION. datQUAVOTEC_STARTSTATUS carries the eight columns in
''' memory, and sqlQUAVOTEC_STARTSTATUS supplies parameterised statement text whose @ names callers
''' bind from those fields. A row is keyed by the host name and function code pair, which the
''' locking select, the update and both deletes filter on. The locking select uses NOWAIT, so a
''' second caller gets an error at once instead of waiting while another transaction holds the row.
''' </summary>
Public NotInheritable Class datQUAVOTEC_STARTSTATUS
#Region "･･･メンバー変数･･･"
    Public HOST_NM As String
    ''' <summary>
    ''' Written only by the insert statement, since no statement here updates it.
    ''' </summary>
    Public START_DT As DateTime
    Public FNC_CD As String
    Public FNC_NM As String
    Public PRD_NO As Integer
    Public PRD_NM As String
    ''' <summary>
    ''' The only column the update statement changes for an existing host and function row.
    ''' </summary>
    Public PATIENT_NO As String
    Public USER_CD As String
#End Region
End Class
#End Region

'*********************************************************
' QUAVOTEC_STARTSTATUSテーブル用クラス
'*********************************************************
#Region "SQL組み立て用"
Public Class sqlQUAVOTEC_STARTSTATUS
#Region "･･･パラメータ･･･"
    Public Const prmHOST_NM As String = "@HOST_NM"
    ''' <summary>
    ''' Bound only by the insert statement.
    ''' </summary>
    Public Const prmSTART_DT As String = "@START_DT"
    Public Const prmFNC_CD As String = "@FNC_CD"
    Public Const prmFNC_NM As String = "@FNC_NM"
    Public Const prmPRD_NO As String = "@PRD_NO"
    Public Const prmPRD_NM As String = "@PRD_NM"
    ''' <summary>
    ''' Besides the update, this filters selStartStatus_Pid and narrows delStartStatusPatientNo, so
    ''' the host and function row is removed only while it still holds the given patient.
    ''' </summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmUSER_CD As String = "@USER_CD"
#End Region
#Region "･･･Select文･･･"
    ''' <summary>検索：該当[HOST_NM][FNC_CD]レコード</summary>
    ''' <remarks></remarks>
    Public Const selStartStatus_Me As String = "SELECT HOST_NM,START_DT,FNC_CD,FNC_NM,PRD_NO,PRD_NM,PATIENT_NO,USER_CD FROM QUAVOTEC_STARTSTATUS " & _
    " WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
    " WHERE HOST_NM=" & prmHOST_NM & " AND FNC_CD=" & prmFNC_CD
    ''' <summary>検索：自分以外のレコードを選択</summary>
    ''' <remarks></remarks>
    Public Const selStartStatus_All As String = "SELECT HOST_NM,START_DT,FNC_CD,FNC_NM,PRD_NO,PRD_NM,PATIENT_NO,USER_CD " & _
         "FROM QUAVOTEC_STARTSTATUS " & _
         "WHERE HOST_NM<>" & prmHOST_NM & " AND FNC_CD<>'BT4Menu'"
    ''' <summary>検索：PatientNoに該当するレコードを抽出</summary>
    ''' <remarks></remarks>
    Public Const selStartStatus_Pid As String = "SELECT HOST_NM,START_DT,FNC_CD,FNC_NM,PRD_NO,PRD_NM,PATIENT_NO,USER_CD " & _
                                                "FROM QUAVOTEC_STARTSTATUS WHERE PATIENT_NO=" & prmPATIENT_NO
#End Region
#Region "･･･Insert文･･･"
    ''' <summary>挿入</summary>
    ''' <remarks></remarks>
    Public Const insStartStatus As String = "INSERT INTO QUAVOTEC_STARTSTATUS ( " & _
    "HOST_NM,START_DT,FNC_CD,FNC_NM,PRD_NO,PRD_NM,PATIENT_NO,USER_CD" & _
    " ) " & _
    "VALUES ( " & prmHOST_NM & ", " & prmSTART_DT & ", " & prmFNC_CD & ", " & prmFNC_NM & ", " & _
    prmPRD_NO & ", " & prmPRD_NM & ", " & prmPATIENT_NO & ", " & prmUSER_CD & " )"
#End Region
#Region "･･･Update文･･･"
    ''' <summary>更新</summary>
    ''' <remarks></remarks>
    Public Const updStartStatus As String = "UPDATE QUAVOTEC_STARTSTATUS SET " & _
    "PATIENT_NO=" & prmPATIENT_NO & _
    "  WHERE HOST_NM=" & prmHOST_NM & " AND FNC_CD=" & prmFNC_CD
#End Region
#Region "･･･Delete文･･･"
    ''' <summary>削除</summary>
    ''' <remarks></remarks>
    Public Const delStartStatus As String = "DELETE FROM QUAVOTEC_STARTSTATUS " & _
    "WHERE HOST_NM=" & prmHOST_NM & " AND FNC_CD=" & prmFNC_CD

    ''' <summary>削除</summary>
    ''' <remarks></remarks>
    Public Const delStartStatusPatientNo As String = "DELETE FROM QUAVOTEC_STARTSTATUS " & _
    "WHERE HOST_NM=" & prmHOST_NM & " AND FNC_CD=" & prmFNC_CD & " AND PATIENT_NO=" & prmPATIENT_NO
#End Region
End Class
#End Region

''' <summary>
''' Its single query looks up by function code alone, binding prmFNC_CD.
''' </summary>
Public Class sqlXTM_FUNCTION

    Public Const prmFNC_NO As String = "@FNC_NO"
    Public Const prmFNC_CD As String = "@FNC_CD"
    Public Const prmFNC_NM As String = "@FNC_NM"
    Public Const prmPRD_NO As String = "@PRD_NO"
    Public Const prmPRD_NO_TRUE As String = "@PRD_NO_TRUE"
    Public Const prmICON_ID As String = "@ICON_ID"
    Public Const prmDLL_CD As String = "@DLL_CD"
    Public Const prmDSPORDER As String = "@DSPORDER"

    ''' <summary>
    ''' Serves both as the selected column and as the name a caller can read from the result.
    ''' </summary>
    Public Const itmPRD_NO_TRUE As String = "PRD_NO_TRUE"
    ''' <summary>機能コードに該当する[PRD_NO_TRUE]を返す</summary>
    Public Const selTrueFunction As String = _
    "SELECT " & itmPRD_NO_TRUE & _
    " FROM XTM_FUNCTION" & _
    " WHERE FNC_CD=" & prmFNC_CD

End Class
