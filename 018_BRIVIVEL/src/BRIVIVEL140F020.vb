' Shows a read-only detail view of one operation-name master record and can preview or print it.
' The record is chosen by the management division and number passed to the constructor. Load reads
' two DataTables into fields: the record, with its large, middle and three-digit group names from
' left joins, and the list of display-group items. Shown then copies both tables into labels and
' up to five checkboxes, so both must be filled before Shown runs. Preview and print pass the same
' key to BRIVIVEL140R020, and FormClosing releases both tables and calls the owner's backForm.
Imports TELREMEX
Imports TELREMEX.clsConst

''' <summary>
''' Overrides F12KeyProc of BRIVIVEL000F010 and handles the close button btn005BRIVIVEL000F010 in
''' addition to its own controls.
''' </summary>
Public Class BRIVIVEL140F020
    Inherits BRIVIVEL000F010

#Region " フィールド "

    '検索用キー項目
    Private _MNG_DIV As String
    ''' <summary>
    ''' _MNG_DIV and _MNG_NO are set once in the constructor and are the only key used, both by the
    ''' detail query parameters and by the preview and print calls.
    ''' </summary>
    Private _MNG_NO As Integer

    ''' <summary>親フォーム退避用</summary>
    Private OwnerForm As frmBase

    ''' <summary>非表示フラグ格納用</summary>
    Private _pPrint As Enum_NonPrt_Flg

    '画像取得
    Private cliBmp As clsBmp

#End Region

#Region " 定数 "

    ''' <summary>印刷モード</summary>
    Private PRINTMode As String

#End Region

#Region " DataTable定義 "

    ''' <summary>手術名マスタ格納用DataTable</summary>
    Private DataMTM_OPE_NM As DataTable

    ''' <summary>手術名分類表示項目マスタ格納用DataTable</summary>
    Private DataMTM_OPE_NM_DIV_DSP_ITM As DataTable

#End Region

#Region " コンストラクタ "
    '***************************************************************
    ' <list type="Function Develop ( 機能別処理説明 ) ">
    ' 機能：インスタンス生成時に行う処理
    ' 説明：メンバー変数に管理区分、管理番号、非表示フラグを格納する
    ' メソッド
    ' </list>
    '***************************************************************
    Public Sub New(ByVal MNG_DIV As String, ByVal MNG_NO As Integer, ByVal pPrint As Enum_NonPrt_Flg)

        InitializeComponent()

        ' The key must be stored here, before Load runs, because the Load query reads it through
        ' setSqlPara.
        _MNG_DIV = MNG_DIV              '管理区分
        _MNG_NO = MNG_NO                '管理番号

        ' Only NonPrt and Prt change the preview and print buttons in Load.
        _pPrint = pPrint

    End Sub

#End Region

#Region " フォームイベント "

#Region "フォームロード"

    '***************************************************************
    ' <list type="Function Develop ( 機能別処理説明 ) ">
    ' 機能：手術名照会画面がロードされる際に行う処理
    ' 説明：以下の処理を行う
    '         1.手術名マスタのデータを取得する
    '         2.印刷ボタンの表示非表示を設定する
    ' メソッド　名 : BRIVIVEL140F020_Load()
    ' 戻り値　　　 : なし
    ' <hist>
    '        YYYY/MM/DD　XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
    ' </hist>
    ' </list>
    '***************************************************************
    Private Sub BRIVIVEL140F020_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An exception from either query or from the bitmap setup goes to the catch below, which
        ' reports it, sets the owner's cancel flag and ends the form.
        log(clsSysMst.logLevel.DBG, "BRIVIVEL140F020_Load", "手術名検索画面＿初期表示 Start")

        'エラーハンドリング
        Try

            '親フォームを取得する
            OwnerForm = Me.Owner

            '手術名マスタデータを取得
            DataMTM_OPE_NM = getDataMTM_OPE_NM()

            '手術名分類表示項目マスタデータを取得
            DataMTM_OPE_NM_DIV_DSP_ITM = getDataMTM_OPE_NM_DIV_DSP_ITM()

            '画像処理クラスをインスタンス化
            cliBmp = New clsBmp

            'ボタン1と2にBitmapをセット
            btn001BRIVIVEL140F020.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.PrintPreview)    'Previewボタン
            ' The images are assigned whether or not the visibility switch below later hides the
            ' buttons.
            btn002BRIVIVEL140F020.Image = cliBmp.getBmp(clsBmp.Enum_BmpType.Print)      'Printボタン

            '印刷ボタンの表示非表示制御
            Select Case _pPrint
                Case Enum_NonPrt_Flg.NonPrt
                    btn001BRIVIVEL140F020.Visible = False
                    btn002BRIVIVEL140F020.Visible = False
                Case Enum_NonPrt_Flg.Prt
                    btn001BRIVIVEL140F020.Visible = True
                    btn002BRIVIVEL140F020.Visible = True
            End Select

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
            ' OwnerForm is the first thing assigned in the try, so it already holds Me.Owner even
            ' when a query fails.
            OwnerForm.setCancelFlg(True)
            EndProc()
        End Try

    End Sub

#End Region

#Region "フォームアクティブ"

    '***************************************************************
    ' <list type="Function Develop ( 機能別処理説明 ) ">
    ' 機能：手術名マスタ参照画面がアクティブ時に行う処理
    ' 説明：以下の処理を行う
    '         1.各フィールドに値を設定する
    '         2.各チェックボックスの表示非表示を設定する
    ' メソッド　名 : BRIVIVEL140F020_Shown()
    ' 戻り値　　　 : なし
    ' <hist>
    '        YYYY/MM/DD　XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
    ' </hist>
    ' </list>
    '***************************************************************
    Private Sub BRIVIVEL140F020_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' This handler relies on both tables filled in Load; if either is still Nothing, the first
        ' access throws into the catch below.
        log(clsSysMst.logLevel.DBG, "BRIVIVEL140F020_Shown", "手術名マスタ参照画面＿初期値表示 Start")

        'エラーハンドリング
        Try
            '手術名分類表示項目データ行数取得
            Dim intICHIRAN_ROWS As Integer = DataMTM_OPE_NM_DIV_DSP_ITM.Rows.Count

            '各チェックボックス非表示
            chk049BRIVIVEL140F020.Visible = False
            ' All five checkboxes start hidden, so only as many appear as there are display-item
            ' rows.
            chk050BRIVIVEL140F020.Visible = False
            chk051BRIVIVEL140F020.Visible = False
            chk052BRIVIVEL140F020.Visible = False
            chk053BRIVIVEL140F020.Visible = False

            ' The rows come in ITEM_CD order. Row n labels the nth checkbox with ITEM_NM (column
            ' 1), and rows past the fifth match no case and are ignored. For example, three rows
            ' show chk049 to chk051 and leave chk052 and chk053 hidden.
            If Not intICHIRAN_ROWS = 0 Then
                For intLOOP As Long = 0 To intICHIRAN_ROWS - 1
                    Select Case True
                        Case intLOOP = 0
                            chk049BRIVIVEL140F020.Visible = True
                            chk049BRIVIVEL140F020.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(intLOOP)(1).ToString
                        Case intLOOP = 1
                            chk050BRIVIVEL140F020.Visible = True
                            chk050BRIVIVEL140F020.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(intLOOP)(1).ToString
                        Case intLOOP = 2
                            chk051BRIVIVEL140F020.Visible = True
                            chk051BRIVIVEL140F020.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(intLOOP)(1).ToString
                        Case intLOOP = 3
                            chk052BRIVIVEL140F020.Visible = True
                            chk052BRIVIVEL140F020.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(intLOOP)(1).ToString
                        Case intLOOP = 4
                            chk053BRIVIVEL140F020.Visible = True
                            chk053BRIVIVEL140F020.Text = DataMTM_OPE_NM_DIV_DSP_ITM.Rows(intLOOP)(1).ToString
                    End Select
                Next
            End If

            '各コントロールをセットする
            lbl004BRIVIVEL140F020.Text = _MNG_DIV                                '管理区分
            ' _MNG_NO is an Integer converted implicitly to Text, so a number of 12 shows as "12".
            lbl005BRIVIVEL140F020.Text = _MNG_NO                                 '管理番号
            ' Column indexes follow the SELECT order in getDataMTM_OPE_NM: 0 and 1 are the key, 2
            ' to 6 the five ICD9CM codes, 7 to 23 the record fields through LASTUPD_DT, 24
            ' NONDSP_FLG (not displayed), 25 to 29 the DSP_GRP flags and 30 to 32 the joined
            ' names. Rows(0) assumes the key matched a row; an empty result throws here and goes
            ' to the catch.
            lbl007BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(2).ToString      'ＩＣＤ9cmコード（上位2桁）
            lbl008BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(3).ToString      'ＩＣＤ9cmコード（上位3桁）
            lbl009BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(4).ToString      'ＩＣＤ9cmコード（上位4桁）
            lbl010BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(5).ToString      'ＩＣＤ9cmコード（上位5桁）
            lbl011BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(6).ToString      'ＩＣＤ9cmコード（六桁）
            lbl013BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(7).ToString      '手術名
            lbl015BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(8).ToString      '手術名カナ
            lbl017BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(9).ToString      '学会英名
            lbl019BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(10).ToString     '対応状況
            lbl021BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(11).ToString     '大分類コード
            ' Columns 30 to 32 come from LEFT JOINs, so a group code with no matching group row
            ' gives DBNull, which displays as an empty string.
            lbl022BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(30).ToString     '大分類名
            lbl024BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(12).ToString     '中分類コード
            lbl025BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(31).ToString     '中分類名
            lbl027BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(13).ToString     '3桁分類コード
            lbl028BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(32).ToString     '3桁分類名
            lbl030BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(14).ToString     '細分類
            lbl032BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(15).ToString     '出典
            lbl034BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(16).ToString     '修正年月
            lbl036BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(17).ToString     'ひな形
            lbl038BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(18).ToString     'レセ電算コード
            lbl040BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(19).ToString     '性別
            lbl042BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(20).ToString     'レセ電算式様式
            lbl044BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(21).ToString     '点数表コード
            lbl046BRIVIVEL140F020.Text = DataMTM_OPE_NM.Rows(0)(22).ToString     '院内術式コード
            '最終更新年月日
            If Not String.IsNullOrEmpty(DataMTM_OPE_NM.Rows(0)(23).ToString) AndAlso TypeOf DataMTM_OPE_NM.Rows(0)(23) Is DateTime Then
                lbl048BRIVIVEL140F020.Text = (CDate(DataMTM_OPE_NM.Rows(0)(23))).ToString("yyyy/MM/dd")
            End If
            '頻度１チェック
            If chk049BRIVIVEL140F020.Visible Then
                ' Each flag is read only when its checkbox is visible, pairing DSP_GRP1_FLG
                ' (column 25) with chk049 through DSP_GRP5_FLG (column 29) with chk053. Any value
                ' other than CheckOff ticks the box.
                If DataMTM_OPE_NM.Rows(0)(25) = Enum_CheckBox_Flg.CheckOff Then
                    chk049BRIVIVEL140F020.Checked = False
                Else
                    chk049BRIVIVEL140F020.Checked = True
                End If
            End If
            ' Second display group, read from column 26 under the same rule.
            If chk050BRIVIVEL140F020.Visible Then
                If DataMTM_OPE_NM.Rows(0)(26) = Enum_CheckBox_Flg.CheckOff Then
                    chk050BRIVIVEL140F020.Checked = False
                Else
                    chk050BRIVIVEL140F020.Checked = True
                End If
            End If
            ' Third display group, column 27.
            If chk051BRIVIVEL140F020.Visible Then
                If DataMTM_OPE_NM.Rows(0)(27) = Enum_CheckBox_Flg.CheckOff Then
                    chk051BRIVIVEL140F020.Checked = False
                Else
                    chk051BRIVIVEL140F020.Checked = True
                End If
            End If
            ' Fourth display group, column 28.
            If chk052BRIVIVEL140F020.Visible Then
                If DataMTM_OPE_NM.Rows(0)(28) = Enum_CheckBox_Flg.CheckOff Then
                    chk052BRIVIVEL140F020.Checked = False
                Else
                    chk052BRIVIVEL140F020.Checked = True
                End If
            End If
            ' Fifth display group, column 29.
            If chk053BRIVIVEL140F020.Visible Then
                If DataMTM_OPE_NM.Rows(0)(29) = Enum_CheckBox_Flg.CheckOff Then
                    chk053BRIVIVEL140F020.Checked = False
                Else
                    chk053BRIVIVEL140F020.Checked = True
                End If
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
            ' Unlike the Load handler, this path does not set the owner's cancel flag before
            ' ending.
            EndProc()
        End Try

    End Sub

#End Region

#Region "フォームクロージング"

    '***************************************************************
    ' <list type="Function Develop ( 機能別処理説明 ) ">
    ' 機能：手術名マスタ参照画面が閉じる（クロージングされる）時に行う処理
    ' 説明：取得した情報をDisposeする
    ' メソッド　名 : BRIVIVEL140F020_FormClosing()
    ' 戻り値　　　 : なし
    ' <hist>
    '        YYYY/MM/DD　XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
    ' </hist>
    ' </list>
    '***************************************************************
    Private Sub BRIVIVEL140F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(clsSysMst.logLevel.DBG, "BRIVIVEL140F020_FormClosing", "手術名マスタ参照画面＿終了処理 Start")

        ' The outer Try/Finally clears both table fields even if Dispose or backForm throws, while
        ' the inner catch reports such an error without stopping the close.
        Try
            'エラーハンドリング
            Try
                '-------------------------------------------------
                '手術名マスタ格納DataTableの解放
                '-------------------------------------------------
                If Not DataMTM_OPE_NM Is Nothing Then
                    DataMTM_OPE_NM.Dispose()
                End If

                '-------------------------------------------------
                ' 手術名分類表示項目マスタ格納DataTableの解放
                '-------------------------------------------------
                If Not DataMTM_OPE_NM_DIV_DSP_ITM Is Nothing Then
                    DataMTM_OPE_NM_DIV_DSP_ITM.Dispose()
                End If

                '起動元フォームの戻り処理を行う
                OwnerForm.backForm(False)

            Catch ex As Exception
                '例外が発生した時の処理
                ErrorProc(ex, True)
            End Try
        Finally
            ' Setting the references to Nothing after Dispose means a later pass through this
            ' handler finds Nothing and skips Dispose.
            DataMTM_OPE_NM = Nothing
            DataMTM_OPE_NM_DIV_DSP_ITM = Nothing
        End Try

    End Sub

#End Region

#End Region

#Region " ボタンイベント "

    'btn005BRIVIVEL000F010(閉じるボタン)
    '***************************************************************
    ' <list type="Function Develop ( 機能別処理説明 ) ">
    ' 機能：閉じるボタン押下時に呼ばれる
    ' 説明：以下の処理を行う
    '       1.フォームを閉じる
    ' メソッド　名 : btn005BRIVIVEL000F010_Click()
    ' 戻り値　　　 : なし
    ' <hist>
    '        YYYY/MM/DD　XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
    ' </hist>
    ' </list>
    '***************************************************************
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click

        log(clsSysMst.logLevel.DBG, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")

        Try
            ' Closing goes through EndProc, the same call the error paths and F12 use.
            EndProc()
        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try

    End Sub

#Region "preview"

    ''' <summary>
    ''' プレビューボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn001BRIVIVEL140F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001BRIVIVEL140F020.Click

        ' The report class receives this form and the same key. The third argument, False here and
        ' True in the print handler, is the only difference between preview and print. Using
        ' disposes the report object whether the call returns or throws.
        log(clsSysMst.logLevel.DBG, "btn001BRIVIVEL140F020_Click", "プレビューボタンクリック Start")

        'エラーハンドリング
        Try

            '印刷処理クラスをインスタンス化
            Using cliPrint As New BRIVIVEL140R020(Me)

                '印刷処理を実行
                cliPrint.Prn_OPE_NM_details(_MNG_DIV, _MNG_NO, False)

            End Using

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "print"

    ''' <summary>
    ''' 印刷押下時処理
    ''' </summary>
    ''' <param name="sender">コントロール変換</param>
    ''' <param name="e">入力データ</param>
    ''' <remarks></remarks>
    Private Sub btn002BRIVIVEL140F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn002BRIVIVEL140F020.Click

        ' The third argument is True here, where the preview handler passes False.
        log(clsSysMst.logLevel.DBG, "btn002BRIVIVEL140F020_Click", "印刷ボタンクリック Start")

        'エラーハンドリング
        Try
            '印刷処理クラスをインスタンス化
            Using cliPrint As New BRIVIVEL140R020(Me)

                '印刷処理を実行
                cliPrint.Prn_OPE_NM_details(_MNG_DIV, _MNG_NO, True)

            End Using

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#End Region

#Region " DB操作 "

#Region "getデータ"

    '***************************************************************
    ' <list type="Function Develop ( 機能別処理説明 ) ">
    ' 機能：手術名マスタのデータを取得する
    ' 説明：以下処理を行う
    '        1.DBアクセスクラスのSQLフィールドにSQL文を設定
    '        2.DBアクセスクラスのメソッドを呼び出し、DBアクセスクラスに受け渡し用データ格納を依頼
    '        3.取得した値を戻り値と返す
    ' プロパティ : getDataMTM_OPE_NM
    ' 戻り値　　　 : DataTable':受け渡し用データ
    ' <hist>
    '        YYYY/MM/DD　XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
    ' </hist>
    ' </list>
    '***************************************************************
    Private Function getDataMTM_OPE_NM() As DataTable

        ' The three LEFT JOINs keep the master row even when a group code has no match. The
        ' @MNG_DIV and @MNG_NO names in the WHERE clause must match the names added in setSqlPara.
        log(clsSysMst.logLevel.DBG, "getDataMTM_OPE_NM", "手術名マスタ一覧データ取得 Start")

        Try

            '戻り値用DataTableの作成
            getDataMTM_OPE_NM = New DataTable

            ' Each query uses its own clsDB, disposed by Using. The DataTable is created first and
            ' filled in place by execQueryDa, so the return value is that same table.
            Using cliDBA As New clsDB(clsSysMst.ctlConfigData, False)

                'クエリ文の設定
                cliDBA.setSQLDa("SELECT NM.MNG_DIV, NM.MNG_NO, NM.ICD9CM1_CD, NM.ICD9CM2_CD, NM.ICD9CM3_CD, NM.ICD9CM4_CD, NM.ICD9CM5_CD, " & _
                                " NM.OPE_KANJI, NM.OPE_KNM, NM.SOCIETY_ENGLISH_NM, NM.SPT_STATUS_CD, NM.L_GRP_CD, NM.M_GRP_CD, NM.DIGS3_GRP_CD, " & _
                                " NM.SUBDIVISION, NM.MODEL_CD, NM.REVISION_DT, NM.AUTHORITY_CD, NM.RECEIPT_MASTER, " & _
                                " NM.GENDER_NM, NM.RECEIPT_CD, NM.K_CD, NM.HSP_OPE_CD, NM.LASTUPD_DT, NM.NONDSP_FLG, " & _
                                " NM.DSP_GRP1_FLG, NM.DSP_GRP2_FLG, NM.DSP_GRP3_FLG, NM.DSP_GRP4_FLG, NM.DSP_GRP5_FLG, " & _
                                " L.L_GRP_NM, M.M_GRP_NM, G.OPE_3DIGS_GRP_NM " & _
                                " FROM (((MTM_OPE_NM NM LEFT JOIN MTM_OPE_LGRP L ON NM.L_GRP_CD=L.L_GRP_CD ) " & _
                                "LEFT JOIN MTM_OPE_MGRP M ON NM.M_GRP_CD=M.M_GRP_CD ) " & _
                                "LEFT JOIN MTM_OPE_3DIG_GRP_NM G ON NM.DIGS3_GRP_CD=G.OPE_3DIGS_CD ) " & _
                                "WHERE MNG_DIV =@MNG_DIV AND MNG_NO =@MNG_NO", False)

                'パラメータの設定
                Call setSqlPara(cliDBA)

                'ＳＱＬの実行
                cliDBA.execQueryDa(getDataMTM_OPE_NM)
            End Using
        Catch ex As Exception
            ' A bare Throw keeps the original stack, and the exception is reported by the catch in
            ' the Load handler.
            Throw
        End Try

    End Function

#End Region

#Region " SQLパラメータ設定 "
    '***************************************************************
    ' <list type="Function Develop ( 機能別処理説明 ) ">
    ' 機能：SQLパラメータのセット処理
    ' 説明：以下処理を行う
    ' 　　　１．SQLパラメータを定義
    '       ２．管理区分、管理番号をパラメータに設定
    ' メソッド
    ' </list>
    '***************************************************************
    Private Sub setSqlPara(ByVal db As clsDB)

        log(clsSysMst.logLevel.DBG, "setSqlPara", "SQLパラメータをセットする Start")

        ' Each parameter is first declared with its type and then given a value. The third
        ' argument of setValDa is a flag marking the value as null.
        Try

            'パラメータの設定
            db.setParamDa("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@MNG_NO", clsDB.Enum_dbType.dbInt)

            ' The division is flagged as null when it is Nothing or empty.
            db.setValDa("@MNG_DIV", _MNG_DIV, String.IsNullOrEmpty(_MNG_DIV))
            ' CStr of an Integer is never empty, so the null flag for @MNG_NO is False for every
            ' value, including 0.
            db.setValDa("@MNG_NO", _MNG_NO, String.IsNullOrEmpty(CStr(_MNG_NO)))

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region

#Region "getデータ"

    '***************************************************************
    ' <list type="Function Develop ( 機能別処理説明 ) ">
    ' 機能：手術名分類表示項目マスタのデータを取得する
    ' 説明：以下処理を行う
    '        1.DBアクセスクラスのSQLフィールドにSQL文を設定
    '        2.DBアクセスクラスのメソッドを呼び出し、DBアクセスクラスに受け渡し用データ格納を依頼
    '        3.取得した値を戻り値と返す
    ' プロパティ : DataMTM_OPE_NM_DIV_DSP_ITM
    ' 戻り値　　　 : DataTable':受け渡し用データ
    ' <hist>
    '        YYYY/MM/DD　XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
    ' </hist>
    ' </list>
    '***************************************************************
    Private Function getDataMTM_OPE_NM_DIV_DSP_ITM() As DataTable

        ' Reads every display-item row with no key filter. ORDER BY ITEM_CD decides which name
        ' goes to which checkbox in Shown.
        log(clsSysMst.logLevel.DBG, "getDataMTM_OPE_NM_DIV_DSP_ITM", "手術名分類表示項目マスタ一覧データ取得 Start")

        Try

            '戻り値用DataTableの作成
            getDataMTM_OPE_NM_DIV_DSP_ITM = New DataTable

            ' As in getDataMTM_OPE_NM, a per-query clsDB fills the returned DataTable in place and
            ' is disposed on exit.
            Using cliDBA As New clsDB(clsSysMst.ctlConfigData, False)

                'クエリ文の設定
                cliDBA.setSQLDa(" SELECT ITEM_CD, ITEM_NM FROM MTM_OPE_GRP_DSP_ITM ORDER BY ITEM_CD", False)

                'ＳＱＬの実行
                cliDBA.execQueryDa(getDataMTM_OPE_NM_DIV_DSP_ITM)
            End Using
        Catch ex As Exception
            ' Rethrown unchanged to the Load handler's catch.
            Throw
        End Try

    End Function

#End Region

#End Region

#Region "F12キー押下処理"

    '***************************************************************
    ' <list type="Function Develop ( 機能別処理説明 ) ">
    ' 機能：F12キー押下時に呼ばれる
    ' 説明：フォームを閉じる
    ' メソッド　名 : F12KeyProc()
    ' 戻り値　　　 : なし
    ' <hist>
    '        YYYY/MM/DD　XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
    ' </hist>
    ' </list>
    '***************************************************************
    Public Overrides Function F12KeyProc() As Boolean

        log(clsSysMst.logLevel.DBG, "F12KeyProc", "Ｆ１２キー押下 Start")

        ' The base F12 handling runs first. Disabling AutoValidate then lets the form end without
        ' a control's validation blocking the focus change, and only after that is EndProc called.
        Try

            'ベース側のF12キー処理を実行
            Call MyBase.F12KeyProc()

            ' 全てのInputのAutoValidateプロパティをDisableに設定
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable

            Call EndProc()

        Catch ex As Exception
            Throw
        End Try

        ' Returns True only after every step succeeded. Exceptions are rethrown to the caller
        ' rather than reported through ErrorProc here.
        Return True

    End Function

#End Region

End Class
