' Runs a detail search for one search number and hands the resulting rows back to the owner form,
' which must be both an MSR070F010 and a frmBase. The execute button and the F5 key both call
' getSearchData. getSearchData checks the input, builds the query from the embedded control's
' search bean, adds the login user and search number, stores the filled table in the owner's
' Schdt, and sets the return value to OK. On closing, the form passes its name and that return
' value to the owner through backForm.
Imports TELREMEX.clsSysMst
Imports MSR.clsMSRCOMMON
Imports TELREMEX.frmBase
Imports TELREMEX.clsDB
Imports MSR.MSR000C010

Public Class MSR070F040

    Private SchNo As Integer                        '検索No
    Private SchFlg As MSR070F010.Enum_Scarch_Mode   '検索条件(And/Or)
    ''' <summary>
    ''' Starts as CANSEL and becomes OK only after a query has run, so a close without a successful
    ''' search reports cancel.
    ''' </summary>
    Private fret As Enum_FormReturn = Enum_FormReturn.CANSEL
    ''' <summary>
    ''' Only its Key is set here, to this form's name, just before the owner is notified.
    ''' </summary>
    Private retSch As DictionaryEntry               '再検索フォームに返すDictionary

    '------------------------------------------------------------------------------------------------------------------
    '機能　フォームコンストラクタ
    '引数　IN Integer:検索No,MSR070F010.Enum_Scarch_Mode:検索条件(And/Or)
    '戻値　なし
    '------------------------------------------------------------------------------------------------------------------
    Public Sub New(ByVal pSearchNo As Integer, ByVal pSearchFlg As MSR070F010.Enum_Scarch_Mode)

        Call Me.InitializeComponent()
        SchNo = pSearchNo            '検索No
        SchFlg = pSearchFlg          '検索条件(And/Or)

    End Sub

    '------------------------------------------------------------------------------------------------------------------
    '機能：フォームロード
    '引数：なし
    '戻値：なし
    '機能説明：
    '備考：
    '------------------------------------------------------------------------------------------------------------------
    Private Sub MSR070F040_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        log(clsSysMst.logLevel.DBG, "MSR070F040_Load", "フォームロード START")

        Try
            ' The label shows full-width ＡＮＤ or ＯＲ; any other mode value leaves its designer text.
            Select Case SchFlg
                Case MSR070F010.Enum_Scarch_Mode.S_AND
                    lbl003MSR070F040.Text = "ＡＮＤ"
                Case MSR070F010.Enum_Scarch_Mode.S_OR
                    lbl003MSR070F040.Text = "ＯＲ"
            End Select

        Catch ex As Exception
            Call ErrorProc(ex, True)

        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------
    '機能：フォームクロ－ズイベント
    '引数：なし
    '戻値：なし
    '機能説明：フォームがクローズされる前に行う処理
    '備考：
    '------------------------------------------------------------------------------------------------------------------
    Private Sub MSR070F040_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.DBG, "MSR070F040_FormClosing", "フォーム終了時 START")

        Try
            'クローズ時にdicに設定(Key=自身の画面ID,Value=frmBase.Enum_FormReturn)
            retSch.Key = Me.Name

            Call setCloseFlg()
            ' A Nothing owner throws NullReferenceException and an owner that is not a frmBase
            ' throws InvalidCastException; both go to ErrorProc.
            DirectCast(Me.Owner, frmBase).backForm(False, fret, retSch)

        Catch ex As Exception
            Call ErrorProc(ex, True)

        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------
    '機能：実行ボタンクリック
    '引数：なし
    '戻値：なし
    '機能説明：検索取得ボタンクリック
    '備考：
    '------------------------------------------------------------------------------------------------------------------
    Private Sub btn001MSR070F040_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001MSR070F040.Click

        log(clsSysMst.logLevel.DBG, "btn001MSR070F040_Click", "実行ボタンクリック START")

        '20110907 検索条件の動的化対応
        Dim oBean As clsMSRSearchOut

        ' This bean is created and disposed at once, outside the Try, so an exception here does
        ' not reach ErrorProc; getSearchData later builds its own bean.
        oBean = ctl002MSR070F040.getDetailSearchInfo()
        If oBean IsNot Nothing Then oBean.Dispose()

        Try
            ' The wait cursor is reset in Finally whether the search succeeds or throws.
            Me.Cursor = Cursors.WaitCursor
            Call getSearchData()                                '検索結果データ取得

        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------
    '機能：検索結果データ取得
    '引数：なし
    '戻値：なし
    '機能説明：検索結果データを取得する
    '備考：
    '------------------------------------------------------------------------------------------------------------------
    Private Sub getSearchData()

        log(clsSysMst.logLevel.NRM, "getSearchData", "検索結果データ取得 START")

        Try
            '入力チェック
            If ctl002MSR070F040.chkInput(0) = False Then
                Exit Sub
            End If

            Using oDB As New clsDB(ctlConfigData, False)
                Using dt As New DataTable
                    '20110907 検索条件の動的化対応
                    Using oBean As clsMSRSearchOut = ctl002MSR070F040.getDetailSearchInfo()

                        With oDB
                            ' The bean supplies the SQL and binds its own condition parameters;
                            ' @USER_CD and @SEARCH_NO are then declared before their values are
                            ' set.
                            .setSQLDa(oBean.Sql, False)
                            oBean.setDbParamDa(oDB)
                            .setParamDa("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            .setParamDa("@SEARCH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                            .setValDa("@USER_CD", getLoginId())
                            .setValDa("@SEARCH_NO", SchNo)
                            .execQueryDa(dt)

                        End With

                        ' The table goes into the owner's Schdt, which requires the owner to be an
                        ' MSR070F010.
                        DirectCast(Me.Owner, MSR070F010).Schdt = dt
                        ' This line is reached only after execQueryDa returns without throwing.
                        fret = Enum_FormReturn.OK

                    End Using

                End Using

            End Using

            ' EndProc runs after the database, table and bean Using blocks have been exited.
            Call EndProc()

        Catch ex As Exception
            ' The exception is rethrown unchanged, so the button handler reports it through
            ' ErrorProc, and from F5KeyProc it goes to the caller.
            Throw

        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------
    '機能：F5キーファンクション
    '引数：なし
    '戻値：なし
    '機能説明：Myベースのfunctionキーを上書き
    '備考：登録ボタンがあり、処理する必要がある場合は、オーバーライドする
    '------------------------------------------------------------------------------------------------------------------
    Public Overrides Function F5KeyProc() As Boolean

        log(clsSysMst.logLevel.DBG, "F5KeyProc", "F5キークリック START")

        Try
            Me.Cursor = Cursors.WaitCursor
            ' This is the same path as the execute button, but without a local ErrorProc.
            Call getSearchData()                                '検索結果データ取得
            ' The function returns True even when the input check stopped the search.
            Return True
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

End Class
