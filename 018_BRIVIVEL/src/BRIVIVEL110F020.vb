''' <summary>
''' Shows one disease master record, chosen by the management division and number given to the
''' constructor, with optional preview and print buttons. Load runs both queries and stores their
''' tables in fields: the disease row with its joined group names, and the list of display items.
''' Shown then reads those fields to fill the labels and up to five check boxes, so it depends on
''' Load having filled them. The print flag from the constructor decides in Load whether the two
''' print buttons appear. FormClosing disposes both tables and hands control back to the owner form
''' captured in Load.
''' </summary>
Public Class BRIVIVEL110F020

#Region "変数宣言"

    ''' <summary>
    ''' The record key is set only in the constructor. It is bound as the two SQL parameters, shown
    ''' in lbl004 and lbl005, and passed unchanged to the report class by both print buttons.
    ''' </summary>
    Private _MNG_DIV As String
    Private _MNG_NO As Integer
    ''' <summary>
    ''' Stays Nothing until Load assigns it. Load's Catch and FormClosing both call into it.
    ''' </summary>
    Private OwnerForm As TELREMEX.frmBase
    ''' <summary>
    ''' Read only in Load, where it decides whether the preview and print buttons are visible.
    ''' </summary>
    Private _pPrint As TELREMEX.clsConst.Enum_NonPrt_Flg
    Private cliBmp As TELREMEX.clsBmp
    Private PRINTMode As String

    ''' <summary>
    ''' Filled in Load, read in Shown, then disposed and set to Nothing in FormClosing. Shown reads
    ''' its columns by position, so the indices there follow the SELECT list order in
    ''' getMTM_DISEASE. For example, index 2 is ICD10_CD, 30 is HSP_DISEASE_CD and 34 is L_GRP_NM,
    ''' the first joined name column.
    ''' </summary>
    Private DataMTM_DISEASE As DataTable
    ''' <summary>
    ''' Holds ITEM_CD and ITEM_NM sorted by ITEM_CD. Column 1 (ITEM_NM) becomes the caption of a
    ''' check box, and only the first five rows are used.
    ''' </summary>
    Private DataMTM_DISEASE_DIV_DSP_ITM As DataTable

#End Region

    ''' <summary>
    ''' The constructor only stores its arguments; no database access happens until Load.
    ''' InitializeComponent runs first so that the designer controls exist before anything else
    ''' touches the form.
    ''' </summary>
    Public Sub New(ByVal MNG_DIV As String, ByVal MNG_NO As Integer, ByVal pPrint As TELREMEX.clsConst.Enum_NonPrt_Flg)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        _MNG_DIV = MNG_DIV
        _MNG_NO = MNG_NO
        _pPrint = pPrint
    End Sub

#Region "イベントプロシージャ"

    ''' <summary>
    ''' 病名マスタ参照画面＿初期表示処理
    ''' </summary>
    ''' <param name="sender">呼出し元</param>
    ''' <param name="e">イベント</param>
    Private Sub BRIVIVEL110F020_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        log(TELREMEX.clsSysMst.logLevel.NRM, "BRIVIVEL110F020_Load", "病名検索画面＿初期表示 Start")
        Try
            ' OwnerForm is set before anything else that can fail, because the Catch below uses it
            ' to cancel and return to the owner. DirectCast throws if the owner is not an
            ' TELREMEX.frmBase.
            OwnerForm = DirectCast(Me.Owner, TELREMEX.frmBase)
            ' Both queries run here, before the form is first shown. If either throws, the Catch
            ' below cancels on the owner and ends this form, so Shown never works with unfilled
            ' tables in the normal path.
            DataMTM_DISEASE = getMTM_DISEASE()
            DataMTM_DISEASE_DIV_DSP_ITM = getMTM_DISEASE_DIV_DSP_ITM()

            cliBmp = New TELREMEX.clsBmp
            btn001BRIVIVEL110F020.Image = cliBmp.getBmp(TELREMEX.clsBmp.Enum_BmpType.PrintPreview)
            btn002BRIVIVEL110F020.Image = cliBmp.getBmp(TELREMEX.clsBmp.Enum_BmpType.Print)

            ' Only the two listed flag values change visibility. Any other value leaves the
            ' buttons as the designer set them.
            Select Case _pPrint
                Case TELREMEX.clsConst.Enum_NonPrt_Flg.NonPrt
                    btn001BRIVIVEL110F020.Visible = False
                    btn002BRIVIVEL110F020.Visible = False
                Case TELREMEX.clsConst.Enum_NonPrt_Flg.Prt
                    btn001BRIVIVEL110F020.Visible = True
                    btn002BRIVIVEL110F020.Visible = True
            End Select
        Catch ex As Exception
            ErrorProc(ex, True)
            ' The owner is told to cancel before EndProc runs, so it is already flagged when this
            ' form ends.
            OwnerForm.setCancelFlg(True)
            EndProc()
        End Try
    End Sub

    ''' <summary>
    ''' 病名マスタ参照画面＿初期値表示処理
    ''' </summary>
    ''' <param name="sender">呼出し元</param>
    ''' <param name="e">イベント</param>
    Private Sub BRIVIVEL110F020_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        log(TELREMEX.clsSysMst.logLevel.NRM, "BRIVIVEL110F020_Shown", "病名マスタ参照画面＿初期値表示 Start")
        Try
            '画面上の初期化
            Dim RowCount As Integer = DataMTM_DISEASE_DIV_DSP_ITM.Rows.Count
            ' All five check boxes are hidden first, so a box with no matching display-item row
            ' stays hidden. Rows beyond the fifth fall into Case Else and are ignored. For
            ' example, with 3 rows only chk063 to chk065 become visible, captioned from rows 0 to
            ' 2.
            chk063BRIVIVEL110F020.Visible = False
            chk064BRIVIVEL110F020.Visible = False
            chk065BRIVIVEL110F020.Visible = False
            chk066BRIVIVEL110F020.Visible = False
            chk067BRIVIVEL110F020.Visible = False
            If RowCount <> 0 Then
                For i As Long = 0 To RowCount - 1
                    Select Case True
                        Case i = 0
                            chk063BRIVIVEL110F020.Visible = True
                            chk063BRIVIVEL110F020.Text = DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString
                        Case i = 1
                            chk064BRIVIVEL110F020.Visible = True
                            chk064BRIVIVEL110F020.Text = DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString
                        Case i = 2
                            chk065BRIVIVEL110F020.Visible = True
                            chk065BRIVIVEL110F020.Text = DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString
                        Case i = 3
                            chk066BRIVIVEL110F020.Visible = True
                            chk066BRIVIVEL110F020.Text = DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString
                        Case i = 4
                            chk067BRIVIVEL110F020.Visible = True
                            chk067BRIVIVEL110F020.Text = DataMTM_DISEASE_DIV_DSP_ITM.Rows(i)(1).ToString
                        Case Else
                    End Select
                Next
            End If
            ' From here on, every value comes from Rows(0) of the disease query. If no record
            ' matches the key, the first access throws, and the Catch runs ErrorProc and EndProc.
            lbl004BRIVIVEL110F020.Text = _MNG_DIV
            lbl005BRIVIVEL110F020.Text = _MNG_NO
            ' The LEFT JOINs can leave a group name as DBNull when its code has no match.
            ' DBNull.ToString gives empty text, so such a label simply shows nothing rather than
            ' failing.
            lbl007BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(2).ToString                         'ＩＣＤ１０
            lbl009BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(3).ToString                         '病名
            lbl011BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(4).ToString                         '病名カナ
            lbl013BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(30).ToString                        '院内病名コード
            lbl015BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(16).ToString                        'ICD10確度
            lbl017BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(17).ToString                        '複数ICD候補
            lbl019BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(5).ToString                         '大分類
            lbl020BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(34).ToString                        '大分類名称
            lbl022BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(6).ToString                         '中分類
            lbl023BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(35).ToString                        '中分類名称
            lbl025BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(7).ToString                         '小分類
            lbl026BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(36).ToString                        '小分類名称
            lbl028BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(8).ToString                         '300分類
            lbl029BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(37).ToString                        '300分類名称
            lbl031BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(9).ToString                         'ａ分類
            lbl032BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(38).ToString                        'ａ分類名称
            lbl034BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(10).ToString                        'ｂ分類
            lbl035BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(39).ToString                        'ｂ分類名称
            lbl037BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(11).ToString                        'ｃ分類
            lbl038BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(40).ToString                        'ｃ分類名称
            lbl040BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(12).ToString                        '死因分類
            lbl041BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(41).ToString                        '死因分類名称
            lbl043BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(13).ToString                        '複数分類
            lbl045BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(14).ToString                        '採択区分
            lbl047BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(18).ToString                        'レセ電算
            lbl049BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(19).ToString                        'レセ電算表記
            lbl051BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(15).ToString                        '病名交換
            lbl053BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(20).ToString                        'レセ電算対応確度
            lbl055BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(29).ToString                        '略称
            lbl057BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(31).ToString                        '更新日付
            lbl059BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(32).ToString                        '変更履歴番号
            lbl061BRIVIVEL110F020.Text = DataMTM_DISEASE.Rows(0)(33).ToString                        '移行先病名管理番号
            ' Columns 24 to 28 are DSP_GRP1_FLG to DSP_GRP5_FLG, paired in order with chk063 to
            ' chk067. Only a visible box is set, and any value other than CheckOff checks it. For
            ' example, a visible chk065 with column 26 not equal to CheckOff ends up checked.
            If chk063BRIVIVEL110F020.Visible = True Then
                If DataMTM_DISEASE.Rows(0)(24) = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff Then
                    chk063BRIVIVEL110F020.Checked = False
                Else
                    chk063BRIVIVEL110F020.Checked = True
                End If
            End If
            If chk064BRIVIVEL110F020.Visible = True Then
                If DataMTM_DISEASE.Rows(0)(25) = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff Then
                    chk064BRIVIVEL110F020.Checked = False
                Else
                    chk064BRIVIVEL110F020.Checked = True
                End If
            End If
            If chk065BRIVIVEL110F020.Visible = True Then
                If DataMTM_DISEASE.Rows(0)(26) = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff Then
                    chk065BRIVIVEL110F020.Checked = False
                Else
                    chk065BRIVIVEL110F020.Checked = True
                End If
            End If
            If chk066BRIVIVEL110F020.Visible = True Then
                If DataMTM_DISEASE.Rows(0)(27) = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff Then
                    chk066BRIVIVEL110F020.Checked = False
                Else
                    chk066BRIVIVEL110F020.Checked = True
                End If
            End If
            If chk067BRIVIVEL110F020.Visible = True Then
                If DataMTM_DISEASE.Rows(0)(28) = TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff Then
                    chk067BRIVIVEL110F020.Checked = False
                Else
                    chk067BRIVIVEL110F020.Checked = True
                End If
            End If
        Catch ex As Exception
            ' Unlike Load's Catch, this one does not set the owner's cancel flag before ending the
            ' form.
            ErrorProc(ex, True)
            EndProc()
        End Try
    End Sub

    ''' <summary>
    ''' 病名マスタ参照画面＿終了処理
    ''' </summary>
    ''' <param name="sender">呼出し元</param>
    ''' <param name="e">イベント</param>
    Private Sub BRIVIVEL110F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        log(TELREMEX.clsSysMst.logLevel.NRM, "BRIVIVEL110F020_FormClosing", "病名マスタ参照画面＿終了処理 Start")
        ' The outer Try/Finally clears the three references no matter what happens inside. The
        ' inner Catch reports a failure in disposal or in backForm without stopping the form from
        ' closing.
        Try
            Try
                If DataMTM_DISEASE IsNot Nothing Then
                    DataMTM_DISEASE.Dispose()
                End If
                If DataMTM_DISEASE_DIV_DSP_ITM IsNot Nothing Then
                    DataMTM_DISEASE_DIV_DSP_ITM.Dispose()
                End If
                ' Runs after both tables are disposed, handing control back to the owner form that
                ' Load captured.
                OwnerForm.backForm(False)
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        Finally
            DataMTM_DISEASE = Nothing
            DataMTM_DISEASE_DIV_DSP_ITM = Nothing
            cliBmp = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタンクリック処理
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">イベント</param>
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn005BRIVIVEL000F010.Click
        ' Closing goes through EndProc, the same routine that Load, Shown and F12KeyProc use to
        ' end the form.
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック Start")
        Try
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' プレビューボタンクリック処理
    ''' </summary>
    ''' <param name="sender">呼出し元</param>
    ''' <param name="e">イベント</param>
    Private Sub btn001BRIVIVEL110F020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn001BRIVIVEL110F020.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn001BRIVIVEL110F020_Click", "プレビューボタンクリック Start")
        Try
            ' Using disposes the report object after each click. The third argument is False for
            ' preview here and True in the print handler, and that is the only difference between
            ' the two buttons.
            Using cls As New BRIVIVEL110R020(Me)
                cls.Prn_DISEASE_details(_MNG_DIV, _MNG_NO, False)
            End Using
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 印刷ボタンクリック処理
    ''' </summary>
    ''' <param name="sender">呼出し元</param>
    ''' <param name="e">イベント</param>
    Private Sub btn002BRIVIVEL110F020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn002BRIVIVEL110F020.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn002BRIVIVEL110F020_Click", "印刷ボタンクリック Start")
        Try
            Using cls As New BRIVIVEL110R020(Me)
                cls.Prn_DISEASE_details(_MNG_DIV, _MNG_NO, True)
            End Using
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "内部処理"

    ''' <summary>
    ''' 病名マスタ一覧データ取得
    ''' </summary>
    ''' <returns>取得データ</returns>
    ''' <remarks></remarks>
    Private Function getMTM_DISEASE() As DataTable
        log(TELREMEX.clsSysMst.logLevel.DBG, "getMTM_DISEASE", "病名マスタ一覧データ取得 Start")
        ' Each call opens its own clsDB inside Using, so the connection object is released whether
        ' or not the query throws.
        Dim dt As DataTable

        Try
            dt = New DataTable
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' LEFT JOINs keep the disease row even when a group code has no entry in its group
                ' table. The eight joins are nested in parentheses, one level per join. The WHERE
                ' clause uses the two named parameters that setSqlPara binds.
                db.setSQLDa("SELECT " _
                                        & "D.MNG_DIV, " _
                                        & "D.MNG_NO, " _
                                        & "D.ICD10_CD, " _
                                        & "D.DISEASE_NM, " _
                                        & "D.DISEASE_KNM, " _
                                        & "D.L_GRP_CD, " _
                                        & "D.M_GRP_CD,  " _
                                        & "D.S_GRP_CD, " _
                                        & "D.GRP300_CD, " _
                                        & "D.A_GRP_CD, " _
                                        & "D.B_GRP_CD, " _
                                        & "D.C_GRP_CD, " _
                                        & "D.DEATH_GRP_CD, " _
                                        & "D.ICD10_PLURAL_GRP_CD,  " _
                                        & "D.ADOPTION_DIV, " _
                                        & "D.DISEASE_EXCHANGE_CD, " _
                                        & "D.ICD10_ACCURACY, " _
                                        & "D.PLURAL_ICD_CANDIDATE, " _
                                        & "D.RECEIPT_CD,  " _
                                        & "D.RECEIPT_SPT_NM, " _
                                        & "D.RECEIPT_SPT_ACCURACY, " _
                                        & "D.SINGLE_UNUSE_DIV, " _
                                        & "D.EXCLUDE_INSURANCE_DIV, " _
                                        & "D.NONDSP_FLG,  " _
                                        & "D.DSP_GRP1_FLG, " _
                                        & "D.DSP_GRP2_FLG, " _
                                        & "D.DSP_GRP3_FLG, " _
                                        & "D.DSP_GRP4_FLG, " _
                                        & "D.DSP_GRP5_FLG, " _
                                        & "D.ABBREVIATION, " _
                                        & "D.HSP_DISEASE_CD,  " _
                                        & "D.UPDATE_DT, " _
                                        & "D.CHANGE_HISTORY_NO, " _
                                        & "D.DESTINATION_DISEASE_MNG_NO,  " _
                                        & "L.L_GRP_NM, " _
                                        & "M.M_GRP_NM, " _
                                        & "S.S_GRP_NM, " _
                                        & "G.GRP300_NM, " _
                                        & "A.A_GRP_NM, " _
                                        & "B.B_GRP_NM, " _
                                        & "C.C_GRP_NM, " _
                                        & "DE.DEATH_GRP_NM " _
                                        & " FROM ((((((((MTM_DISEASE D" _
                                                        & " LEFT JOIN MTM_DISEASE_L_GRP L ON D.L_GRP_CD=L.L_GRP_CD ) LEFT JOIN MTM_DISEASE_M_GRP M ON D.M_GRP_CD=M.M_GRP_CD ) LEFT JOIN MTM_DISEASE_S_GRP S ON D.S_GRP_CD=S.S_GRP_CD ) LEFT JOIN MTM_DISEASE_300GRP G ON D.GRP300_CD=G.GRP300_CD ) LEFT JOIN MTM_DISEASE_A_GRP A ON D.A_GRP_CD=A.A_GRP_CD ) LEFT JOIN MTM_DISEASE_B_GRP B ON D.B_GRP_CD=B.B_GRP_CD ) LEFT JOIN MTM_DISEASE_C_GRP C ON D.C_GRP_CD=C.C_GRP_CD ) LEFT JOIN MTM_DEATH_GRP DE ON D.DEATH_GRP_CD=DE.DEATH_GRP_CD ) " _
                                        & "WHERE " _
                                        & "MNG_DIV =@MNG_DIV AND MNG_NO =@MNG_NO" _
                                   , False)
                ' Parameters are added after the SQL text is set and before the query executes.
                ' That order depends on this call sitting between setSQLDa and execQueryDa.
                setSqlPara(db)           'SQLパラメータ格納
                db.execQueryDa(dt)
            End Using
        Catch ex As Exception
            ' The exception is rethrown unchanged to Load, whose Catch reports it and ends the
            ' form.
            Throw

        End Try
        Return dt

    End Function

    ''' <summary>
    ''' SQLパラメータをセット
    ''' </summary>
    ''' <param name="db">DB接続クラス</param>
    ''' <remarks></remarks>
    Private Sub setSqlPara(ByVal db As TELREMEX.clsDB)
        log(TELREMEX.clsSysMst.logLevel.DBG, "setSqlPara", "SQLパラメータをセットする Start")

        Try
            ' Each parameter's type is declared before its value is set. The names must match the
            ' placeholders in the SQL text exactly.
            db.setParamDa("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@MNG_NO", clsDB.Enum_dbType.dbInt)

            db.setValDa("@MNG_DIV", _MNG_DIV, String.IsNullOrEmpty(_MNG_DIV))
            db.setValDa("@MNG_NO", _MNG_NO, String.IsNullOrEmpty(_MNG_NO))

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 病名分類表示項目マスタ一覧データ取得
    ''' </summary>
    ''' <returns>取得データ</returns>
    ''' <remarks></remarks>
    Private Function getMTM_DISEASE_DIV_DSP_ITM() As DataTable
        log(TELREMEX.clsSysMst.logLevel.DBG, "getMTM_DISEASE_DIV_DSP_ITM", "病名分類表示項目マスタ一覧データ取得 Start")
        Dim dt As DataTable

        Try

            dt = New DataTable
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' This query takes no parameters. Ordering by ITEM_CD keeps the mapping from rows
                ' to chk063 to chk067 the same every time the form opens.
                db.setSQLDa(" SELECT ITEM_CD, ITEM_NM FROM MTM_DISEASE_DIV_DSP_ITM ORDER BY ITEM_CD", False)
                db.execQueryDa(dt)
            End Using

        Catch ex As Exception
            ' The exception is rethrown unchanged to Load's Catch.
            Throw
        End Try
        Return dt

    End Function

    ''' <summary>
    ''' キー一覧でのF12キーが押された場合の処理
    ''' </summary>
    ''' <returns>true：成功　false：失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        ' Overrides the base F12 handling and returns True unless an exception is rethrown to the
        ' caller.
        log(TELREMEX.clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try
            MyBase.F12KeyProc()
            ' With AutoValidate disabled, focus leaving a control while the form ends no longer
            ' raises validation. Running the base handling first keeps its work ahead of this
            ' form's shutdown.
            Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
            EndProc()
        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

#End Region

End Class
