' A dialog that adds, updates or deletes one pattern, made of a number and a name, on behalf of
' its owner form. The owner passes the number and name in through the constructor. Buttons, the
' F3/F5 keys and RunProc all funnel into UpdProc, which validates, asks for confirmation and then
' hands the actual write to the owner's UpdProc, so the owner must be an MSR200F010. When that
' write succeeds, ReturnFlg becomes OK and the form ends. FormClosing then reports the flag and
' the pattern number back to the owner through backForm.
Imports TELREMEX

Public Class MSR200F020
    Inherits MSR000F010

    ' *************************************************************************************************
    '　処理名 ：　パターン登録
    '
    '　機能説明：　パターン登録を行う
    '
    ' *************************************************************************************************

#Region "メンバ変数"
    ''' <summary>
    ''' Pattern number being edited; a value of zero or less means a new pattern. After a successful
    ''' insert it holds the number read back from the owner, and FormClosing returns it.
    ''' </summary>
    Private pPtnNo As Integer
    Private pPtnName As String
    ''' <summary>
    ''' Starts as CANSEL, so closing the dialog without a successful write reports a cancel; only
    ''' UpdProc changes it to OK.
    ''' </summary>
    Dim ReturnFlg As Enum_FormReturn = Enum_FormReturn.CANSEL

#End Region
#Region "コンストラクタ"

    ' *************************************************************************************************
    '　機能：　コンストラクタ　
    '
    '　戻り値：　なし
    '
    '　引き数：　int:  pPtnNo                    パターン番号
    '            string: pPtnName                パターン名
    '
    '　機能説明：　なし
    '
    ' *************************************************************************************************
    Public Sub New(ByVal pPtnNo As Integer, _
                   ByVal pPtnName As String)
        MyBase.New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.pPtnNo = pPtnNo
        ' Load reads both fields to set the buttons and the name box, so they must be assigned
        ' before the form is shown.
        Me.pPtnName = pPtnName

    End Sub
#End Region
#Region "イベントハンドラ"

    ' *************************************************************************************************
    '　機能：　フォームロード時、処理
    '
    '　戻り値：　なし
    '
    '　引き数：　sender     : System.Object :呼び出し元オブジェクト
    '　　　　　　e          : EventArgs     :イベント
    '
    '　機能説明：　なし
    '
    ' *************************************************************************************************
    Private Sub MSR200F020_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "フォームロード START")
        Try
            ''更新時（パターン番号選択時）
            If pPtnNo > 0 Then
                ' A positive number means an existing pattern, so update (btn005, checked by
                ' RunProc) and delete are enabled; e.g. pPtnNo = 0 disables both and leaves only
                ' the add path.
                btn005MSR000F010.Enabled = True
                btn002MSR200F020.Enabled = True
            Else
                btn005MSR000F010.Enabled = False
                btn002MSR200F020.Enabled = False
            End If

            txt004MSR200F020.Text = pPtnName

        Catch ex As Exception
            '例外キャッチ
            ErrorProc(ex, True)
            ' If Load fails, the error is reported and the form is cancelled rather than shown
            ' half-initialised.
            CancelProc()

        End Try
    End Sub


    ' *************************************************************************************************
    '　機能：　フォームがクローズされた時の処理
    '
    '　戻り値：　なし
    '
    '　引き数：　sender     : System.Object :呼び出し元オブジェクト
    '　　　　　　e        :FormClosingEventArgs:種類()
    '
    '　機能説明：　なし
    '
    ' *************************************************************************************************
    Private Sub MSR200F020_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "フォームクローズ START")

        Try
            ' With no owner, nothing is passed back. If the owner is not a frmBase, DirectCast
            ' throws, and the Catch reports it.
            If Me.Owner IsNot Nothing Then
                Dim frm As frmBase = DirectCast(Me.Owner, frmBase)
                frm.Select()
                ' Sends the result flag plus this form's name paired with the pattern number;
                ' after an insert this is the newly assigned number.
                frm.backForm(False, ReturnFlg, New DictionaryEntry(Me.Name, pPtnNo))
            End If

        Catch ex As Exception
            '例外キャッチ

            ErrorProc(ex, True)
        Finally
            ' Runs in Finally, so the stored name is cleared even if the callback to the owner
            ' fails.
            pPtnName = Nothing
        End Try

    End Sub

    ' *************************************************************************************************
    '　機能：　追加ボタンクリック時処理
    '
    '　戻り値：　なし
    '
    '　引き数：　なし
    '
    '　機能説明：　なし
    '
    ' *************************************************************************************************
    Private Sub btn001MSR200F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001MSR200F020.Click

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "追加ボタンクリック START")

        Try

            ' Add always uses insert mode, even when an existing pattern number was passed in.
            UpdProc(MSR200F010.ENUM_UPD_MODE.INS)

        Catch ex As Exception
            '例外キャッチ
            ErrorProc(ex, True)
        End Try

    End Sub

    ' *************************************************************************************************
    '　機能：　削除ボタンクリック時処理
    '
    '　戻り値：　なし
    '
    '　引き数：　なし
    '
    '　機能説明：　なし
    '
    ' *************************************************************************************************
    Private Sub btn002MSR200F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn002MSR200F020.Click

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "削除ボタンクリック START")

        Try

            ' Delete goes straight to confirmation; UpdProc does not run the input check for this
            ' mode.
            UpdProc(MSR200F010.ENUM_UPD_MODE.DEL)

        Catch ex As Exception
            '例外キャッチ
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "メソッド"
    ' *************************************************************************************************
    '　機能：　入力チェック
    '
    '　戻り値：　Boolean
    '
    '　引き数：　なし
    '
    '　機能説明：　なし
    '
    ' *************************************************************************************************
    Private Function chkInput() As Boolean

        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "入力チェック START")

        Try
            With Me.txt004MSR200F020
                ' The only rule is that the name is not empty; the error is keyed to the text box
                ' name and worded with the label caption.
                If String.IsNullOrEmpty(.Text) Then
                    addErrList("E0001", .Name, _
                               lbl003MSR200F020.Text, Nothing)
                End If
            End With

            ' Errors gathered by addErrList are counted here. Any error calls nextErrForm and
            ' returns False, which makes UpdProc stop before the confirmation prompt.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Rethrown so the calling event handler's ErrorProc reports it.
            Throw
        End Try

    End Function


    ' *************************************************************************************************
    '　機能：　更新処理
    '
    '　戻り値：　なし
    '
    '　引き数：　なし
    '
    '　機能説明：　なし
    '
    ' *************************************************************************************************
    Private Sub UpdProc(ByVal mode As MSR200F010.ENUM_UPD_MODE)

        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "更新処理 START")

        Try
            ' Each mode validates (except delete) and then confirms. Answering No exits with
            ' ReturnFlg unchanged, so the dialog stays open.
            Select Case mode

                Case MSR200F010.ENUM_UPD_MODE.INS
                    '登録時

                    '入力チェック
                    If chkInput() = False Then Exit Sub

                    If _
                        confMsg("Q0005", lbl003MSR200F020.Text & "を追加", Nothing) _
                        = MsgBoxResult.No Then Exit Sub

                Case MSR200F010.ENUM_UPD_MODE.UPD
                    '更新時

                    '入力チェック
                    If chkInput() = False Then Exit Sub

                    If _
                        confMsg("Q0005", lbl003MSR200F020.Text & "を更新", Nothing) _
                        = MsgBoxResult.No Then Exit Sub

                ' The delete prompt uses the overload taking Button2 as the default button.
                Case MSR200F010.ENUM_UPD_MODE.DEL
                    '削除時

                    If _
                        confMsg("Q0005", MessageBoxDefaultButton.Button2, lbl003MSR200F020.Text & "を削除", Nothing) _
                        = MsgBoxResult.No Then Exit Sub

                ' Any other mode does nothing.
                Case Else
                    Exit Sub

            End Select

            ' A local copy is passed to the owner. For insert it is read back afterwards to pick
            ' up the number the owner produced; for other modes pPtnNo stays as it was.
            Dim ptnNo As Integer = pPtnNo
            ' The owner performs the database work. A False result leaves the dialog open and
            ' ReturnFlg unchanged so the user can retry.
            If DirectCast(Owner, MSR200F010).UpdProc(mode, ptnNo, txt004MSR200F020.Text) Then

                If mode = MSR200F010.ENUM_UPD_MODE.INS Then
                    pPtnNo = ptnNo
                End If

                ' Set before EndProc because the FormClosing handler reads ReturnFlg when the form
                ' closes.
                ReturnFlg = Enum_FormReturn.OK

                EndProc()
            End If

        Catch ex As Exception
            '例外キャッチ
            Throw
        End Try

    End Sub

#End Region

#Region "オーバーライドメソッド"
    ' *************************************************************************************************
    '　機能：　Ｆ３キー押下処理
    '
    '　戻り値：　Boolean
    '
    '　引き数：　なし
    '
    '　機能説明：　なし
    '
    ' *************************************************************************************************
    Public Overrides Function F3KeyProc() As Boolean

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "Ｆ３キー押下処理 START")
        Try

            ' F3 mirrors the add button: while it is disabled, or if child validation fails, the
            ' key is reported as handled and nothing else happens.
            If Not btn001MSR200F020.Enabled Then Return True

            If Not Me.ValidateChildren Then Return True

            UpdProc(MSR200F010.ENUM_UPD_MODE.INS)

            Return True

        Catch ex As Exception
            '例外キャッチ
            Throw
        End Try

    End Function

    ' *************************************************************************************************
    '　機能：　Ｆ５キー押下処理
    '
    '　戻り値：　Boolean
    '
    '　引き数：　なし
    '
    '　機能説明：　なし
    '
    ' *************************************************************************************************
    Public Overrides Function F5KeyProc() As Boolean

        log(clsSysMst.logLevel.NRM, Reflection.MethodBase.GetCurrentMethod.Name, "Ｆ５キー押下処理 START")
        Try


            ' F5 mirrors the delete button with the same enabled and validation guards as F3.
            If Not btn002MSR200F020.Enabled Then Return True

            If Not Me.ValidateChildren Then Return True

            UpdProc(MSR200F010.ENUM_UPD_MODE.DEL)

            Return True

        Catch ex As Exception
            '例外キャッチ
            Throw
        End Try

    End Function

    ' *************************************************************************************************
    '　機能：　実行処理
    '
    '　戻り値：　なし
    '
    '　引き数：　なし
    '
    '　機能説明：　なし
    '
    ' *************************************************************************************************
    Protected Overrides Sub RunProc()

        log(clsSysMst.logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "実行処理 START")

        Try
            ' Update runs only when btn005 is enabled, which Load allows only for a positive
            ' pattern number.
            If Not btn005MSR000F010.Enabled Then Exit Sub
            UpdProc(MSR200F010.ENUM_UPD_MODE.UPD)

        Catch ex As Exception
            '例外キャッチ
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

End Class
