' Edits a per-user set of five heading entries, each holding a title and five comment texts, for
' the owner screen and a discriminator number, and stores them in XTM_PREMISES. On load, the rows
' are read into dtPremises, any missing title numbers are filled with defaults, and a copy is kept
' in dtPrePremmises to detect changes. The radio buttons choose which title's comments appear in
' the five comment boxes. RdoCheckNum is that 1-based title, and minus one it is the row every
' load and store of the boxes uses. Saving pushes the screen into dtPremises, then updates or
' inserts all five rows in one transaction; closing through EndProc compares against the snapshot
' and offers to save.
Imports TELREMEX

''' <summary>
''' Every title, comment and flag routine indexes dtPremises by position and expects exactly five
''' rows, ordered so that the row index equals TITLE_NO minus one.
''' </summary>
Public Class BRIVIVEL050F010
    Inherits BRIVIVEL.BRIVIVEL000F010

    '============
    ' 列挙定数
    '============
    Enum Enum_ExeMode
        ''' <summary>
        ''' eRegister_Rent shows txt017 as the second comment box; eDunning (implicitly 2), like any
        ''' value other than eRegister_Rent, shows txt015 and its labels instead.
        ''' </summary>
        eRegister_Rent = 1
        eDunning
    End Enum

    '=============
    ' メンバー変数
    '============
    '元画面
    Private pFrm As frmBase

    '頭書マスタ
    Private dtPremises As System.Data.DataTable

    '変更判定用頭書マスタ
    Private dtPrePremmises As System.Data.DataTable

    '頭書タイトル配列
    Private arPremisesTitle() As System.Windows.Forms.TextBox

    '頭書テキスト配列
    Private arPremisesText() As System.Windows.Forms.TextBox

    '頭書テキストデータテーブル用配列
    Private arComment() As String

    '頭書タイトルデータテーブル用配列
    Private arTITLE_NM() As String

    '画面処理モード
    Private eMode As Enum_ExeMode

    '識別No
    Private eSikibetuNo As Integer = 0

    '初期選択チェックボックス保持
    Private RdoCheckNum As Integer = 1

    '選択フラグ有り
    Const SELECT_FLG_True As Integer = 1
    '選択フラグ無し
    Const SELECT_FLG_False As Integer = 0

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pmode"></param>
    ''' <param name="psikibetuno"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pmode As Enum_ExeMode, ByVal psikibetuno As Integer)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        eMode = pmode
        ' eSikibetuNo becomes the SCREEN_DISCRIMI_NO key for both the read and the save, so one
        ' owner screen can keep separate heading sets per number.
        eSikibetuNo = psikibetuno

    End Sub

    ''' <summary>
    ''' 画面ロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL050F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        log(clsSysMst.logLevel.DBG, "BRIVIVEL050F010_Load", "頭書入力画面＿初期設定 Start")

        Try
            ' The owner must be a frmBase; its Name is the SCREEN_CD key, and it receives the
            ' cancel and back-form calls. If the cast fails, the Catch runs with pFrm still
            ' Nothing, which the guard on setCancelFlg allows for.
            pFrm = CType(Me.Owner, frmBase)
            dtPremises = New DataTable

            '配列に値を格納
            arPremisesTitle = {txt003BRIVIVEL050F010, txt005BRIVIVEL050F010, txt007BRIVIVEL050F010, txt009BRIVIVEL050F010, txt011BRIVIVEL050F010}

            If eMode = Enum_ExeMode.eRegister_Rent Then
                ' Position i of arPremisesText pairs with arComment(i); the second slot,
                ' COMMENT_LEFT, is bound to whichever of txt017 or txt015 Dsp_lbl_text makes
                ' visible for this mode.
                arPremisesText = {txt013BRIVIVEL050F010, txt017BRIVIVEL050F010, txt018BRIVIVEL050F010, txt019BRIVIVEL050F010, txt020BRIVIVEL050F010}
            Else
                arPremisesText = {txt013BRIVIVEL050F010, txt015BRIVIVEL050F010, txt018BRIVIVEL050F010, txt019BRIVIVEL050F010, txt020BRIVIVEL050F010}
            End If

            arComment = {"COMMENT_TOP", "COMMENT_LEFT", "COMMENT_RIGHT", "COMMENT1", "COMMENT2"}
            ' arTITLE_NM has to be filled before getDtPremises runs, because any default rows take
            ' their titles from it.
            arTITLE_NM = {"頭書タイトル１", "頭書タイトル２", "頭書タイトル３", "頭書タイトル４", "頭書タイトル５"}

            'ラベル表示処理
            Dsp_lbl_text()

            'マスタのデータをデータテーブルに挿入
            dtPremises = getDtPremises()
            ' The snapshot includes default rows that are not yet in the database; chkInput
            ' compares against it, and UpdProc refreshes it after each save.
            dtPrePremmises = dtPremises.Copy

            '初期表示するラジオボタンの種類を取得
            getRdoSelectFlg()

            '頭書タイトルにデータ設定
            setPremisesTitle()

            '頭書テキストにデータ設定
            setPremisestext()

            '頭書タイトルのタブ制御
            setPremisesTitleTabbing()

            '頭書タイトルラジオボタンにチェック
            chkPremisesRdo()

        Catch ex As Exception
            ' On a load failure the owner is told to reset, and MyBase.EndProc is called directly,
            ' which skips this class's override and its change prompt.
            ErrorProc(ex, True)
            If pFrm IsNot Nothing Then pFrm.setCancelFlg(True) '呼び元に戻った時に、初期化
            MyBase.EndProc()
        End Try
    End Sub

    ''' <summary>
    ''' 画面クロージング
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL050F010_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(clsSysMst.logLevel.DBG, "BRIVIVEL050F010_FormClosing", "頭書入力マスタ画面＿閉じる Start")

        Try
            ' These run on every close; if the load failed before pFrm was set, backForm raises
            ' and ErrorProc reports it, while the Finally still clears the references.
            setCloseFlg()                       '閉じるボタン制御用フラグを設定
            pFrm.backForm(False)                '飛び先のフォーム呼び出し時の初期化処理
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            pFrm = Nothing
            dtPremises = Nothing
            arPremisesTitle = Nothing
            arPremisesText = Nothing
            arComment = Nothing
            arTITLE_NM = Nothing
            ' Assigning Nothing to an enum sets it to 0, which matches neither mode value.
            eMode = Nothing
        End Try

    End Sub

    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
        '終了しますか？

        log(clsSysMst.logLevel.DBG, "btn005BRIVIVEL000F010_Click", "終了ボタンクリック Start")

        Try
            ' EndProc may ask about unsaved changes and returns without closing if the user
            ' cancels.
            EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
        Try
            ' False means validate, copy the boxes into dtPremises and ask for confirmation before
            ' writing.
            UpdProc(False)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try


    End Sub

    Private Sub btn012BRIVIVEL050F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn012BRIVIVEL050F010.Click
        log(clsSysMst.logLevel.DBG, "btn012BRIVIVEL050F010_Click", "クリアボタンクリック Start")
        Try
            ' All six comment boxes are cleared, including the hidden one of txt015/txt017.
            ' dtPremises stays untouched until the next copy-back, so the blanks count as a change
            ' only once a radio switch, save or close pushes them into the selected row.
            txt013BRIVIVEL050F010.Text = Nothing
            txt015BRIVIVEL050F010.Text = Nothing
            txt017BRIVIVEL050F010.Text = Nothing
            txt018BRIVIVEL050F010.Text = Nothing
            txt019BRIVIVEL050F010.Text = Nothing
            txt020BRIVIVEL050F010.Text = Nothing
            txt013BRIVIVEL050F010.Select()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Each radio handler runs once for the button being unchecked and once for the one being
    ''' checked. When unchecked, RdoCheckNum is set to this button's title so that updPremisestext
    ''' stores the boxes into this title's row. When checked, RdoCheckNum moves to this title and
    ''' the boxes are reloaded from its row. Keeping the old title's text therefore depends on the
    ''' unchecked event arriving before the checked one reloads the boxes.
    ''' </summary>
    Private Sub rdo002BRIVIVEL050F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo002BRIVIVEL050F010.CheckedChanged
        If sender IsNot Nothing AndAlso TypeOf sender Is Control AndAlso CType(sender, Control).CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo002BRIVIVEL050F010_CheckedChanged", "頭書タイトル１ラジオボタン選択 Start")
        Else
            log(clsSysMst.logLevel.DBG, "rdo002BRIVIVEL050F010_CheckedChanged", "頭書タイトル１ラジオボタン選択 Start")
        End If
        Try
            ' This is called on both events; after the checked event, only this title's box is
            ' left in the tab order and focused.
            setPremisesTitleTabbing()
            If rdo002BRIVIVEL050F010.Checked = False Then
                RdoCheckNum = 1
                updPremisestext()
            End If
            If rdo002BRIVIVEL050F010.Checked = True Then
                RdoCheckNum = 1
                '頭書テキストにデータ設定
                setPremisestext()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same store-on-uncheck, load-on-check pattern as the title 1 handler, for title 2.
    ''' </summary>
    Private Sub rdo004BRIVIVEL050F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo004BRIVIVEL050F010.CheckedChanged
        If sender IsNot Nothing AndAlso TypeOf sender Is Control AndAlso CType(sender, Control).CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo004BRIVIVEL050F010_CheckedChanged", "頭書タイトル２ラジオボタン選択 Start")
        Else
            log(clsSysMst.logLevel.DBG, "rdo004BRIVIVEL050F010_CheckedChanged", "頭書タイトル２ラジオボタン選択 Start")
        End If
        Try
            setPremisesTitleTabbing()
            If rdo004BRIVIVEL050F010.Checked = False Then
                RdoCheckNum = 2
                updPremisestext()
            End If
            If rdo004BRIVIVEL050F010.Checked = True Then
                RdoCheckNum = 2
                '頭書テキストにデータ設定
                setPremisestext()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same store-on-uncheck, load-on-check pattern, for title 3.
    ''' </summary>
    Private Sub rdo006BRIVIVEL050F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo006BRIVIVEL050F010.CheckedChanged
        If sender IsNot Nothing AndAlso TypeOf sender Is Control AndAlso CType(sender, Control).CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo006BRIVIVEL050F010_CheckedChanged", "頭書タイトル３ラジオボタン選択 Start")
        Else
            log(clsSysMst.logLevel.DBG, "rdo006BRIVIVEL050F010_CheckedChanged", "頭書タイトル３ラジオボタン選択 Start")
        End If
        Try
            setPremisesTitleTabbing()
            If rdo006BRIVIVEL050F010.Checked = False Then
                RdoCheckNum = 3
                updPremisestext()
            End If
            If rdo006BRIVIVEL050F010.Checked = True Then
                RdoCheckNum = 3
                '頭書テキストにデータ設定
                setPremisestext()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same store-on-uncheck, load-on-check pattern, for title 4.
    ''' </summary>
    Private Sub rdo008BRIVIVEL050F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo008BRIVIVEL050F010.CheckedChanged
        If sender IsNot Nothing AndAlso TypeOf sender Is Control AndAlso CType(sender, Control).CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo008BRIVIVEL050F010_CheckedChanged", "頭書タイトル４ラジオボタン選択 Start")
        Else
            log(clsSysMst.logLevel.DBG, "rdo008BRIVIVEL050F010_CheckedChanged", "頭書タイトル４ラジオボタン選択 Start")
        End If
        Try
            setPremisesTitleTabbing()
            If rdo008BRIVIVEL050F010.Checked = False Then
                RdoCheckNum = 4
                updPremisestext()
            End If
            If rdo008BRIVIVEL050F010.Checked = True Then
                RdoCheckNum = 4
                '頭書テキストにデータ設定
                setPremisestext()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same store-on-uncheck, load-on-check pattern, for title 5.
    ''' </summary>
    Private Sub rdo010BRIVIVEL050F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdo010BRIVIVEL050F010.CheckedChanged
        If sender IsNot Nothing AndAlso TypeOf sender Is Control AndAlso CType(sender, Control).CanFocus Then
            log(clsSysMst.logLevel.DBG, "rdo010BRIVIVEL050F010_CheckedChanged", "頭書タイトル５ラジオボタン選択 Start")
        Else
            log(clsSysMst.logLevel.DBG, "rdo010BRIVIVEL050F010_CheckedChanged", "頭書タイトル５ラジオボタン選択 Start")
        End If
        Try
            setPremisesTitleTabbing()
            If rdo010BRIVIVEL050F010.Checked = False Then
                RdoCheckNum = 5
                updPremisestext()
            End If
            If rdo010BRIVIVEL050F010.Checked = True Then
                RdoCheckNum = 5
                '頭書テキストにデータ設定
                setPremisestext()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProc(Optional ByVal endflg As Boolean = False)

        Try

            ' endflg True comes from EndProc, where chkInput has already copied the boxes into
            ' dtPremises and the user has already answered Yes. Validation, copy-back and a second
            ' prompt are therefore skipped.
            If Not endflg Then
                ' A failing child validator stops the save before anything is copied or written.
                If Not ValidateChildren() Then Exit Sub

                'データテーブルを更新
                updPremisesTitle()
                ' Title names first, then the selected title's comments, then SELECT_FLG from
                ' RdoCheckNum; all three read the controls, not the database.
                updPremisestext()
                updTITLE_NM()
            End If

            '確認メッセージ
            If Not endflg Then
                ' Only Yes continues. Any other answer returns with dtPremises already holding the
                ' screen values but nothing written, so a later close still sees the change.
                If confMsg("Q0005", New String() {"頭書を保存", Nothing}) = MsgBoxResult.Yes Then
                Else
                    Exit Sub
                End If
            End If

            'データベース追加更新
            updLMN_PREMISES()

            '更新後データテーブルを退避
            dtPrePremmises = dtPremises.Copy

        Catch ex As Exception
            ' Errors go to the caller: the save button reports them with ErrorProc, while
            ' F7KeyProc rethrows them further.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' データ変更判定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkInput() As Boolean

        ' The screen is copied into dtPremises before comparing, so calling this also updates the
        ' table.
        Try
            'データテーブルを更新
            updPremisesTitle()
            updPremisestext()
            updTITLE_NM()

            ' Every cell is compared as text, and the first difference means changed. If the row
            ' counts differ, no cells are compared and False is returned.
            If dtPremises.Rows.Count = dtPrePremmises.Rows.Count Then
                For hr As Integer = 0 To dtPremises.Rows.Count - 1
                    For hc As Integer = 0 To dtPremises.Columns.Count - 1
                        ' ToString makes DBNull and an empty string compare equal, so clearing a
                        ' comment that was never stored is not counted as a change.
                        If dtPremises.Rows(hr).Item(hc).ToString <> dtPrePremmises.Rows(hr).Item(hc).ToString Then
                            Return True
                        End If
                    Next
                Next
            End If

            Return False

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 画面の駆動方式によるテキスト表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Dsp_lbl_text()

        log(clsSysMst.logLevel.DBG, "Dsp_lbl_text", "ラベル・テキストボックス表示処理 Start")

        Try
            '各モード毎に、表示するテキストボックス、ラベル制御
            If eMode = Enum_ExeMode.eRegister_Rent Then
                '1：賃料請求入力から呼び出された場合
                txt017BRIVIVEL050F010.Visible = True
                ' Rent mode hides txt015 and both labels; every other mode hides txt017 and shows
                ' them.
                lbl014BRIVIVEL050F010.Visible = False
                txt015BRIVIVEL050F010.Visible = False
                lbl016BRIVIVEL050F010.Visible = False
            Else
                txt017BRIVIVEL050F010.Visible = False
                lbl014BRIVIVEL050F010.Visible = True
                txt015BRIVIVEL050F010.Visible = True
                lbl016BRIVIVEL050F010.Visible = True
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' マスタよりデータテーブルにデータを挿入
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getDtPremises() As System.Data.DataTable

        log(clsSysMst.logLevel.DBG, "getDtPremises", "マスタよりデータテーブルにデータを挿入 Start")

        Dim dt As System.Data.DataTable = Nothing
        Try

            dt = New System.Data.DataTable
            ' The rows for this owner screen name, discriminator number and user are read in
            ' TITLE_NO order. The NOWAIT hint makes the read fail at once, rather than wait, if a
            ' matching row is locked elsewhere.
            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                With db
                    '頭書マスタのデータをデータテーブルに挿入、対象がない場合番号とタイトルを自動作成、
                    'ただし、選択フラグは１とする
                    .setSQLDa(" SELECT TITLE_NO, TITLE_NM, COMMENT_TOP, COMMENT_LEFT, COMMENT_RIGHT, COMMENT1, COMMENT2, SELECT_FLG FROM XTM_PREMISES WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                              " WHERE SCREEN_CD=@SCREEN_CD AND SCREEN_DISCRIMI_NO=@SCREEN_DISCRIMI_NO AND USER_CD=@USER_CD ORDER BY TITLE_NO", False)
                    .setParamDa("@SCREEN_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@SCREEN_DISCRIMI_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                    .setParamDa("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@SCREEN_CD", pFrm.Name)
                    .setValDa("@SCREEN_DISCRIMI_NO", eSikibetuNo, False)
                    .setValDa("@USER_CD", _userID)
                End With
                db.execQueryDa(dt)
            End Using

            '仮に頭書データがない場合デフォルト１に設定する
            Dim addResult As DataRow
            ' Gaps among titles 1 to 5 are filled. Rows arrive sorted and each missing title is
            ' inserted at index TITLE_NO - 1, so row index ends up equal to TITLE_NO - 1. For
            ' example, stored titles 1 and 3 give [1,3]; then 2 goes in at index 1 for [1,2,3], 4
            ' at index 3 and 5 at index 4.
            For rowx As Integer = 1 To 5
                Dim selectResult() As DataRow = dt.Select("TITLE_NO=" & rowx)
                If selectResult.Length = 0 Then
                    addResult = dt.NewRow
                    addResult("TITLE_NO") = rowx
                    addResult("TITLE_NM") = arTITLE_NM(rowx - 1)
                    ' Only a created title 1 is marked selected; if title 1 already exists in the
                    ' database, every created row gets 0.
                    If rowx = 1 Then
                        addResult("SELECT_FLG") = SELECT_FLG_True
                    Else
                        addResult("SELECT_FLG") = SELECT_FLG_False
                    End If
                    dt.Rows.InsertAt(addResult, rowx - 1)
                    addResult = dt.NewRow
                End If
            Next

            Return dt

        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local leaves the returned table intact, since the Return value was
            ' taken before Finally runs.
            dt = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 頭書タイトルのTAB移動制御処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setPremisesTitleTabbing()

        log(clsSysMst.logLevel.DBG, "setPremisesTitleTabbing", "頭書タイトルのTAB移動制御処理 Start")

        Try

            ' Only the checked button's title box stays in the tab order and takes focus; the
            ' other four title boxes are skipped by Tab.
            If rdo002BRIVIVEL050F010.Checked = True Then
                txt003BRIVIVEL050F010.TabStop = True
                txt003BRIVIVEL050F010.Select()
            Else
                txt003BRIVIVEL050F010.TabStop = False
            End If

            If rdo004BRIVIVEL050F010.Checked = True Then
                txt005BRIVIVEL050F010.TabStop = True
                txt005BRIVIVEL050F010.Select()
            Else
                txt005BRIVIVEL050F010.TabStop = False
            End If

            If rdo006BRIVIVEL050F010.Checked = True Then
                txt007BRIVIVEL050F010.TabStop = True
                txt007BRIVIVEL050F010.Select()
            Else
                txt007BRIVIVEL050F010.TabStop = False
            End If

            If rdo008BRIVIVEL050F010.Checked = True Then
                txt009BRIVIVEL050F010.TabStop = True
                txt009BRIVIVEL050F010.Select()
            Else
                txt009BRIVIVEL050F010.TabStop = False
            End If

            If rdo010BRIVIVEL050F010.Checked = True Then
                txt011BRIVIVEL050F010.TabStop = True
                txt011BRIVIVEL050F010.Select()
            Else
                txt011BRIVIVEL050F010.TabStop = False
            End If

            'ラジオボタンのタブを無効
            rdo002BRIVIVEL050F010.TabStop = False
            rdo004BRIVIVEL050F010.TabStop = False
            rdo006BRIVIVEL050F010.TabStop = False
            rdo008BRIVIVEL050F010.TabStop = False
            rdo010BRIVIVEL050F010.TabStop = False

        Catch ex As Exception
            ' Unlike the other helpers, this one reports errors on the spot instead of rethrowing,
            ' so a failure here does not stop its caller.
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 頭書タイトルにデータ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setPremisesTitle()

        log(clsSysMst.logLevel.DBG, "setDatatable", "各頭書テキストにデータ設定 Start")

        Try

            ' Row index i fills title box i, relying on the row order built by getDtPremises.
            For rowx As Integer = 0 To dtPremises.Rows.Count - 1

                '頭書タイトルをテキストボックスに表示
                arPremisesTitle(rowx).Text = dtPremises.Rows(rowx)("TITLE_NM").ToString

            Next
        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 頭書テキストにデータ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setPremisestext()

        log(clsSysMst.logLevel.DBG, "setPremisestext", "各頭書テキストにデータ設定 Start")

        Try
            ' Only the selected title's row is read, and its five comment columns are spread over
            ' the five boxes; the loop bound is the row count, which also equals the five comment
            ' columns. For example, RdoCheckNum 3 puts row 2's COMMENT_TOP into txt013 and its
            ' COMMENT2 into txt020.
            For rowx As Integer = 0 To dtPremises.Rows.Count - 1

                '頭書テキストをテキストボックスに表示
                arPremisesText(rowx).Text = dtPremises.Rows(RdoCheckNum - 1).Item(arComment(rowx)).ToString

            Next
        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 初期選択するラジオボタンを取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getRdoSelectFlg()

        log(clsSysMst.logLevel.DBG, "getRdoSelectFlg", "初期選択するラジオボタンを取得 START")

        Try
            ' If several rows carry SELECT_FLG 1, the last in row order wins; if none do,
            ' RdoCheckNum keeps its prior value, 1 on a fresh form.
            For rowx As Integer = 0 To dtPremises.Rows.Count - 1
                If Integer.Parse(dtPremises.Rows(rowx).Item("SELECT_FLG")) = SELECT_FLG_True Then
                    ' TITLE_NO, not the row index, becomes the selection; the two agree because of
                    ' the order set up by getDtPremises.
                    RdoCheckNum = dtPremises.Rows(rowx).Item("TITLE_NO")
                End If

            Next
        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 頭書タイトルラジオボタンチェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub chkPremisesRdo()

        log(clsSysMst.logLevel.DBG, "chkPremisesRdo", "頭書タイトルラジオボタンチェック処理 START")

        Try
            ' Checking a button raises its CheckedChanged handler, which reloads the comment boxes
            ' and tab stops for that title; a value outside 1 to 5 checks title 1's button.
            Select Case RdoCheckNum
                Case 1
                    rdo002BRIVIVEL050F010.Checked = True
                Case 2
                    rdo004BRIVIVEL050F010.Checked = True
                Case 3
                    rdo006BRIVIVEL050F010.Checked = True
                Case 4
                    rdo008BRIVIVEL050F010.Checked = True
                Case 5
                    rdo010BRIVIVEL050F010.Checked = True
                Case Else
                    rdo002BRIVIVEL050F010.Checked = True
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 各頭書タイトルをデータテーブルに保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub updPremisesTitle()

        log(clsSysMst.logLevel.DBG, "updPremisesTitle", "各頭書タイトルをデータテーブルに保存 START")

        Try
            ' Each title box is written back to its row by position, so all five titles are
            ' stored, not only the selected one.
            For rowx As Integer = 0 To dtPremises.Rows.Count - 1

                'テキストボックスの値をデータテーブルに更新処理
                dtPremises.Rows(rowx)("TITLE_NM") = arPremisesTitle(rowx).Text
            Next
        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    '''<summary>
    ''' 選択フラグをデータテーブルに保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub updTITLE_NM()

        log(clsSysMst.logLevel.DBG, "updTITLE_NM", "選択フラグをデータテーブルに保存 START")

        Try
            ' Exactly one row ends with SELECT_FLG 1. With RdoCheckNum 2, row 1 gets 1 and rows 0,
            ' 2, 3 and 4 get 0, which is the selection getRdoSelectFlg restores on the next load.
            For rowx As Integer = 0 To dtPremises.Rows.Count - 1

                '選択している列のフラグを１、それ以外は０とする
                If rowx = RdoCheckNum - 1 Then
                    dtPremises.Rows(rowx)("SELECT_FLG") = SELECT_FLG_True
                Else
                    dtPremises.Rows(rowx)("SELECT_FLG") = SELECT_FLG_False
                End If
            Next
        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 各頭書テキストをデータテーブルに保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub updPremisestext()

        log(clsSysMst.logLevel.DBG, "updPremisestext", "各頭書テキストをデータテーブルに保存 START")

        Try
            ' This mirrors setPremisestext: the boxes go only into the comment columns of row
            ' RdoCheckNum - 1, so RdoCheckNum must name the title the boxes are currently showing.
            For rowx As Integer = 0 To dtPremises.Rows.Count - 1

                'テキストボックスの値をデータテーブルに更新処理
                dtPremises.Rows(RdoCheckNum - 1).Item(arComment(rowx)) = arPremisesText(rowx).Text
            Next
        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' データテーブルを頭書マスタに保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub updLMN_PREMISES()

        log(clsSysMst.logLevel.DBG, "updLMN_PREMISES", "データテーブルを頭書マスタに保存 START")

        Try
            ' One connection and one transaction cover all five titles, so an error in any row
            ' rolls back the whole set.
            Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                'トランザクション開始
                db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                Try

                    ' Each title is first tried as an UPDATE on its full key. The SET list
                    ' rewrites the key columns with the same values and leaves LASTUPDUSER_CD and
                    ' LASTUPD_DT as they were.
                    For rowidx As Integer = 1 To 5

                        'データがある場合更新、ない場合追加
                        db.setSQL("UPDATE XTM_PREMISES SET " & _
                                  "SCREEN_CD=@SCREEN_CD,SCREEN_DISCRIMI_NO=@SCREEN_DISCRIMI_NO,USER_CD=@USER_CD,TITLE_NO=@TITLE_NO,TITLE_NM=@TITLE_NM,COMMENT_TOP=@COMMENT_TOP,COMMENT_LEFT=@COMMENT_LEFT,COMMENT_RIGHT=@COMMENT_RIGHT,COMMENT1=@COMMENT1,COMMENT2=@COMMENT2,SELECT_FLG=@SELECT_FLG " & _
                                  " WHERE SCREEN_CD=@SCREEN_CD AND SCREEN_DISCRIMI_NO=@SCREEN_DISCRIMI_NO AND USER_CD=@USER_CD AND TITLE_NO=@TITLE_NO", False)
                        setUpdParam(rowidx, db)

                        Dim rtn As Integer = db.execNonQuery(False)

                        ' Zero affected rows means the title is not stored yet, so the parameters
                        ' are set again for an INSERT, which also records the last-update user and
                        ' time.
                        If rtn = 0 Then
                            db.setSQL("INSERT INTO XTM_PREMISES ( " & _
                                      " SCREEN_CD, SCREEN_DISCRIMI_NO, USER_CD, TITLE_NO, TITLE_NM, COMMENT_TOP, COMMENT_LEFT, COMMENT_RIGHT, COMMENT1, COMMENT2, SELECT_FLG, LASTUPDUSER_CD, LASTUPD_DT) " & _
                                       "VALUES (" & _
                                       " @SCREEN_CD,@SCREEN_DISCRIMI_NO,@USER_CD,@TITLE_NO,@TITLE_NM,@COMMENT_TOP,@COMMENT_LEFT,@COMMENT_RIGHT,@COMMENT1,@COMMENT2,@SELECT_FLG,@LASTUPDUSER_CD,@LASTUPD_DT" & _
                                       ")", False)
                            setUpdParam(rowidx, db)
                            db.execNonQuery(False)
                        End If

                    Next

                    db.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                Catch ex As Exception
                    ' The rollback runs only if a transaction is still open, after which the error
                    ' goes up to UpdProc.
                    If db.statTran() Then
                        db.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                    End If
                    Throw
                End Try
            End Using


        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Every parameter used by either statement is declared and filled here; the UPDATE ignores the
    ''' two last-update ones. Values come from row rowidx - 1, so rowidx is a 1-based title number.
    ''' TITLE_NO and SELECT_FLG go in as text to numeric parameters, USER_CD comes from _userID
    ''' while LASTUPDUSER_CD comes from clsSysMst.getLoginId, and the timestamp is local
    ''' DateTime.Now.
    ''' </summary>
    Private Sub setUpdParam(ByVal rowidx As Integer, ByVal db As TELREMEX.clsDB)
        Try
            With db
                .setParam("@SCREEN_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@SCREEN_DISCRIMI_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setParam("@USER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@TITLE_NO", TELREMEX.clsDB.Enum_dbType.dbNumeric)
                .setParam("@TITLE_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@COMMENT_TOP", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@COMMENT_LEFT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@COMMENT_RIGHT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@COMMENT1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@COMMENT2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@SELECT_FLG", TELREMEX.clsDB.Enum_dbType.dbNumeric)
                .setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                .setVal("@SCREEN_CD", pFrm.Name)
                .setVal("@SCREEN_DISCRIMI_NO", eSikibetuNo)
                .setVal("@USER_CD", _userID)
                .setVal("@TITLE_NO", dtPremises.Rows(rowidx - 1).Item("TITLE_NO").ToString)
                .setVal("@TITLE_NM", dtPremises.Rows(rowidx - 1).Item("TITLE_NM").ToString)
                .setVal("@COMMENT_TOP", dtPremises.Rows(rowidx - 1).Item("COMMENT_TOP").ToString)
                .setVal("@COMMENT_LEFT", dtPremises.Rows(rowidx - 1).Item("COMMENT_LEFT").ToString)
                .setVal("@COMMENT_RIGHT", dtPremises.Rows(rowidx - 1).Item("COMMENT_RIGHT").ToString)
                .setVal("@COMMENT1", dtPremises.Rows(rowidx - 1).Item("COMMENT1").ToString)
                .setVal("@COMMENT2", dtPremises.Rows(rowidx - 1).Item("COMMENT2").ToString)
                .setVal("@SELECT_FLG", dtPremises.Rows(rowidx - 1).Item("SELECT_FLG").ToString)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                .setVal("@LASTUPD_DT", DateTime.Now)
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub EndProc()

        log(clsSysMst.logLevel.DBG, "終了処理", "終了処理 START")

        Try
            'データ変更判定
            If chkInput() Then
                ' Yes saves with endflg True, No closes and discards the edits, and Cancel or any
                ' other answer returns with the form kept open.
                Dim s As Object = confMsg("Q0005", MessageBoxButtons.YesNoCancel, New String() {"変更箇所があります。更新", Nothing})
                If s = MsgBoxResult.Yes Then
                    ' If this save throws, the error propagates and the base EndProc is never
                    ' reached.
                    UpdProc(True)
                ElseIf s = MsgBoxResult.No Then
                Else
                    Exit Sub
                End If
            End If

            ' Reached after Yes, after No, or when nothing changed.
            MyBase.EndProc()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG, "F7KeyProc", "F7キークリック START")
        Try
            ' Same as the save button, except errors propagate instead of being shown here; True
            ' is returned only when no exception occurred.
            UpdProc(False)
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function

    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG, "F12KeyProc", "Ｆ１２キー押下 Start")
        Try
            ' The base F12 handling runs first, then EndProc's change check and close.
            MyBase.F12KeyProc()
            EndProc()
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function
End Class
