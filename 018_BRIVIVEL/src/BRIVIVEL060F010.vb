' Runs a dialog that adds, renames or deletes one ledger title. The number passed to the
' constructor picks the mode: above zero means update, otherwise add. The buttons and F3, F5, F7
' and F12 lead to the add, update, delete and close procedures. Each one confirms with the user,
' calls the title DB class, stores a return flag and title number through setReturnData, and then
' closes through EndProc. FormClosing hands those stored values to the owner form. Load expects
' the owner to be a frmBase, because every DB call uses its Name.
Option Explicit On
Option Infer Off

Imports TELREMEX

''' <summary>
''' 総勘定元帳 タイトル側 追加、更新画面クラス
''' </summary>
''' <remarks></remarks>
Partial Public Class BRIVIVEL060F010
    Inherits BRIVIVEL000F010

    ''' <summary>処理モード</summary>
    Private Enum Enum_Mode
        ''' <summary>
        ''' Only setReturnData reads these modes, to choose the return flag and number. eDel is also
        ''' used when an update finds that its row no longer exists.
        ''' </summary>
        eIns = 0        '追加
        eUpd = 1        '更新
        eDel = 2        '削除
        eCancel = 3     '閉じる
    End Enum

    '==============================
    '格納型宣言
    '==============================
    ''' <summary>DB操作クラス</summary>
    Private cliTitle As clsXTM_LEDGERSHEET_TITLE = Nothing
    ''' <summary>フォームベースクラス</summary>
    Private mFrm As frmBase = Nothing
    '==============================
    '格納変数
    '==============================
    ''' <summary>遷移元から渡されたタイトルNo</summary>
    Private pValueTitleNo As Integer = 0
    ''' <summary>遷移元から渡されたタイトル</summary>
    Private pValueTitle As String = Nothing
    ''' <summary>遷移元に返すタイトルNo</summary>
    Private pReturnTitleNo As Integer = 0
    ''' <summary>遷移元に返すフラグ</summary>
    Private pReturnFlg As frmBase.Enum_FormReturn


    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(pTitleNo As Integer, pTitle As String)
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '値返し時にも使用するため、メンバ変数に保持
        Me.pValueTitleNo = pTitleNo
        ' The text is only shown in the text box. The number decides the mode and is the key for
        ' the update and delete calls.
        Me.pValueTitle = pTitle
    End Sub

    ''' <summary>
    ''' 画面クローズ時
    ''' </summary>
    Private Sub BRIVIVEL060F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close runs through here, including the window's own close box. If no procedure
        ' called setReturnData, the fields still hold their initial defaults.
        log(clsSysMst.logLevel.DBG, "BRIVIVEL060F010_FormClosing", "画面終了時（遷移元に返す） START")
        Try
            mFrm.setCloseFlg()
            ' The owner receives a DictionaryEntry keyed by this form's Name, whose value is the
            ' stored title number.
            mFrm.backForm(False, Me.pReturnFlg, New DictionaryEntry(Me.Name, Me.pReturnTitleNo))
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The cleanup runs after backForm has already read the return values, so clearing them
            ' here cannot change what the owner received.
            cliTitle = Nothing

            Me.pValueTitle = Nothing
            Me.pValueTitleNo = 0
            Me.pReturnTitleNo = 0
            Me.mFrm = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 初期表示処理
    ''' </summary>
    Private Sub BRIVIVEL060F010_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        log(clsSysMst.logLevel.DBG, "BRIVIVEL060F010_Load", "画面ロード START")
        Try
            '親フォームの取得
            mFrm = CType(Me.Owner, frmBase)
            'DBクラスの初期化
            cliTitle = New clsXTM_LEDGERSHEET_TITLE()
            '処理モードをセット
            If getMode() Then
                '追加
                Me.btn002BRIVIVEL060F010.Enabled = False
                Me.btn004BRIVIVEL000F010.Enabled = False
            Else
                '更新
                Me.btn002BRIVIVEL060F010.Enabled = True
                Me.btn004BRIVIVEL000F010.Enabled = True
            End If
            ' In update mode the current title is preloaded for editing. In add mode it shows
            ' whatever text the caller passed.
            Me.txt004BRIVIVEL060F010.Text = pValueTitle
            txt004BRIVIVEL060F010.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 追加ボタンクリック
    ''' </summary>
    Private Sub btn001BRIVIVEL060F010_Click(sender As Object, e As System.EventArgs) Handles btn001BRIVIVEL060F010.Click
        log(clsSysMst.logLevel.DBG, "btn001BRIVIVEL060F010_Click", "追加ボタンクリック START")
        ' The exe procedures rethrow their exceptions, so errors from validation, the DB or
        ' closing end up in ErrorProc here.
        Try
            '追加処理
            exeInsProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 更新ボタンクリック
    ''' </summary>
    Private Sub btn002BRIVIVEL060F010_Click(sender As Object, e As System.EventArgs) Handles btn002BRIVIVEL060F010.Click
        log(clsSysMst.logLevel.DBG, "btn002BRIVIVEL060F010_Click", "更新ボタンクリック START")
        Try
            '更新処理
            exeUpdProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 削除ボタンクリック
    ''' </summary>
    Private Sub btn004BRIVIVEL000F010_Click(sender As System.Object, e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.DBG, "btn004BRIVIVEL000F010_Click", "削除ボタンクリック START")
        Try
            exeDelProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタンクリック
    ''' </summary>
    Private Sub btn005BRIVIVEL000F010_Click(sender As System.Object, e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click
        log(clsSysMst.logLevel.DBG, "btn005BRIVIVEL000F010_Click", "閉じるボタンクリック START")
        Try
            '前フォームに返す
            CloseProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 追加処理
    ''' </summary>
    Private Sub exeInsProc()
        log(clsSysMst.logLevel.NRM, "exeInsProc", "追加処理 START")
        ' Holds the number issued by getMaxTitleNo, which the new row is inserted under and which
        ' is returned to the owner.
        Dim pInsTitleNo As Integer = 0
        Try
            '入力チェック後、"はい"押下時
            If Me.chkData() AndAlso Me.confMsg("Q0005", "タイトルを追加", Nothing) = MsgBoxResult.Yes Then
                '採番する
                pInsTitleNo = cliTitle.getMaxTitleNo(mFrm.Name)
                '採番結果がマイナスの場合（最大タイトル超え）、エラー
                If pInsTitleNo = -1 Then
                    ' getMaxTitleNo returns -1 when no further title number can be issued.
                    Me.showMsg("E0003", "最大タイトルNoを超えた", "追加", Nothing)
                    ' Leaves the form open, with no insert done and the return data unchanged.
                    Exit Sub
                End If
                '採番したタイトルNoを元に追加する
                cliTitle.exeInsTitle(mFrm.Name, pInsTitleNo, Me.txt004BRIVIVEL060F010.Text)
                '遷移元に返す値をセット
                setReturnData(BRIVIVEL060F010.Enum_Mode.eIns, pInsTitleNo)
                '閉じる
                EndProc()
            End If
        Catch ex As Exception
            Throw
        Finally
            pInsTitleNo = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    Private Sub exeUpdProc()
        log(clsSysMst.logLevel.NRM, "exeUpdProc", "更新処理 START")
        Try
            '入力チェック後、"はい"押下時
            If Me.chkData() AndAlso Me.confMsg("Q0005", "タイトルを更新", Nothing) = MsgBoxResult.Yes Then
                '更新する
                If cliTitle.exeUpdTitle(mFrm.Name, pValueTitleNo, Me.txt004BRIVIVEL060F010.Text) Then
                    '遷移元に返す値をセット
                    setReturnData(BRIVIVEL060F010.Enum_Mode.eUpd)
                Else
                    '該当データがない場合、エラー
                    Me.showMsg("E0003", "他の端末で既に削除されている", "更新できません", "再度結果画面で項目を確認してください。")
                    ' A failed update is reported as a delete, so the owner gets OK with number 0.
                    ' The form still closes below.
                    setReturnData(BRIVIVEL060F010.Enum_Mode.eDel)
                End If

                '閉じる
                EndProc()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 削除処理
    ''' </summary>
    Private Sub exeDelProc()
        log(clsSysMst.logLevel.NRM, "exeDelProc", "削除処理 START")
        Try
            ' This confirmation puts the default on the second button. Any answer other than Yes
            ' leaves the form open with nothing deleted.
            Select Case Me.confMsg("Q0005", MessageBoxDefaultButton.Button2, "タイトルを削除", Nothing)
                Case MsgBoxResult.Yes
                    '削除する
                    cliTitle.exeDelTitle(mFrm.Name, pValueTitleNo)
                    '遷移元に返す値をセット
                    setReturnData(BRIVIVEL060F010.Enum_Mode.eDel)

                    '閉じる
                    EndProc()
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 前フォームに戻る
    ''' </summary>
    Private Sub CloseProc()
        ' Cancelling sets the CANSEL flag before closing, so FormClosing reports a cancel to the
        ' owner.
        log(clsSysMst.logLevel.NRM, "EndProc", "画面クロース START")
        Try
            '遷移元に返す値をセット
            setReturnData(BRIVIVEL060F010.Enum_Mode.eCancel)

            '閉じる
            EndProc()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 遷移元に返す戻り値をセット
    ''' </summary>
    ''' <param name="pMode">処理モード</param>
    ''' <param name="pInsSerialNo">追加したシリアルNo</param>
    Private Sub setReturnData(pMode As BRIVIVEL060F010.Enum_Mode, Optional pInsSerialNo As Integer = -1)
        log(clsSysMst.logLevel.NRM, "setReturnData", "遷移元に返す戻り値をセット START")
        Try
            ' The results are: insert gives OK with the new number, update gives OK with the
            ' original number, delete gives OK with 0, and cancel gives CANSEL with 0. For
            ' example, renaming title 7 returns OK and 7.
            Select Case pMode
                Case BRIVIVEL060F010.Enum_Mode.eIns
                    Me.pReturnFlg = frmBase.Enum_FormReturn.OK
                    ' pInsSerialNo is only read in this case. Its default of -1 never reaches the
                    ' owner through the other modes.
                    Me.pReturnTitleNo = pInsSerialNo
                Case BRIVIVEL060F010.Enum_Mode.eUpd
                    Me.pReturnFlg = frmBase.Enum_FormReturn.OK
                    Me.pReturnTitleNo = Me.pValueTitleNo
                Case BRIVIVEL060F010.Enum_Mode.eDel
                    Me.pReturnFlg = frmBase.Enum_FormReturn.OK
                    Me.pReturnTitleNo = 0
                Case BRIVIVEL060F010.Enum_Mode.eCancel
                    Me.pReturnFlg = frmBase.Enum_FormReturn.CANSEL
                    Me.pReturnTitleNo = 0
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 処理モードを確認
    ''' </summary>
    ''' <returns>追加 or 更新</returns>
    ''' <remarks></remarks>
    Private Function getMode() As Boolean
        log(clsSysMst.logLevel.NRM, "getMode", "処理モードを返す START")
        Try
            ' Zero and negative numbers both count as add mode, so only positive numbers refer to
            ' an existing title.
            If Me.pValueTitleNo > 0 Then
                '更新
                Return False
            Else
                '追加
                Return True
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    Private Function chkData() As Boolean
        log(clsSysMst.logLevel.NRM, "chkData", "入力チェック START")
        Try
            '必須チェック
            If String.IsNullOrEmpty(Me.txt004BRIVIVEL060F010.Text) Then
                Me.addErrList("E0001", Me.txt004BRIVIVEL060F010.Name, Me.lbl003BRIVIVEL060F010.Text, Nothing)
            End If

            ' Any error recorded in the base class error list blocks the save, and nextErrForm
            ' shows it to the user.
            If Me.getErrCount > 0 Then
                '画面にエラーを表示
                Me.nextErrForm()
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' F5キークリック
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F5KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG, "F5KeyProc", "F5キークリック START")
        Try
            ' Delete runs only in update mode, which matches the delete button being disabled in
            ' add mode.
            If getMode() = False Then
                Me.btn004BRIVIVEL000F010_Click(Me.btn004BRIVIVEL000F010, New System.EventArgs())
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' F7キークリック
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.DBG, "F7KeyProc", "F7キークリック START")
        Try
            ' Update runs only in update mode, for the same reason as F5.
            If getMode() = False Then
                Me.btn002BRIVIVEL060F010_Click(Me.btn002BRIVIVEL060F010, New System.EventArgs())
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' F3キークリック
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F3KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.DBG, "F3KeyProc", "F3キークリック START")
        Try
            ' F3 calls the add handler with no mode check, so it inserts a new title from the
            ' current text even in update mode.
            btn001BRIVIVEL060F010_Click(Me.btn001BRIVIVEL060F010, New System.EventArgs())
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' F12キークリック
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.DBG, "F12KeyProc", "F12キークリック START")
        Try
            ' F12 follows the same cancel path as the close button.
            CloseProc()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
