' Shows the three most frequent codes of the previous month, either diseases by ICD-10 code or
' operations by ICD-9-CM code, chosen by the mode passed to the constructor. Load sets the title
' from the mode and resets the three result rows to empty text and zero counts. Shown then runs
' the matching query and copies up to three rows into the labels. The query methods and setTop3
' rethrow their exceptions, so failures land in Shown's handler, which reports them and calls
' CancelProc to flag the owner and end the form.
Imports System.Reflection
Imports TELREMEX

''' <summary>
''' 上位フォーム
''' </summary>
Public Class MSS010F030
    Inherits MSS000F010

#Region " 定数フィールド "

    ''' <summary>
    ''' タイトル名称（上位３疾患）
    ''' </summary>
    Private Const CST_TITLE_DISEASE As String = "上 位 ３ 疾 病"

    ''' <summary>
    ''' タイトル名称（上位３手術）
    ''' </summary>
    Private Const CST_TITLE_OPE As String = "上 位 ３ 手 術"

#End Region

#Region " インスタンスフィールド "

    ''' <summary>
    ''' 処理モード
    ''' </summary>
    Private pMode As Enum_Mode

#End Region

    ''' <summary>
    ''' 処理モード
    ''' </summary>
    Public Enum Enum_Mode

        ''' <summary>上位疾患</summary>
        Disease = 1

        ''' <summary>上位手術</summary>
        Ope

    End Enum

#Region " コンストラクタ "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pMode As Enum_Mode)
        InitializeComponent()
        '処理モード設定
        Me.pMode = pMode
    End Sub

#End Region

#Region " 画面起動関連 "

    ''' <summary>
    ''' フォームが開閉する時のイベント
    ''' </summary>
    ''' <param name="sender">送信元オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub MSS010F030_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "フォームを開くイベント Start")

        Try
            '処理モードによりタイトル設定
            Select Case Me.pMode
                ' A mode outside the two enum members matches no case, so the title is left as it
                ' was and Shown later fetches nothing, leaving the reset values on screen.
                Case Enum_Mode.Disease
                    Me.Title = CST_TITLE_DISEASE

                Case Enum_Mode.Ope
                    Me.Title = CST_TITLE_OPE
            End Select

            '上位３を初期化する。
            Me.lbl001MSS010F030.Text = String.Empty
            ' Each rank uses three labels for code, group name and count (001-003, 005-007,
            ' 009-011); counts start at "0" so ranks without data still read as zero after Shown.
            Me.lbl002MSS010F030.Text = String.Empty
            Me.lbl003MSS010F030.Text = "0"
            Me.lbl005MSS010F030.Text = String.Empty
            Me.lbl006MSS010F030.Text = String.Empty
            Me.lbl007MSS010F030.Text = "0"
            Me.lbl009MSS010F030.Text = String.Empty
            Me.lbl010MSS010F030.Text = String.Empty
            Me.lbl011MSS010F030.Text = "0"

        Catch ex As Exception

            '例外の場合ログ出力しエラーメッセージが出ているはずなので閉じる
            Me.ErrorProc(ex, True)

            ' CancelProc sets the owner's cancel flag and then ends the form through EndProc, even
            ' if setting the flag fails.
            CancelProc()

        End Try

    End Sub

    ''' <summary>
    ''' フォームが開いた時のイベント
    ''' </summary>
    ''' <param name="sender">送信元オブジェクト</param>
    ''' <param name="e">イベント</param>
    Private Sub MSS010F030_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "フォームが開いた時のイベント Start")

        ' Declared outside the Try so the Finally block can dispose whatever table was fetched,
        ' including when setTop3 fails.
        Dim dt As DataTable = Nothing

        Try
            '処理中は、カーソルをビジー状態にする
            Me.Cursor = Cursors.WaitCursor

            '処理モードによりデータ取得
            Select Case Me.pMode
                ' The message bar text is the title with its spaces removed, and Refresh paints
                ' the bar and wait cursor before the query blocks the UI thread.
                Case Enum_Mode.Disease

                    'メッセージ表示
                    Me.showMsgBar("I0022", frmBase.Enum_MsgIcon.None, CST_TITLE_DISEASE.Replace(" ", String.Empty), Nothing)
                    '画面の更新
                    Me.Refresh()
                    'データ取得
                    dt = getDiseaseTOP3()

                Case Enum_Mode.Ope

                    'メッセージ表示
                    Me.showMsgBar("I0022", frmBase.Enum_MsgIcon.None, CST_TITLE_OPE.Replace(" ", String.Empty), Nothing)
                    '画面の更新
                    Me.Refresh()
                    'データ取得
                    dt = getOpeTOP3()

            End Select

            '取得したデータをセット
            setTop3(dt)

            '閉じるボタンにフォーカス当てる
            Me.btn004MSS000F010.Select()

        Catch ex As Exception

            '例外の場合ログ出力しエラーメッセージが出ているはずなので閉じる
            Me.ErrorProc(ex, True)

            CancelProc()

        Finally

            ' Runs on both success and failure, so the message bar and busy cursor are cleared
            ' whether or not the query worked.
            clearMsgBar()

            ' The labels already hold copied strings, so the table is no longer needed once
            ' setTop3 has run.
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
            dt = Nothing

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' フォームが閉じるときの処理
    ''' </summary>
    ''' <param name="sender">送信元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    Private Sub MSS010F030_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.DBG, MethodBase.GetCurrentMethod.Name, "フォーム終了 START")

        Dim parent As frmBase = Nothing

        ' Without an owner, closing only logs.
        Try
            '自身の親フォームが呼んでいた場合、閉じるフラグを立ててから閉じる
            If Me.Owner IsNot Nothing Then

                ' The cast expects the owner to derive from frmBase; any other owner raises
                ' InvalidCastException, which goes to ErrorProc.
                parent = CType(Me.Owner, frmBase)
                parent.setCloseFlg()
                parent.Select()
                parent.backForm(True)
            End If

        Catch ex As Exception

            '例外の場合ログ出力しエラーメッセージが出ているはずなので閉じる
            Me.ErrorProc(ex, True)

        Finally

            parent = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' 上位３疾患取得処理
    ''' </summary>
    Private Function getDiseaseTOP3() As DataTable

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "上位３疾病取得 Start")

        Try

            Dim dt As DataTable
            '【MSS011】上位３疾病データの取得処理
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Counts disease rows per ICD-10 code for stays discharged in the range, keeping
                ' main-department rows and the fixed main-disease division. The LEFT JOIN keeps
                ' codes with no group row, whose null GRP_NM later shows as empty text. Ties on
                ' count fall back to code order, so the three rows picked are stable.
                db.setSQLDa("SELECT " & _
                            "TOP 3 " & _
                            "LORRIRIA_DISEASE.ICD10_CD            AS CODE" & _
                            ",MTM_DISEASE_GRP.DISEASE_GRP_NM  AS GRP_NM" & _
                            ",COUNT(LORRIRIA_DISEASE.ICD10_CD)     AS CNT " & _
                            "FROM " & _
                            "LORRIRIA_HSP " & _
                            "INNER JOIN LORRIRIA_CH " & _
                            "ON     LORRIRIA_HSP.PATIENT_NO          = LORRIRIA_CH.PATIENT_NO " & _
                            "AND LORRIRIA_HSP.HSP_HISTORY_NO      = LORRIRIA_CH.HSP_HISTORY_NO " & _
                            "INNER JOIN LORRIRIA_DISEASE " & _
                            "ON     LORRIRIA_CH.PATIENT_NO           = LORRIRIA_DISEASE.PATIENT_NO " & _
                            "AND LORRIRIA_CH.HSP_HISTORY_NO       = LORRIRIA_DISEASE.HSP_HISTORY_NO " & _
                            "AND LORRIRIA_CH.CH_NO                = LORRIRIA_DISEASE.CH_NO " & _
                            "INNER JOIN MTM_DISEASE_DIV " & _
                            "ON     LORRIRIA_DISEASE.DISEASE_DIV     = MTM_DISEASE_DIV.DISEASE_DIV_CD " & _
                            "LEFT JOIN MTM_DISEASE_GRP " & _
                            "ON     LORRIRIA_DISEASE.ICD10_CD        = MTM_DISEASE_GRP.DISEASE_GRP_CD " & _
                            "WHERE " & _
                            "    LORRIRIA_HSP.OUT_HSP_DT          BETWEEN @OUT_HSP_DT_FROM AND @OUT_HSP_DT_TO " & _
                            "AND LORRIRIA_CH.MAIN_DPM_FLG         = @MAIN_DPM_FLG " & _
                            "AND MTM_DISEASE_DIV.FIXED_CD    = @FIXED_CD " & _
                            "GROUP BY " & _
                            "LORRIRIA_DISEASE.ICD10_CD" & _
                            ",MTM_DISEASE_GRP.DISEASE_GRP_NM " & _
                            "ORDER BY " & _
                            "COUNT(LORRIRIA_DISEASE.ICD10_CD) DESC" & _
                            ",LORRIRIA_DISEASE.ICD10_CD", _
                            False)

                ' Parameter types are declared before their values are set; @FIXED_CD is sent as
                ' NVarChar and @MAIN_DPM_FLG as an integer flag.
                db.setParamDa("@OUT_HSP_DT_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                db.setParamDa("@OUT_HSP_DT_TO", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                db.setParamDa("@MAIN_DPM_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
                db.setParamDa("@FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                '前月の1日から前月の末日まで
                db.setValDa("@OUT_HSP_DT_FROM", DateSerial(Date.Now.AddMonths(-1).Year, Date.Now.AddMonths(-1).Month, 1))
                ' DateSerial rolls day 0 of the current month back to the last day of the previous
                ' month. Run on any day of month M, the range is day 1 of M-1 through the last day
                ' of M-1. In January, AddMonths(-1) also moves the year back, so FROM lands in
                ' December of the year before.
                db.setValDa("@OUT_HSP_DT_TO", DateSerial(Date.Now.Year, Date.Now.Month, 0))
                '主診療科している
                db.setValDa("@MAIN_DPM_FLG", clsConst.Enum_CheckBox_Flg.CheckOn, False)
                '疾病区分は疾病とする
                db.setValDa("@FIXED_CD", clsConst.Enum_Disease_Div_Fix1.MainDisease)

                dt = New DataTable
                ' The table handed to execQueryDa is what this method returns; a query with no
                ' matches gives an empty table, which setTop3 treats as no data.
                db.execQueryDa(dt)

            End Using

            Return dt

        Catch ex As Exception

            ' Rethrown unchanged so Shown's handler reports the error and cancels the form.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 上位３手術取得処理
    ''' </summary>
    Private Function getOpeTOP3() As DataTable

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "上位３手術取得 Start")

        Try

            Dim dt As DataTable
            '【MSS012】上位３手術データの取得処理
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Same shape as the disease query but over operation rows keyed by ICD-9-CM code,
                ' and without the main-department filter, so operations from every department of a
                ' stay are counted.
                db.setSQLDa("SELECT " & _
                            "TOP 3 " & _
                            "LORRIRIA_OPE.ICD9CM_CD               AS CODE" & _
                            ",MTM_OPE_GRP.OPE_GRP_NM          AS GRP_NM" & _
                            ",COUNT(LORRIRIA_OPE.ICD9CM_CD)        AS CNT " & _
                            "FROM " & _
                            "LORRIRIA_HSP " & _
                            "INNER JOIN LORRIRIA_CH " & _
                            "ON     LORRIRIA_HSP.PATIENT_NO          = LORRIRIA_CH.PATIENT_NO " & _
                            "AND LORRIRIA_HSP.HSP_HISTORY_NO      = LORRIRIA_CH.HSP_HISTORY_NO " & _
                            "INNER JOIN LORRIRIA_OPE " & _
                            "ON     LORRIRIA_CH.PATIENT_NO           = LORRIRIA_OPE.PATIENT_NO " & _
                            "AND LORRIRIA_CH.HSP_HISTORY_NO       = LORRIRIA_OPE.HSP_HISTORY_NO " & _
                            "AND LORRIRIA_CH.CH_NO                = LORRIRIA_OPE.CH_NO " & _
                            "INNER JOIN MTM_OPE_DIV " & _
                            "ON     LORRIRIA_OPE.OPE_DIV             = MTM_OPE_DIV.OPE_DIV_CD " & _
                            "LEFT JOIN MTM_OPE_GRP " & _
                            "ON     LORRIRIA_OPE.ICD9CM_CD           = MTM_OPE_GRP.OPE_CD " & _
                            "WHERE " & _
                            "    LORRIRIA_HSP.OUT_HSP_DT          BETWEEN @OUT_HSP_DT_FROM AND @OUT_HSP_DT_TO " & _
                            "AND MTM_OPE_DIV.FIXED_CD        = @FIXED_CD " & _
                            "GROUP BY " & _
                            "LORRIRIA_OPE.ICD9CM_CD" & _
                            ",MTM_OPE_GRP.OPE_GRP_NM " & _
                            "ORDER BY " & _
                            "COUNT(LORRIRIA_OPE.ICD9CM_CD) DESC" & _
                            ",LORRIRIA_OPE.ICD9CM_CD", _
                            False)

                db.setParamDa("@OUT_HSP_DT_FROM", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                db.setParamDa("@OUT_HSP_DT_TO", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                db.setParamDa("@FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                '前月の1日から前月の末日まで
                db.setValDa("@OUT_HSP_DT_FROM", DateSerial(Date.Now.AddMonths(-1).Year, Date.Now.AddMonths(-1).Month, 1))
                ' Same previous-month range as the disease query.
                db.setValDa("@OUT_HSP_DT_TO", DateSerial(Date.Now.Year, Date.Now.Month, 0))
                'ICD9CM手術である
                db.setValDa("@FIXED_CD", clsConst.Enum_Ope_Div_Fix1.MainOpe)

                dt = New DataTable
                db.execQueryDa(dt)

            End Using

            Return dt

        Catch ex As Exception

            ' Rethrown to Shown, as in the disease query.
            Throw

        End Try


    End Function

    ''' <summary>
    ''' 取得したデータをTOP3項目にセットする処理
    ''' </summary>
    ''' <param name="dt">設定するデータを持っているデータテーブル</param>
    Private Sub setTop3(ByVal dt As DataTable)

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "画面に上位３設定 Start")

        Try

            '取得できていない場合は処理を抜ける
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                ' Nothing or zero rows leaves the values set in Load: empty codes and names, and
                ' counts of "0".
                Exit Sub
            End If

            If dt.Rows.Count > 0 Then
                Me.lbl001MSS010F030.Text = dt.Rows(0)("CODE").ToString
                Me.lbl002MSS010F030.Text = dt.Rows(0)("GRP_NM").ToString
                ' CNT is parsed from its string form and shown with thousands separators, so a
                ' count of 1234 displays as "1,234".
                Me.lbl003MSS010F030.Text = Integer.Parse(dt.Rows(0)("CNT").ToString).ToString("#,##0")
            End If

            ' With only two rows, ranks one and two are filled and the third rank keeps its Load
            ' values.
            If dt.Rows.Count > 1 Then
                Me.lbl005MSS010F030.Text = dt.Rows(1)("CODE").ToString
                Me.lbl006MSS010F030.Text = dt.Rows(1)("GRP_NM").ToString
                Me.lbl007MSS010F030.Text = Integer.Parse(dt.Rows(1)("CNT").ToString).ToString("#,##0")
            End If

            If dt.Rows.Count > 2 Then
                Me.lbl009MSS010F030.Text = dt.Rows(2)("CODE").ToString
                Me.lbl010MSS010F030.Text = dt.Rows(2)("GRP_NM").ToString
                Me.lbl011MSS010F030.Text = Integer.Parse(dt.Rows(2)("CNT").ToString).ToString("#,##0")
            End If

        Catch ex As Exception

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 画面開設中止処理
    ''' </summary>
    Private Sub CancelProc()

        log(clsSysMst.logLevel.NRM, MethodBase.GetCurrentMethod.Name, "画面開設中止 Start")

        Try

            '処理を中止した場合、親フォームにキャンセルフラグを立てる
            If Me.Owner IsNot Nothing Then
                ' The owner is cast to frmBase as in FormClosing, and the flag is set before the
                ' form is ended.
                CType(Me.Owner, frmBase).setCancelFlg(True)
            End If

        Catch ex As Exception

            ' The failure is rethrown, but the Finally block still runs EndProc first, so the form
            ' ends whether or not the flag was set.
            Throw

        Finally

            '画面を閉じる
            Call EndProc()

        End Try

    End Sub

#End Region

End Class
