' Prints or previews the medical institution group master report for the calling form.
' Prn_MED_AGENCY_GRP fetches the header record from getHeaderData and the print setting matched on
' the form name and this class name. It then opens a report object and a database connection and
' asks getDetailDataCount how many rows MTM_MED_AGENCY_GRP holds. Only a non-zero count leads to
' the header being replaced on that connection and to AcPrint. Every step reaches the form through
' pFrm, which only the constructor sets.
Imports TELREMEX.clsSysMst
Imports BRIVIVEL.clsComDateFunc

Public Class XMS130R020
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable
#Region "メンバー変数定義"
    ''' <summary>
    ''' Form passed in at construction; used for logging, the I0001 message, the Name key of the
    ''' print-setting lookup and as an argument to clsReportFunc.
    ''' </summary>
    Private pFrm As TELREMEX.frmBase = Nothing
    Private pValuePrint As Boolean = False
#End Region

#Region "定数定義"
    ''' <summary>
    ''' Becomes TITLE_NM in the header record built by getHeaderData.
    ''' </summary>
    Private Const LEDGERSHEET_TITLE As String = "医療機関グループマスタ"         '帳票名
#End Region

#Region "マネージリソース解放処理"
    ''' <summary>
    ''' Drops references only when disposing is True; no connection is held at class level, since
    ''' Prn_MED_AGENCY_GRP opens and closes its own inside Using blocks.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            '有効なリソース開放
            pFrm = Nothing
            pValuePrint = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' The form passed in must be an TELREMEX.frmBase, or the implicit conversion throws an
    ''' InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal pForm As Form)
        pFrm = pForm
    End Sub
#End Region

#Region "印刷処理"
    '*************************************************************************************
    '　機能：医療機関グループマスタ　印刷処理
    '　引数：pValuePrint = 直接印刷するか（TRUE：はい、FALSE：いいえ･･･プレビュー）
    '　戻値：
    '  備考：
    '*************************************************************************************
    Public Function Prn_MED_AGENCY_GRP(ByVal pValuePrint As Boolean) As Boolean
        pFrm.log(logLevel.DBG, "Prn_MED_AGENCY_GRP", "印刷・プレビュー処理（医療機関グループマスタ） START")

        Dim clsAccess As New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS                         '設定情報取得用クラス
        Dim clsCom As New BRIVIVEL.clsCom                                                '各種メソッド用クラス
        Dim datPrintSettingOneRec As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing    '設定情報取得用DTO
        Dim datHeader As BRIVIVEL.datHeader = Nothing                                        'ヘッダ部用データ
        Dim dataCnt As Integer = 0                                              '明細部用データ
        Dim strRepPath As String = Nothing                                      'レポート格納パス作成用
        Try
            'ヘッダ部項目作成
            datHeader = getHeaderData()
            '帳票設定情報取得
            datPrintSettingOneRec = clsAccess.getAccessSettingOneRec(pFrm.Name, Me.GetType().Name)
            If datPrintSettingOneRec Is Nothing Then
                Return False
            End If
            'レポート格納場所セット
            strRepPath = clsCom.setReportPath(datPrintSettingOneRec.FILE_NM)
            'DBに接続
            Using clsReportFunc As New BRIVIVEL.clsReportFunc(pFrm, strRepPath, _
                                                        datPrintSettingOneRec.REPORT_NM, pValuePrint)
                ' The report object and connection are disposed on every way out of these blocks,
                ' early returns included.
                Using db As New TELREMEX.clsDB(ctlConfigData, False)
                    'レポート出力用データの件数チェック
                    dataCnt = getDetailDataCount(db)
                    ' With a zero count the method shows I0001 and returns False before touching
                    ' any header rows.
                    If dataCnt = 0 Then
                        'データが0件の場合は終了
                        pFrm.showMsg("I0001")
                        Return False
                    Else
                        'データが存在する場合、Reportファイルデータを作成する
                        'ヘッダー情報を一旦削除（失敗してもデータが無いのでよし）
                        clsReportFunc.exeHeaderDel(db, datPrintSettingOneRec.REPORT_NM, True)
                        'ヘッダー情報の登録
                        clsReportFunc.exeHeaderIns(db, datHeader, True)
                        '印刷 もしくはプレビュー実行
                        If clsReportFunc.AcPrint(datPrintSettingOneRec.NUMBERPRINTED) = False Then
                            Return False
                        End If
                    End If
                End Using
            End Using
            Return True
        Catch ex As Exception
            ' A bare Throw keeps the original stack trace, so failures propagate to the caller as
            ' raised.
            Throw
        Finally
            ' These assignments only release references and do not alter the value already being
            ' returned.
            strRepPath = Nothing
            clsAccess = Nothing
            datPrintSettingOneRec = Nothing
            datHeader = Nothing
            clsCom = Nothing
        End Try
    End Function

    '*************************************************************************************
    '　機能：ヘッダー部データ取得
    '*************************************************************************************
    Private Function getHeaderData() As BRIVIVEL.datHeader
        logEx(logLevel.DBG, "XMS", Me.GetType().Name, "getHeaderData", _
              "医療機関グループマスタ印刷", "医療機関グループマスタ（Report）", "ヘッダーデータ取得 START")

        Dim retDat As New BRIVIVEL.datHeader
        Try
            '帳票ID、タイトル
            With retDat
                ' The runtime class name doubles as report ID here and as the key of the
                ' print-setting lookup.
                .PRT_ID = Me.GetType().Name          '帳票ID
                .TITLE_NM = LEDGERSHEET_TITLE        '帳票タイトル
            End With
            ' Setting retDat to Nothing in Finally does not affect the caller, because the
            ' returned reference was captured first.
            Return retDat
        Catch ex As Exception
            Throw
        Finally
            retDat = Nothing
        End Try
    End Function

    '*************************************************************************************
    '　機能：データの件数取得・大外
    '　戻値：見出し項目を除いた総明細データ件数
    '*************************************************************************************
    Private Function getDetailDataCount(ByVal db As TELREMEX.clsDB) As Integer
        logEx(logLevel.DBG, "XMS", Me.GetType().Name, "getDetailDataCount", _
             "医療機関グループマスタ印刷", "医療機関グループマスタ（Report）", "明細データ件数取得 START")

        Dim readDat As New ArrayList
        Dim retCntObj As datXMS130R020_Cnt = Nothing
        Dim readCnt As Long = 0

        Try
            'レポート出力用データの件数チェック
            Dim strSQL As String = "SELECT" & _
                                   " COUNT(MED_AGENCY_GRP_CD) AS CNT" & _
                                   " FROM MTM_MED_AGENCY_GRP"

            db.setSQL(strSQL, False)
            ' The returned count is of rows loaded into readDat, which is one for this aggregate
            ' query.
            readCnt = db.execQuery(GetType(datXMS130R020_Cnt), readDat, True)
            If readCnt > 0 Then
                ' The first readDat item is an Object converted to datXMS130R020_Cnt; its CNT is
                ' converted to Integer as the result.
                retCntObj = readDat(0)
                Return retCntObj.CNT
            Else
                ' Reading no row returns 0, so the caller treats it exactly like an empty group
                ' table.
                Return 0
            End If
        Catch ex As Exception
            Throw
        Finally
            readDat = Nothing
            retCntObj = Nothing
        End Try
    End Function
#End Region
End Class
