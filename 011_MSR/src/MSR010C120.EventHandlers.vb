' Drives a screen for combining search results. On load it lays labels and panels over a picture
' box and caches eight diagrams; radio-button handlers then swap the diagram and the highlighted
' areas to match the chosen operation. The tab-1 operation handler and the tab-2/3 handler index
' the aryBitmap array filled in Load, so Load must run first, and Disposed clears the array.
' _chkInput validates a chosen search number through getSearchNo, which derives that number from a
' radio button's name, and queues problems on the host form's error list instead of throwing.
' Exceptions in event handlers are passed to the host form's ErrorProc.
Imports TELREMEX
Imports MRP
Imports MST
Imports MEN
Imports BRIVIVEL
Imports ZALVANO
Imports System.Drawing.Color


Partial Public Class MSR010C120
    Inherits MSR.MSR000C020

#Region "フォームLoad処理"

    ''' <summary>
    ''' All work sits inside Try, so a failure in the overlay setup or the bitmap loading is
    ''' reported through ErrorProc instead of escaping the Load event.
    ''' </summary>
    Private Sub MSR010C120_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "MSR010C120_Load", "コントロールロード START")

        Try

            ' Layout is suspended on the control, the tab control, four tab pages and three
            ' panels, so the reparenting and moves below cause one layout pass; they are resumed
            ' innermost first.
            Me.SuspendLayout()
            Me.tab001MSR000C020.SuspendLayout()
            Me.tpg001MSR010C120.SuspendLayout()
            Me.tpg034MSR010C120.SuspendLayout()
            Me.tpg047MSR010C120.SuspendLayout()
            Me.tpg061MSR010C120.SuspendLayout()
            Me.pnl014MSR010C120.SuspendLayout()
            Me.pnl021MSR010C120.SuspendLayout()
            Me.pnl028MSR010C120.SuspendLayout()

            '背景透過させるためのスタイル設定をします。
            Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

            '左端に配置されているラベルを親コントロールに設定し､更にそれぞれの背景色を透過にします｡
            lbl013MSR010C120.Parent = pic003MSR010C120
            ' Parenting to the picture box is what lets the Transparent back colors show the
            ' diagram rather than the tab page behind it.
            lbl020MSR010C120.Parent = pic003MSR010C120
            lbl027MSR010C120.Parent = pic003MSR010C120
            pnl014MSR010C120.Parent = pic003MSR010C120
            pnl021MSR010C120.Parent = pic003MSR010C120
            pnl028MSR010C120.Parent = pic003MSR010C120

            lbl013MSR010C120.BackColor = Color.Transparent
            lbl020MSR010C120.BackColor = Color.Transparent
            lbl027MSR010C120.BackColor = Color.Transparent
            pnl014MSR010C120.BackColor = Color.Transparent
            pnl021MSR010C120.BackColor = Color.Transparent
            pnl028MSR010C120.BackColor = Color.Transparent

            '他のタブとの整合性を図るために表示場所の修正をします｡
            lbl013MSR010C120.Location = New Point(60, 47)
            ' Coordinates are now relative to pic003. lbl027/pnl028 sit at x=140, between the A
            ' column (60) and the B column (240), because they are shown alone for the NOT case.
            lbl020MSR010C120.Location = New Point(240, 47)
            lbl027MSR010C120.Location = New Point(140, 47)
            pnl014MSR010C120.Location = New Point(60, 70)
            pnl021MSR010C120.Location = New Point(240, 70)
            pnl028MSR010C120.Location = New Point(140, 70)

            Me.pnl014MSR010C120.ResumeLayout()
            Me.pnl021MSR010C120.ResumeLayout()
            Me.pnl028MSR010C120.ResumeLayout()

            Me.tpg001MSR010C120.ResumeLayout()
            Me.tpg034MSR010C120.ResumeLayout()
            Me.tpg047MSR010C120.ResumeLayout()
            Me.tpg061MSR010C120.ResumeLayout()
            Me.tab001MSR000C020.ResumeLayout()
            Me.ResumeLayout()

            ' The array order fixes the indexes used elsewhere: 0–3 are the AND/OR/NOT/DIFF
            ' diagrams, 4–5 the _2_ pair and 6–7 the _3_ pair, matching the literal indexes in
            ' rdo045MSR010C120_CheckedChanged.
            Dim clsBmp As New clsBmp

            Try
                'ビットマップ配列に図を格納
                aryBitmap = New Bitmap() {
                    clsBmp.getBmp(clsBmp.Enum_BmpType.MSR010C120_1_AND),
                    clsBmp.getBmp(clsBmp.Enum_BmpType.MSR010C120_1_OR),
                    clsBmp.getBmp(clsBmp.Enum_BmpType.MSR010C120_1_NOT),
                    clsBmp.getBmp(clsBmp.Enum_BmpType.MSR010C120_1_DIFF),
                    clsBmp.getBmp(clsBmp.Enum_BmpType.MSR010C120_2_1),
                    clsBmp.getBmp(clsBmp.Enum_BmpType.MSR010C120_2_2),
                    clsBmp.getBmp(clsBmp.Enum_BmpType.MSR010C120_3_1),
                    clsBmp.getBmp(clsBmp.Enum_BmpType.MSR010C120_3_2)}

            Finally
                clsBmp = Nothing

            End Try

            ' The shared setControl step runs only after the overlays and the bitmap cache are in
            ' place.
            setControl(Me, MSR000C010.ENUM_SET_CONTROL.ENUM_LOAD)

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)

        End Try

    End Sub

#End Region

#Region "フォームDisposed処理"

    ''' <summary>
    ''' Guarded because TopLevelControl can already be Nothing during disposal, in which case the
    ''' log call is skipped.
    ''' </summary>
    Private Sub MSR010C120_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not Me.TopLevelControl Is Nothing Then
            CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "MSR010C120_Disposed", "コントロール廃棄 START")
        End If

        Try

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)

        Finally
            ' Clearing the reference in Finally releases the cached diagrams whatever the Try
            ' block does.
            aryBitmap = Nothing

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' One handler serves three option buttons, and each puts its own caption into the A/B labels
    ''' over the diagram.
    ''' </summary>
    Private Sub rdo005MSR010C120_CheckedChanged(sender As Object, e As EventArgs) Handles _
        rdo005MSR010C120.CheckedChanged, _
        rdo006MSR010C120.CheckedChanged, _
        rdo007MSR010C120.CheckedChanged

        ' CheckedChanged fires for the button being cleared as well as the one being set, so only
        ' the newly checked button is processed.
        If DirectCast(sender, RadioButton).Checked = False Then
            Exit Sub
        End If
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "rdo005MSR010C120_CheckedChanged", "１タブ　ラジオボタン選択 START")

        Try

            ' Example: a button captioned X gives "Ａ（X）", "Ｂ（X）" and "Ａ（X）". lbl027 repeats A
            ' because it is the single label shown for NOT.
            lbl013MSR010C120.Text = String.Format("Ａ（{0}）", sender.text)
            lbl020MSR010C120.Text = String.Format("Ｂ（{0}）", sender.text)
            lbl027MSR010C120.Text = String.Format("Ａ（{0}）", sender.text)

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)

        End Try

    End Sub

    Private Sub rdo009MSR010C120_CheckedChanged(sender As Object, e As EventArgs) Handles _
        rdo009MSR010C120.CheckedChanged, _
        rdo010MSR010C120.CheckedChanged, _
        rdo011MSR010C120.CheckedChanged, _
        rdo012MSR010C120.CheckedChanged

        If DirectCast(sender, RadioButton).Checked = False Then
            Exit Sub
        End If
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "rdo005MSR010C120_CheckedChanged", "１タブ　ラジオボタン選択 START")

        ' Stays True except for NOT, which swaps the A/B pair for the single lbl027/pnl028 pair.
        Dim bln1Tab As Boolean = True
        Dim bitmapNum As ENUM_BITMAP_IDX
        Dim baseBackColor As Color = Color.FromArgb(255, 255, 192)

        Try

            Select Case sender.name
                Case rdo009MSR010C120.Name
                    bitmapNum = ENUM_BITMAP_IDX.TAB1_AND
                Case rdo010MSR010C120.Name
                    bitmapNum = ENUM_BITMAP_IDX.TAB1_OR
                Case rdo011MSR010C120.Name
                    bitmapNum = ENUM_BITMAP_IDX.TAB1_NOT
                    bln1Tab = False
                Case rdo012MSR010C120.Name
                    bitmapNum = ENUM_BITMAP_IDX.TAB1_DIFF
            End Select

            ' For NOT the A/B labels and panels are hidden and the centred pair is shown. AND, OR
            ' and DIFF show A and B.
            lbl013MSR010C120.Visible = bln1Tab
            pnl014MSR010C120.Visible = bln1Tab
            lbl020MSR010C120.Visible = bln1Tab
            pnl021MSR010C120.Visible = bln1Tab
            lbl027MSR010C120.Visible = Not bln1Tab
            pnl028MSR010C120.Visible = Not bln1Tab

            ' Panel A turns pink for OR and DIFF, panel B only for OR, and pnl028 never. For
            ' example, DIFF gives A pink and B light yellow.
            Select Case bitmapNum
                Case _
                    ENUM_BITMAP_IDX.TAB1_OR, _
                    ENUM_BITMAP_IDX.TAB1_DIFF
                    pnl014MSR010C120.BackColor = Color.FromArgb(239, 121, 206)
                Case Else
                    pnl014MSR010C120.BackColor = baseBackColor
            End Select

            ' IIf evaluates both color arguments and returns Object, which is converted back to
            ' Color on assignment.
            pnl021MSR010C120.BackColor = IIf( _
                bitmapNum = ENUM_BITMAP_IDX.TAB1_OR, _
                Color.FromArgb(239, 121, 206), _
                baseBackColor)
            pnl028MSR010C120.BackColor = baseBackColor

            ' bitmapNum indexes the array built in Load, so the ENUM_BITMAP_IDX values must line
            ' up with positions 0–3 there.
            pic003MSR010C120.Image = aryBitmap(bitmapNum)

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' Each of the two tabs has a pair of buttons. The checked one chooses between two cached
    ''' diagrams, and only that tab's picture box changes.
    ''' </summary>
    Private Sub rdo045MSR010C120_CheckedChanged(sender As Object, e As EventArgs) Handles _
        rdo045MSR010C120.CheckedChanged, _
        rdo046MSR010C120.CheckedChanged, _
        rdo058MSR010C120.CheckedChanged, _
        rdo059MSR010C120.CheckedChanged
        If DirectCast(sender, RadioButton).Checked = False Then
            Exit Sub
        End If
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "rdo005MSR010C120_CheckedChanged", "２／３タブ　ラジオボタン選択 START")

        Try

            Select Case sender.name
                Case rdo045MSR010C120.Name
                    pic036MSR010C120.Image = aryBitmap(4)

                Case rdo046MSR010C120.Name
                    pic036MSR010C120.Image = aryBitmap(5)

                Case rdo058MSR010C120.Name
                    pic049MSR010C120.Image = aryBitmap(6)

                Case rdo059MSR010C120.Name
                    pic049MSR010C120.Image = aryBitmap(7)
            End Select

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' Any of the four choices moves input focus to num076MSR010C120.
    ''' </summary>
    Private Sub rdo071MSR010C120_CheckedChanged(sender As Object, e As EventArgs) Handles _
        rdo071MSR010C120.CheckedChanged, _
        rdo072MSR010C120.CheckedChanged, _
        rdo073MSR010C120.CheckedChanged, _
        rdo074MSR010C120.CheckedChanged

        If DirectCast(sender, RadioButton).Checked = False Then
            Exit Sub
        End If
        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "rdo071MSR010C120_CheckedChanged", "４タブ　ラジオボタン選択 START")

        Try

            num076MSR010C120.Select()

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' Checks one search-result choice, and only when targetRdo is checked. It can add up to three
    ''' entries to the host form's error list without stopping, so several problems can be reported
    ''' together.
    ''' </summary>
    Private Overloads Sub _chkInput( _
        ByVal targetRdo As RadioButton, _
        ByVal chkRdo As RadioButton, _
        ByVal SearchNo As Integer)

        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "_chkInput", "検索条件設定有無チェック START")

        Try

            'チェック対象の検索条件が選択されている場合
            If targetRdo.Checked = True Then

                '検索条件で指定された下位階層のデータを出力対象として検索する指定なし場合はチェック無し
                If Not chkRdo Is Nothing AndAlso _
                    chkRdo.Checked = True Then
                    ' A checked chkRdo is reported as "same result". Passing Nothing for chkRdo
                    ' skips this check.
                    Call CType(Me.TopLevelControl, frmBase).addErrList("E0003", targetRdo.Name, "検索番号", {"同じ検索結果", "検索", Nothing})
                End If

                '指定された検索番号で検索した結果が存在しない場合
                If (CType(Me.TopLevelControl, MSR010F010).chkExist(getSearchNo(targetRdo.Name), True, False) = False) Then
                    ' The top-level form, which must be a MSR010F010 for this cast, is asked
                    ' through chkExist whether a result exists for the derived number. False adds
                    ' an error.
                    Call CType(Me.TopLevelControl, frmBase).addErrList("E0003", targetRdo.Name, "検索番号", {"検索結果が存在しない", "検索", Nothing})
                End If

                'チェック対象の組み合わせ検索結果と選択された検索結果が同じ検索番号の場合
                If getSearchNo(targetRdo.Name) = SearchNo Then
                    ' SearchNo is the number compared against. Choosing that same number is
                    ' reported with the same message as the chkRdo case.
                    Call CType(Me.TopLevelControl, frmBase).addErrList("E0003", targetRdo.Name, "検索番号", {"同じ検索結果", "検索", Nothing})
                End If

            End If

        Catch ex As Exception
            ' Exceptions are rethrown to the caller, unlike the event handlers, which report them
            ' through ErrorProc.
            Throw

        End Try

    End Sub

    Private Function getSearchNo(ByVal ctlName As String) As Integer

        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "getSearchNo", "検索番号取得 START")

        Try
            ' Characters 3–5 of the name are the numeric part, so "rdo017MSR010C120" gives 17. A
            ' name shorter than six characters, or one without digits there, throws, and the Catch
            ' rethrows.
            Dim intSearchNo As Integer = Integer.Parse(ctlName.Substring(3, 3))
            Select Case intSearchNo
                ' Each range covers five consecutive controls and maps them to 1–5. For example,
                ' 17 falls in 15–19 and returns 17 − 14 = 3, and 40 returns 40 − 37 = 3.
                Case 15 To 19
                    Return intSearchNo - 14
                Case 22 To 26
                    Return intSearchNo - 21
                Case 29 To 33
                    Return intSearchNo - 28
                Case 38 To 42
                    Return intSearchNo - 37
                Case 51 To 55
                    Return intSearchNo - 50
                Case 64 To 68
                    Return intSearchNo - 63
                ' Names outside all six ranges, such as rdo045, return 0, which lies outside the
                ' 1–5 that the ranges produce.
                Case Else
                    Return 0
            End Select

        Catch ex As Exception
            Throw

        End Try

    End Function

End Class
