' Entry form that loads, checks and saves a set of entries through a clsMstMenteCom helper. On
' load it takes its owner as frmBase and has the helper clear, fill and attach tooltips to the
' entries. Saving, by button or F7, runs the required checks and the overridable checkData, and
' stops at the first error if any are counted. Otherwise it writes all entries, then the
' overridable modifyDataEx, inside one transaction. Closing hands focus back to the owner and
' disposes the tooltip.
Imports System.ComponentModel
Imports TELREMEX
Imports BRIVIVEL
Imports BRIVIVEL.clsReportMastFunc

Public Class XMS000F040

    'クラスフィールド
    Public ttpComment As System.Windows.Forms.ToolTip
    Private pFrm As frmBase
    Private _TableName As String = String.Empty
    Private _ReportName As Enum_ReportId
    ''' <summary>
    ''' Rows and RowControls start as empty collections, so they are not Nothing unless a setter
    ''' replaces them; Content serialization makes the designer save their items rather than the
    ''' reference.
    ''' </summary>
    Private _Rows As New clsRowCollection
    Private _RowControls As New clsRowControlCollection
    ''' <summary>
    ''' Passed to modifyDataAllEnt on every save; the default True matches its DefaultValue
    ''' attribute.
    ''' </summary>
    Private _CreateNotEntered As Boolean = True

    'クラスプロパティ

    ''' <summary>
    ''' テーブル名取得、設定
    ''' </summary>
    <Category("カスタムプロパティ"), DefaultValue(""), Browsable(True), Description("テーブル名を取得、設定します。")> _
    Public Property TableName() As String
        Get
            Return _TableName
        End Get
        Set(ByVal value As String)
            _TableName = value
        End Set
    End Property

    ''' <summary>
    ''' レポート参照値の取得設定
    ''' </summary>
    <Category("カスタムプロパティ"), DefaultValue(""), Browsable(True), Description("レポートのオブジェクトＩＤを取得、設定します。")> _
    Public Property ReportName() As Enum_ReportId
        Get
            Return _ReportName
        End Get
        Set(ByVal value As Enum_ReportId)
            _ReportName = value
        End Set
    End Property

    ''' <summary>
    ''' 行コレクションを取得、設定します。
    ''' </summary>
    <Category("カスタムプロパティ"), Description("行コレクションを取得、設定します。"), Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public Property Rows() As clsRowCollection
        Get
            Return _Rows
        End Get
        Set(ByVal value As clsRowCollection)
            _Rows = value
        End Set
    End Property

    ''' <summary>
    ''' コントロール項目コレクションの取得設定
    ''' </summary>
    <Category("カスタムプロパティ"), Description("コントロール項目コレクションを取得、設定します。"), Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public Property RowControls() As clsRowControlCollection
        Get
            Return _RowControls
        End Get
        Set(ByVal value As clsRowControlCollection)
            _RowControls = value
        End Set
    End Property

    ''' <summary>
    ''' 未入力列のデータを作成するかしないか取得、設定
    ''' </summary>
    <Category("カスタムプロパティ"), DefaultValue(True), Browsable(True), Description("未入力列のデータを作成するかしないかを取得、設定します。")> _
    Public Property CreateNotEntered As Boolean
        Get
            Return _CreateNotEntered
        End Get
        Set(ByVal value As Boolean)
            _CreateNotEntered = value
        End Set
    End Property

    'イベントプロシージャ
    Private Sub XMS000F040_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.IsDisposed Then Return
        If Me.DesignMode Then Return
        log(TELREMEX.clsSysMst.logLevel.NRM, "XMS000F040_Load", "画面＿初期設定 Start")

        Try
            ' DirectCast throws if the owner is some other form type, and that is handled by the
            ' Catch below, which also runs CancelProc.
            pFrm = DirectCast(Me.Owner, frmBase)

            '---画面をクリア、使用不可状態にする
            Using mstMente As New clsMstMenteCom(Me)
                mstMente.clearScreenAllEnt()
                mstMente.setDataToFormAllEnt()
                mstMente.setToolTipsAllEnt(ttpComment)
            End Using
            ' Reached only when the helper calls succeed; after an error pRepId is left unchanged.
            pRepId = _ReportName

        Catch ex As Exception
            ErrorProc(ex, True)
            CancelProc()
        End Try

    End Sub

    Private Sub XMS000F040_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.IsDisposed Then Return
        If Me.DesignMode Then Return
        log(TELREMEX.clsSysMst.logLevel.NRM, "XMS000F040_FormClosing", "画面＿閉じる Start")

        Try
            ' setCloseFlg runs before the owner is restored by backForm.
            setCloseFlg()
            pFrm.backForm(False)
            pFrm.Select()
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The Finally block releases the owner reference and the tooltip even when returning
            ' to the owner fails.
            pFrm = Nothing
            If Not ttpComment Is Nothing Then
                ttpComment.Dispose()
            End If
            ttpComment = Nothing
        End Try
    End Sub

    Private Sub btn006XMS000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006XMS000F010.Click
        If Me.DesignMode Then Return
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn006XMS000F010_Click", "保存ボタンクリック Start")

        Try
            '---F7キー処理
            F7KeyProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' F7キー処理
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean
        If Not Me.DesignMode Then
            log(TELREMEX.clsSysMst.logLevel.NRM, "F7KeyProc", "Ｆ７キーイン Start")
        End If

        Dim result As Boolean
        Try
            Using mstMente As New clsMstMenteCom(Me)
                '---必須チェック
                mstMente.isRequiredAllEnt()

                '---入力項目チェック
                checkData()

                ' Any counted error stops the save before a database connection is opened, so
                ' nothing is written.
                If getErrCount() > 0 Then
                    '---エラー時の処理
                    '---エラーの１項目目へ(但しエラーリスト出力ここで)
                    nextErrForm()
                    result = False
                    Return result
                End If
                '---データ登録
                Using DB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    Try
                        ' One transaction covers both writes, so the common entries and the
                        ' derived-form data commit or roll back together.
                        DB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)
                        mstMente.modifyDataAllEnt(DB, CreateNotEntered)
                        modifyDataEx(DB)
                        DB.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                    Catch sqlEx As SqlClient.SqlException
                        ' statTran is checked so a rollback is attempted only while a transaction
                        ' is open, for example not when Begin itself failed.
                        If DB.statTran Then
                            DB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        End If
                        ' Rethrowing sends the error to the outer Catch for ErrorProc and skips
                        ' the success message.
                        Throw
                    Catch ex As Exception
                        If DB.statTran Then
                            DB.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                        End If
                        Throw
                    End Try
                End Using
            End Using
            '---更新処理終了
            result = True
            ' Shown only after Commit has returned.
            showMsg("I0004")

        Catch sqlEx As SqlClient.SqlException
            ErrorProc(sqlEx, True)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

        ' result is True only after a successful save; every error path returns False.
        Return result
    End Function

    ''' <summary>
    ''' Hook for input checks by derived forms; the default does nothing. F7KeyProc ignores its
    ''' return value, and only getErrCount afterwards decides whether the save goes ahead.
    ''' </summary>
    Public Overridable Function checkData() As Boolean
        Try

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Hook that runs inside the open transaction after modifyDataAllEnt, using the same DB; an
    ''' exception thrown here rolls back both writes.
    ''' </summary>
    Public Overridable Sub modifyDataEx(ByVal db As clsDB)
        Try

        Catch sqlEx As SqlClient.SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try

    End Sub

End Class
