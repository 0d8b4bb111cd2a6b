' Shows a tab control with one tab page per lend item and marks the titles of pages that have
' checked check boxes. On load, left-aligned tabs are switched to owner drawing through
' tab001MSR000C010_DrawItem, which centres each title; tabs with any other alignment instead get a
' blank on each side of their titles. setTabName renames pages from the lend item table and
' removes pages that have no matching row. The setTitle overloads put a mark or a blank before a
' page title, and only do so when TabType is ALL_TAB. Check box changes and condition restores
' call them, and F10 cycles through the pages.
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports XCM.clsComFnc

Public Class MSR000C020

    ' -- 画面設計書より
    ' ----貸出備品毎のタブページを表示する。

#Region "定数定義 "

    ''' <summary>タブページタイトル利用有り</summary>
    Protected Const CST_TABPAGE_MARK As String = "★"
    ''' <summary>タブページタイトル利用無し</summary>
    Protected Const CST_TABPAGE_BLANK As String = "　"

#End Region

#Region "フィールド"
    ''' <summary>
    ''' Backing field for localDoubleBuffer, default True. CreateParams reads it, so a change only
    ''' takes effect when the window handle is next created.
    ''' </summary>
    Private _DoubleBuffer As Boolean = True

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' ダブルバッファリング設定
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Browsable(True), _
    System.ComponentModel.Category("カスタムプロパティ"), _
    System.ComponentModel.Description("ダブルバッファリングを設定します。")> _
    Public Property localDoubleBuffer() As Boolean
        Get
            Return _DoubleBuffer
        End Get
        Set(ByVal value As Boolean)
            _DoubleBuffer = value
        End Set
    End Property

    ''' <summary>
    ''' CreateParams属性をオーバーライド
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' When on, the composited extended style bit is added to the base parameters, so the
            ' control and its children paint double-buffered.
            If _DoubleBuffer Then
                Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
                'WS_EX_COMPOSITEDを指定する
                cp.ExStyle = cp.ExStyle Or &H2000000
                Return cp
            Else
                Return MyBase.CreateParams
            End If
        End Get
    End Property
#End Region

#Region "コントロールイベント"

    ''' <summary>
    ''' 画面Load時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR000C020_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '書式：log(ログレベル, "ログ出力処理名", "ログ内容")  ※ログ内容はコロンで複数指定可

        'ログレベル
        'Const DEBUG As Integer = 1 :デバッグ用ログ。開発中の動作確認用。導入後は原則非表示。
        'Const INFO As Integer = 2 :画面、サービス等の重要処理の開始・終了
        'Const WARN As Integer = 3 :警告
        'Const ERR As Integer = 4 :エラー

        'デザインモードでは処理を行わない
        If Me.DesignMode = True Then Exit Sub

        ' The top-level control must be an TELREMEX.frmBase, or the cast throws.
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.NRM, "MSR000C020_Load", "コントロールロード START")

        Try

            With Me.tab001MSR000C020

                If .Alignment = TabAlignment.Left Then

                    .DrawMode = TabDrawMode.OwnerDrawFixed
                    AddHandler .DrawItem, AddressOf Me.tab001MSR000C010_DrawItem

                Else

                    For i As Integer = 0 To .TabPages.Count - 1

                        With .TabPages.Item(i)
                            .Text = CST_TABPAGE_BLANK + .Text.Trim() + CST_TABPAGE_BLANK
                        End With

                    Next

                    .ItemSize = New Size(.ItemSize.Width, .ItemSize.Height)

                End If

            End With

        Catch ex As Exception
            ' Load errors go to the top-level form's ErrorProc and are not passed to the caller.
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' タブ描画時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tab001MSR000C010_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        '書式：log(ログレベル, "ログ出力処理名", "ログ内容")  ※ログ内容はコロンで複数指定可

        'ログレベル
        'Const DEBUG As Integer = 1 :デバッグ用ログ。開発中の動作確認用。導入後は原則非表示。
        'Const INFO As Integer = 2 :画面、サービス等の重要処理の開始・終了
        'Const WARN As Integer = 3 :警告
        'Const ERR As Integer = 4 :エラー
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.NRM, "tab001MSR000C010_DrawItem", "タブ描画 START")

        Dim gra As Graphics = Nothing
        Dim tpg As TabPage = Nothing
        Try

            ' e.Index picks the page whose tab is being drawn. This handler is attached only when
            ' the tabs are left-aligned.
            tpg = DirectCast(sender, TabControl).TabPages(e.Index)
            gra = e.Graphics

            ' The page's back colour fills the tab bounds, so each tab matches its page.
            Using sb As New SolidBrush(tpg.BackColor)
                gra.FillRectangle(sb, e.Bounds)
            End Using

            Using bs As New SolidBrush(tpg.ForeColor)

                Using sf As New StringFormat(StringFormat.GenericDefault)

                    sf.Alignment = StringAlignment.Center
                    sf.LineAlignment = StringAlignment.Center

                    ' Moves the origin to the tab centre with integer division, for example bounds
                    ' X=0, Y=20, W=100, H=30 give (50, 35). Centre alignment on both axes then
                    ' centres the text drawn at (0, 0).
                    gra.TranslateTransform(e.Bounds.X + e.Bounds.Width \ 2, e.Bounds.Y + e.Bounds.Height \ 2)
                    gra.DrawString(tpg.Text, e.Font, bs, 0, 0, sf)
                    ' Undoes the translation so later drawing with the same Graphics is not
                    ' shifted.
                    gra.ResetTransform()

                End Using

            End Using

        Catch ex As Exception
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        Finally
            tpg = Nothing
            gra = Nothing
        End Try

    End Sub

#End Region

#Region "内部処理"

    ''' <summary>
    ''' 備品名称をタブページ名称へセット設定
    ''' </summary>
    ''' <param name="Param">対象コントロール名、（２個１組）</param>
    ''' <remarks></remarks>
    Protected Sub setTabName(ByVal ParamArray Param() As Object)

        ' Param is read in pairs: a TabPage, then its lend item code, whose string form must parse
        ' as an Integer. For example (pageA, "3", pageB, "7") titles pageA from item 3 and pageB
        ' from item 7. A non-numeric code makes Integer.Parse throw, and the error is rethrown.
        Try

            '備品マスタ取得
            Using clsDb As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                Using TBL As New DataTable

                    With clsDb

                        ' Only items whose LENDITEM_NM is not an empty string are loaded, so a
                        ' page whose item has an empty name counts as missing.
                        .setSQLDa("SELECT LENDITEM_CD,LENDITEM_RNM " & _
                                " FROM MTM_LENDITEM WHERE LENDITEM_NM <> ''", False)
                        .execQueryDa(TBL)

                        With TBL
                            ' Rows.Find needs a primary key, so LENDITEM_CD is set as the key
                            ' before the lookup loop.
                            .PrimaryKey = New DataColumn() {.Columns("LENDITEM_CD")}

                            For i As Integer = 0 To Param.Length - 1 Step 2
                                Dim RW As DataRow = .Rows.Find(Integer.Parse(CStr(Param(i + 1))))
                                If RW IsNot Nothing Then
                                    DirectCast(Param(i), TabPage).Text = CStr(RW.Item("LENDITEM_RNM"))
                                Else
                                    ' A page with no matching item is removed from the TabControl
                                    ' that is its parent. The page must already sit in a
                                    ' TabControl for this cast to work.
                                    DirectCast(DirectCast(Param(i), TabPage).Parent, TabControl).TabPages.Remove(DirectCast(Param(i), TabPage))
                                End If
                            Next
                        End With
                    End With

                End Using

            End Using

        Catch ex As Exception
            ' Errors are rethrown, so the caller decides how to report them.
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' 選択されたタブのタブタイトル設定
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <remarks></remarks>
    Protected Overridable Overloads Sub setTitle(ByVal ctl As TabPage)
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.NRM, "setTitle", "タブページタイトル設定１ START")
        Try
            ' For any tab type other than ALL_TAB, titles are left as they are.
            If Me.TabType <> ENUM_TAB_TYPE.ALL_TAB Then Exit Sub

            ' chkChecked decides the page's state, and the call resolves to the TabPage/Boolean
            ' overload.
            Call setTitle(ctl, Me.chkChecked(ctl))
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 選択されたタブのタブタイトル設定
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <param name="chk"></param>
    ''' <remarks></remarks>
    Protected Overridable Overloads Sub setTitle(ByVal ctl As Object, ByVal chk As Boolean)
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.NRM, "setTitle", "タブページタイトル設定２ START")
        Dim tag1 As TabPage
        Try
            If Me.TabType <> ENUM_TAB_TYPE.ALL_TAB Then Exit Sub

            ' Here ctl is any control, and getParentTabPage resolves it to its page. When chk is
            ' False, chkChecked for the whole page decides the mark instead.
            tag1 = Me.getParentTabPage(ctl)

            If Not tag1 Is Nothing Then
                If chk = False Then chk = Me.chkChecked(tag1)
                Me.setTitle(tag1, chk)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 選択されたタブのタブタイトル設定
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <param name="chk"></param>
    ''' <remarks></remarks>
    Protected Overridable Overloads Sub setTitle(ByVal ctl As TabPage, ByVal chk As Boolean)
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.NRM, "setTitle", "タブページタイトル設定３ START")
        Dim idx As Integer
        Try
            ' A page that does not belong to this tab control is ignored.
            idx = Me.tab001MSR000C020.TabPages.IndexOf(ctl)

            If idx = -1 Then Exit Sub

            With ctl
                ' A leading one-character prefix, the mark or the blank, is dropped if present,
                ' and the new one is put in.
                Dim txt As String = .Text
                If txt.StartsWith(CST_TABPAGE_MARK, StringComparison.Ordinal) OrElse txt.StartsWith(CST_TABPAGE_BLANK, StringComparison.Ordinal) Then
                    txt = txt.Substring(CST_TABPAGE_MARK.Length)
                End If
                If chk = True Then
                    .Text = CST_TABPAGE_MARK + txt
                Else
                    .Text = CST_TABPAGE_BLANK + txt
                End If
            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "共通処理オーバーライド"

    ''' <summary>
    ''' 復元処理
    ''' </summary>
    ''' <param name="searhNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function setCondition(ByVal searhNo As Integer) As Boolean

        CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.DBG, "setCondition", "復元処理 START")
        Try

            ' The base restore runs first, and every page title is then refreshed from the
            ' restored check box values.
            MyBase.setCondition(searhNo)

            With Me.tab001MSR000C020

                For Each tag As TabPage In .TabPages
                    Call Me.setTitle(tag)
                Next

            End With

            ' Returns True whenever no exception occurs. Errors are rethrown.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "コントロールイベント"

    ''' <summary>
    ''' チェックボックス値変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        '書式：log(ログレベル, "ログ出力処理名", "ログ内容")  ※ログ内容はコロンで複数指定可

        'ログレベル
        'Const DEBUG As Integer = 1 :デバッグ用ログ。開発中の動作確認用。導入後は原則非表示。
        'Const INFO As Integer = 2 :画面、サービス等の重要処理の開始・終了
        'Const WARN As Integer = 3 :警告
        'Const ERR As Integer = 4 :エラー
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.NRM, "CheckBox_CheckedChanged", "検索条件変更時 START")

        Try
            ' sender is typed Object, so this call resolves to the Object/Boolean overload. sender
            ' must be a CheckBox or the cast throws, and the error goes to ErrorProc.
            Call Me.setTitle(sender, DirectCast(sender, CheckBox).Checked)
        Catch ex As Exception
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "キーイベント処理"

    ''' <summary>
    ''' Ｆ１０キー押下処理(タブページインデックス設定)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F10KeyProc() As Boolean
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(clsSysMst.logLevel.DBG, "F10KeyProc", "Ｆ１０キー押下処理 START")
        Try

            ' If child validation fails, the current tab stays selected but the method still
            ' returns True.
            If Me.ValidateChildren = False Then Return True

            ' The selection wraps around. With 3 pages, index 2 goes to 0, and index 0 or 1 moves
            ' up by one.
            If Me.tab001MSR000C020.SelectedIndex >= Me.tab001MSR000C020.TabPages.Count - 1 Then
                Me.tab001MSR000C020.SelectedIndex = 0
            Else
                Me.tab001MSR000C020.SelectedIndex += 1
            End If

            ' Always True once the selection has moved.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

End Class
