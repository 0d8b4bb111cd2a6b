Imports TELREMEX

''' <summary>
''' 再検索フォーム
''' </summary>
''' <remarks>
''' 履歴
''' ------------------------------------------------------------------------------
''' 作成:2011/08/19
''' </remarks> 
Public Class MSR060F040
    Inherits MSR000F010

#Region "変数"
    '検索番号
    Private SchNo As Integer
    '検索フラグ
    Private SchFlg As MSR060F010.Enum_Scarch_Mode
    '復帰値
    Private fret As frmBase.Enum_FormReturn = frmBase.Enum_FormReturn.CANSEL
    '復帰パラメータ
    Private retSch As DictionaryEntry
#End Region

#Region "F5キー活性設定"
    ''' <summary>
    ''' F5キー押下処理
    ''' </summary>
    ''' <returns>True:処理終了　False:エラー</returns>
    ''' <remarks>
    ''' 履歴:2011/07/08 作成
    ''' </remarks>
    Public Overrides Function F5KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, "F5KeyProc", "F5キークリック START")

        Try
            'カーソル砂時計へ変更
            Me.Cursor = Cursors.WaitCursor
            'データの取得処理
            getSearchData()
            ' True is returned even when the input check stops the search, because getSearchData
            ' exits without throwing.
            Return True
        Catch ex As Exception
            ' Errors go to the caller here, while the button path reports them through ErrorProc.
            Throw
        Finally
            'カーソルを元に戻す
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks>
    ''' 履歴
    ''' ------------------------------------------------------------------------------
    ''' 作成:2011/08/19
    ''' </remarks>
    Public Sub New(ByVal pSearchNo As Integer, ByVal pSearchFlg As MSR060F010.Enum_Scarch_Mode)
        InitializeComponent()
        '検索番号を設定
        SchNo = pSearchNo
        '検索フラグを設定
        SchFlg = pSearchFlg
    End Sub
#End Region

#Region "フォームロード"
    ''' <summary>
    ''' フォームロード制御
    ''' </summary>
    ''' <remarks>
    ''' 履歴
    ''' ------------------------------------------------------------------------------
    ''' 作成:2011/08/05
    ''' </remarks>
    Private Sub MSR060F040_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        log(clsSysMst.logLevel.NRM, "MSR060F040_Load", "フォームロード START")
        Try
            ' Any other mode keeps the designer default of "ＡＮＤ".
            Select Case SchFlg
                Case MSR060F010.Enum_Scarch_Mode.S_AND
                    lbl003MSR060F040.Text = "ＡＮＤ"
                Case MSR060F010.Enum_Scarch_Mode.S_OR
                    lbl003MSR060F040.Text = "ＯＲ"
            End Select


        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "フォーム終了時処理"
    ''' <summary>
    ''' フォーム終了時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' 作成履歴
    ''' 作成:2011/08/19
    ''' </remarks>
    Private Sub MSR060F040_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        log(clsSysMst.logLevel.NRM, "MSR060F040_FormClosing", "フォーム終了時 START")

        Try
            ' The form name goes in the key so the owner can tell which child form is returning.
            retSch.Key = Me.Name
            setCloseFlg()
            ' The owner must be a frmBase. It always receives fret and retSch, whose Key names
            ' this form, even when the search was cancelled.
            CType(Me.Owner, frmBase).backForm(False, fret, retSch)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "実行ボタン処理"
    ''' <summary>
    ''' 実行ボタン処理
    ''' </summary>
    ''' <remarks>
    ''' 作成履歴
    ''' 作成:2011/09/13
    ''' </remarks>
    Private Sub btn001MSR060F040_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001MSR060F040.Click
        log(clsSysMst.logLevel.NRM, "btn001MSR060F040_Click", "実行ボタンクリック START")
        Try
            'カーソル砂時計へ変更
            Me.Cursor = Cursors.WaitCursor

            '検索処理
            getSearchData()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            'カーソルを元に戻す
            Me.Cursor = Cursors.Default

        End Try
    End Sub
#End Region

#Region "データ検索"
    ''' <summary>
    ''' 検索データの取得
    ''' </summary>
    ''' <remarks>
    ''' 作成履歴
    ''' 作成:2011/09/13
    ''' </remarks>
    Private Sub getSearchData()
        log(clsSysMst.logLevel.DBG, "getSearchData", "検索結果データ取得 START")

        Try

            '入力チェック
            If Not ctl002MSR060F040.chkInput(0) Then
                ' A failed detail check leaves without querying or closing, so fret keeps its
                ' previous value and the dialog stays open.
                Exit Sub
            End If

            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                '検索結果を取得する
                Using dt As New DataTable
                    '詳細検索情報の生成
                    Using sinfo As clsMSRSearchOut = ctl002MSR060F040.getDetailSearchInfo()
                        With db
                            'SQL文作成
                            .setSQLDa(sinfo.Sql, False)

                            '共通パラメータの格納
                            sinfo.setDbParamDa(db)
                            ' Both parameters are declared before their values are set with
                            ' setValDa.
                            .setParamDa("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            .setParamDa("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

                            .setValDa("@USER_CD", clsSysMst.getLoginId())
                            .setValDa("@SEARCH_NO", SchNo)

                            'キー情報に基づいて検索結果取得
                            .execQueryDa(dt)

                            '複合検索のテーブルに反映させる
                            CType(Me.Owner, MSR060F010).Schdt = dt

                            ' fret is set to OK only after the query has run and the table is
                            ' handed to the owner, so closing the dialog before a successful
                            ' search reports CANSEL.
                            fret = frmBase.Enum_FormReturn.OK
                        End With
                    End Using
                End Using
            End Using

            'データ画面表示
            EndProc()

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
