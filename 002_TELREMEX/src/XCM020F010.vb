' Shows a table of error messages in a grid on a dialog owned by a frmBase form, and when it
' closes hands the current row's control names back to that owner. The constructors store the
' table and an optional parameter. Load captures the owner and sets the row height, and Shown
' binds the table. The close button, a data-row double-click, F12 and Enter each call the base
' EndProc. FormClosing reads the current row, calls the owner's backErr, and then unbinds the
' grid.
Imports XCM.XKY
Imports XCM.CommonConst
Imports XCM.ExtClass.clsComFunc
Imports XCM.clsDataGridView
Imports XCM.fcFunction

Public Class XCM020F010

    Inherits TELREMEX.XCM000F010

#Region "定数定義"
    ''' <summary>
    ''' Grid column name whose cell holds the error control name passed to backErr; the grid must
    ''' define a column with this name.
    ''' </summary>
    Private Const ERR_CTL_NM = "c02002XCM020F010"
    ''' <summary>
    ''' Grid column name for the parent control; a non-empty value selects the four-argument backErr
    ''' call.
    ''' </summary>
    Private Const ERR_CTL_PARENT_NM = "c06002XCM020F010"
#End Region

#Region "内部変数定義"
    ''' <summary>
    ''' Bound to the grid in Shown and unbound in the FormClosing Finally block.
    ''' </summary>
    Private _dtErrMsg As DataTable
    ''' <summary>
    ''' Forwarded unchanged as the last backErr argument; stays Nothing when the one-argument
    ''' constructor is used.
    ''' </summary>
    Private _para As String
    Private pFrm As frmBase = Nothing
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal pErrMsg As DataTable)
        _para = Nothing
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '基本項目
        _dtErrMsg = pErrMsg
        _para = Nothing
    End Sub

    Public Sub New(ByVal pErrMsg As DataTable, ByVal pPara As String)
        _para = Nothing
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        '基本項目
        _dtErrMsg = pErrMsg
        _para = pPara
    End Sub

#End Region

#Region "イベント制御"

    ''' --------------------------------------------------
    ''' <summary>
    ''' エラー画面＿初期設定
    ''' </summary>
    ''' --------------------------------------------------
    Private Sub XCM020F010_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        '関数名
        log(clsSysMst.logLevel.NRM, "XCM020F010_Load", "エラー画面＿初期設定 Start")

        Try
            ' The owner must be a frmBase or derived form, or CType throws and ErrorProc handles
            ' it. With no owner, pFrm stays Nothing and the pFrm.Select call in FormClosing
            ' throws.
            pFrm = CType(Me.Owner, frmBase)

            ' With auto-generation off, only the grid's predefined columns are shown.
            dgv002XCM020F010.AutoGenerateColumns = False
            Call setGridHeight(dgv002XCM020F010)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' --------------------------------------------------
    ''' <summary>
    ''' エラー画面表示
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------
    Private Sub XCM020F010_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        '関数名
        log(clsSysMst.logLevel.NRM, "XCM020F010_Shown", "エラー画面表示 Start")

        Try
            ' Binding waits until Shown, after Load has replaced RowTemplate, so the bound rows
            ' take the adjusted minimum height.
            dgv002XCM020F010.DataSource = _dtErrMsg

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' --------------------------------------------------
    ''' <summary>
    ''' エラー画面終了処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------
    Private Sub XCM020F010_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        '関数名
        log(clsSysMst.logLevel.NRM, "XCM020F010_FormClosing", "エラー画面終了処理 Start")
        Try
            setCloseFlg() '閉じるフラグ設定

            ' The dialog is hidden and the owner selected before backErr runs.
            Me.Hide()
            pFrm.Select()

            With Me.dgv002XCM020F010
                ' Value.ToString of a DBNull cell gives an empty string. For example, parent cell
                ' empty and control cell "txtA" gives backErr(Name, "txtA", _para). An empty table
                ' leaves CurrentRow Nothing, which throws here and goes to ErrorProc.
                If String.IsNullOrEmpty(.Rows(.CurrentRow.Index).Cells(ERR_CTL_PARENT_NM).Value.ToString()) Then
                    pFrm.backErr(Me.Name, .Rows(.CurrentRow.Index).Cells(ERR_CTL_NM).Value.ToString(), _para)
                Else
                    pFrm.backErr(Me.Name, .Rows(.CurrentRow.Index).Cells(ERR_CTL_PARENT_NM).Value.ToString, .Rows(.CurrentRow.Index).Cells(ERR_CTL_NM).Value.ToString, _para)
                End If
            End With


        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Runs whether backErr succeeded or threw, so the table is always detached from the
            ' grid.
            dgv002XCM020F010.DataSource = Nothing
        End Try

    End Sub

    ''' --------------------------------------------------
    ''' <summary>
    ''' 閉じるボタンクリック
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------
    Private Sub btn005XCM000F010_Click(sender As System.Object, e As System.EventArgs) Handles btn005XCM000F010.Click

        '関数名
        log(clsSysMst.logLevel.NRM, "btn005XCM000F010_Click", "閉じるボタンクリック Start")

        Try
            Call MyBase.EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' --------------------------------------------------
    ''' <summary>
    ''' 患者一覧グリッドダブルクリック
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------
    Private Sub dgv002XCM020F010_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv002XCM020F010.CellDoubleClick

        '関数名
        log(clsSysMst.logLevel.NRM, "dgv002XCM020F010_CellDoubleClick", "患者一覧グリッドダブルクリック Start")

        Try
            ' RowIndex is -1 for the column header, so a header double-click does not close the
            ' dialog.
            If e.RowIndex < 0 Then
                Exit Sub
            End If

            Call MyBase.EndProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "プライベートメソッド"

    ''' --------------------------------------------------
    ''' <summary>
    ''' 行高さ設定
    ''' </summary>
    ''' <remarks></remarks>
    ''' --------------------------------------------------
    Private Sub setGridHeight(ByVal pDgv As DataGridView)

        Try
            Dim c As DataGridViewRow
            ' Without a default font, the row template is left unchanged.
            If pDgv.DefaultCellStyle.Font Is Nothing Then

            Else
                ' Only an 11.25-point font raises the minimum row height, to 22; other sizes keep
                ' the template. The template is cloned, changed and assigned back.
                Select Case pDgv.DefaultCellStyle.Font.Size
                    Case 11.25
                        c = CType(pDgv.RowTemplate.Clone(), DataGridViewRow)
                        c.MinimumHeight = 22
                        pDgv.RowTemplate = c
                End Select
            End If
        Catch ex As Exception
            ' Rethrows to the Load handler's catch, which passes it to ErrorProc.
            Throw
        End Try

    End Sub

#End Region

#Region "XCM010Fから移動"


    ''' --------------------------------------------------
    ''' <summary>
    ''' Ｆ１２キー押下
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------
    Public Overrides Function F12KeyProc() As Boolean

        '関数名
        log(clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try
            '入力前処理
            MyBase.F12KeyProc()

            ' Base F12 handling runs first, then EndProc; the result is True unless an exception
            ' propagates to the caller.
            MyBase.EndProc()

        Catch ex As Exception
            Throw

        End Try

        Return True
    End Function

    ''' --------------------------------------------------
    ''' <summary>
    ''' ＥＮＴＥＲキー押下
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    ''' --------------------------------------------------
    Public Overrides Function EnterProc() As Boolean

        '関数名
        log(clsSysMst.logLevel.NRM, "EnterKeyProc", "ＥＮＴＥＲキー押下 Start")

        Try
            '入力前処理
            MyBase.EnterProc()

            ' Same order as F12KeyProc, but there is no Return, so the function yields the default
            ' False.
            MyBase.EndProc()

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

End Class
