' Shows a grid of error messages passed in by the caller and hands control back to the owning form
' when closed. The constructor stores the message table and an OK/cancel flag. Load finds the
' owner and binds the table to the grid. The exit button and F12 both end the form through
' EndProc. FormClosing then returns control to the owner, disposes the tables and reports OK or
' CANSEL to the owner depending on the flag.
Imports XCM.clsDec
Imports BRIVIVEL.clsDBUtl
Imports BRIVIVEL.clsGeneralUtillity

Public Class ZALVANO010F100
    Inherits ZALVANO000F010

#Region " フィールド "

    ''' <summary>
    ''' Owning form, assigned in Load and used in FormClosing to hand control back; cleared in the
    ''' Finally block.
    ''' </summary>
    Private mFrm As ZALVANO000F010
    Private dtErrMsg As DataTable

    ''' <summary>メッセージ出力区分</summary>
    Private MsgOut As Boolean = False

    Private cliGridStyle As BRIVIVEL.clsGridStyle

#End Region

    '---------------------------------------------------------------------
#Region " コンストラクタ "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pErrMsg">エラーメッセージ</param>
    ''' <param name="pMsgOut">処理継続区分</param>
    Public Sub New(ByVal pErrMsg As DataTable, ByVal pMsgOut As Boolean)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        dtErrMsg = pErrMsg
        ' Chooses the OK or CANSEL result that FormClosing reports to the owner.
        MsgOut = pMsgOut

    End Sub

#End Region

    '---------------------------------------------------------------------
#Region " ボタンクリックイベント "

    ''' <summary>
    ''' 終了ボタンクリック時処理
    ''' </summary>
    Private Sub btn005ZALVANO000F010_Click(sender As Object, e As EventArgs) Handles btn005ZALVANO000F010.Click

        log(TELREMEX.clsSysMst.logLevel.NRM, "btn007ZALVANO000F010_Click", "終了ボタン START")

        Try

            Call EndProc()

        Catch iErrExp As Exception

            Call ErrorProc(iErrExp, True)

        End Try

    End Sub

#End Region

    '---------------------------------------------------------------------
#Region " フォームイベント "

    ''' <summary>フォームクローズ時処理</summary>
    Private Sub ZALVANO010F100_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        log(TELREMEX.clsSysMst.logLevel.NRM, "ZALVANO010F100_FormClosing", "終了ボタン START")

        Try

            Call setCloseFlg()

            ' Returns to the owner first, then Select brings focus back to it.
            Call mFrm.backZALVANO_Err()

            mFrm.Select()

            If dtErrMsg IsNot Nothing Then
                dtErrMsg.Dispose()
            End If

            ' After a successful Load the grid source is the same table as dtErrMsg.
            If dgv001ZALVANO010F100.DataSource IsNot Nothing Then
                CType(dgv001ZALVANO010F100.DataSource, DataTable).Dispose()
            End If

            ' True reports OK, False reports CANSEL; either way the key is this form's name with
            ' no value.
            If MsgOut Then
                Call mFrm.backForm(False, TELREMEX.frmBase.Enum_FormReturn.OK, New DictionaryEntry(Me.Name, Nothing))

            Else
                Call mFrm.backForm(False, TELREMEX.frmBase.Enum_FormReturn.CANSEL, New DictionaryEntry(Me.Name, Nothing))

            End If

        Catch iErrExp As Exception

            Call ErrorProc(iErrExp, True)

        Finally
            ' Runs even when closing throws, so no references outlive the form.
            mFrm = Nothing
            dtErrMsg = Nothing
            dgv001ZALVANO010F100.DataSource = Nothing
            cliGridStyle = Nothing
        End Try


    End Sub

    ''' <summary>
    ''' フォームロード時の処理
    ''' </summary>
    Private Sub ZALVANO010F100_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        log(TELREMEX.clsSysMst.logLevel.NRM, "ZALVANO010F100_Load", "終了ボタン START")

        Try

            cliGridStyle = New BRIVIVEL.clsGridStyle

            ' The owner must be an ZALVANO000F010, or the cast throws and the catch below runs.
            mFrm = CType(Me.Owner, ZALVANO000F010)

            ' Only designer-defined columns are shown; table columns with no matching grid column
            ' stay hidden.
            dgv001ZALVANO010F100.AutoGenerateColumns = False
            cliGridStyle.setGridHeight(dgv001ZALVANO010F100)

            dgv001ZALVANO010F100.DataSource = dtErrMsg

        Catch iErrExp As Exception

            Call ErrorProc(iErrExp, True)

            ' On a load failure the owner is told to cancel before this form ends.
            CType(Me.Owner, TELREMEX.frmBase).setCancelFlg(True)

            Call EndProc()

        End Try

    End Sub


#End Region

    '---------------------------------------------------------------------
#Region " Private メソッド "

    'なし

#End Region

    '---------------------------------------------------------------------
#Region " Protected/Friend/Public メソッド "

    ''' <summary>
    ''' F12キークリック時処理
    ''' </summary>
    Public Overrides Function F12KeyProc() As Boolean

        log(TELREMEX.clsSysMst.logLevel.NRM, "F12KeyProc", "F12キークリック START")

        Try

            Call EndProc()

        Catch iErrExp As Exception

            Call ErrorProc(iErrExp, True)

        End Try

        ' Returns True even when EndProc failed and the error was handled.
        Return True

    End Function

#End Region

End Class
