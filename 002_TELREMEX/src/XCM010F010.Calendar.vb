' Shows a date-picking calendar and writes the chosen date back to a target control. The year and
' month combos are filled by setYearItem and setMonthItem. They feed dspCalendar, which lays out
' one grid of radio buttons for the selected month and one for the month before it. Checking a day
' button goes through selCalendarButton, which copies that button's Tag date into _Date. The
' confirm button, Enter on a day, F7 or a double-click then runs UpdProc, which pushes _Date into
' _Ctl.DateValue and closes the form, while arrow keys move the check between the two grids
' through setAllowEnable.
Imports System.Globalization

Partial Public Class XCM010F010
    Inherits XCM000F010

#Region "変数設定"

#End Region

#Region "コントロールイベント"
    ''' <summary>
    ''' 確定ボタン押下
    ''' </summary>
    Private Sub btn004XCM000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn004XCM000F010.Click
        ' Exceptions from UpdProc are handed to ErrorProc here rather than propagating out of the
        ' click event.
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "確定ボタンクリック Start")
        Try

            '確定処理
            Call UpdProc()

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタン押下
    ''' </summary>
    Private Sub btn005XCM000F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn005XCM000F010.Click
        ' Closes without running UpdProc, so _Ctl.DateValue is left as it was.
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "閉じるボタンクリック Start")
        Try

            '終了
            MyBase.EndProc()

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 年コンボ選択
    ''' </summary>
    Private Sub cmb004XCM010F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb004XCM010F010.SelectedIndexChanged
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "年コンボ選択 Start")
        Try
            ' Redraws both grids for the new year, using the month combo's current Key. The year
            ' and month buttons below reach this handler by changing SelectedIndex, except where
            ' they detach it on purpose.
            dspCalendar(cmb004XCM010F010.SelectedValue, cmb008XCM010F010.SelectedValue)

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 前年ボタン押下
    ''' </summary>
    Private Sub btn003XCM010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn003XCM010F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "前年ボタンクリック Start")
        Try
            ' Index 0 holds DATE_MIN.Year, so the button stops there. The index change raises the
            ' year combo's SelectedIndexChanged, which redraws the calendar.
            If cmb004XCM010F010.SelectedIndex > 0 Then
                '選択しているインデックスがゼロより大きい場合
                cmb004XCM010F010.SelectedIndex -= 1
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 次年ボタン押下
    ''' </summary>
    Private Sub btn005XCM010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn005XCM010F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "次年ボタンクリック Start")
        Try
            ' The last item holds DATE_MAX.Year, so the button stops there; the index change
            ' triggers the redraw.
            If cmb004XCM010F010.SelectedIndex < cmb004XCM010F010.Items.Count - 1 Then
                '選択しているインデックスが最後の年より小さい場合
                cmb004XCM010F010.SelectedIndex += 1
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 月コンボ選択
    ''' </summary>
    Private Sub cmb008XCM010F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb008XCM010F010.SelectedIndexChanged
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "月コンボ選択処理 Start")
        Try
            ' SelectedValue is the integer month Key, 1 to 12, bound in setMonthItem.
            dspCalendar(cmb004XCM010F010.SelectedValue, cmb008XCM010F010.SelectedValue)

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 前月ボタン押下
    ''' </summary>
    Private Sub btn007XCM010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn007XCM010F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "前月ボタンクリック Start")
        Dim iDate As New DateTime
        Try

            ' Builds the first day of the shown month from the combo Keys. If the first day of the
            ' month before it is on or before DATE_MIN, the button does nothing.
            iDate = New DateTime(cmb004XCM010F010.SelectedValue, cmb008XCM010F010.SelectedValue, 1)
            If DateAdd(DateInterval.Month, -1, iDate) <= DATE_MIN Then
                Exit Sub
            End If

            ' January wraps to December of the previous year. The year handler is detached so that
            ' changing the year alone does not redraw January of the earlier year; setting the
            ' month to its last item then redraws once. Example: 2020/01 becomes 2019/12 with a
            ' single dspCalendar call. In January of the first listed year nothing changes.
            If cmb008XCM010F010.SelectedIndex <= 0 Then
                If cmb004XCM010F010.SelectedIndex > 0 Then
                    RemoveHandler cmb004XCM010F010.SelectedIndexChanged, AddressOf cmb004XCM010F010_SelectedIndexChanged
                    cmb004XCM010F010.SelectedIndex -= 1
                    AddHandler cmb004XCM010F010.SelectedIndexChanged, AddressOf cmb004XCM010F010_SelectedIndexChanged
                    cmb008XCM010F010.SelectedIndex = cmb008XCM010F010.Items.Count - 1
                End If
            Else
                ' Any other month just steps back one item, and the month handler redraws.
                cmb008XCM010F010.SelectedIndex -= 1
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            iDate = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 次月ボタン押下
    ''' </summary>
    Private Sub btn009XCM010F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn009XCM010F010.Click
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "次月ボタンクリック Start")
        Try

            ' December wraps to January of the next year in the same way: the year changes with
            ' its handler detached, then setting the month to index 0 triggers the single redraw.
            ' December of the last listed year stays where it is.
            If cmb008XCM010F010.SelectedIndex < cmb008XCM010F010.Items.Count - 1 Then
                cmb008XCM010F010.SelectedIndex += 1
            Else
                If cmb004XCM010F010.SelectedIndex < cmb004XCM010F010.Items.Count - 1 Then
                    RemoveHandler cmb004XCM010F010.SelectedIndexChanged, AddressOf cmb004XCM010F010_SelectedIndexChanged
                    cmb004XCM010F010.SelectedIndex += 1
                    AddHandler cmb004XCM010F010.SelectedIndexChanged, AddressOf cmb004XCM010F010_SelectedIndexChanged
                    cmb008XCM010F010.SelectedIndex = 0
                End If
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys on the previous-month grid. That grid is the active list and the current-month
    ''' grid is the fallback. prvFlg True lets a Right move past the grid's last usable day continue
    ''' into the current month.
    ''' </summary>
    Private Sub rdoPrvOnAllowKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs) _
           Handles rdo025XCM010F010.OnAllowKeyDown _
                 , rdo026XCM010F010.OnAllowKeyDown _
                 , rdo027XCM010F010.OnAllowKeyDown _
                 , rdo028XCM010F010.OnAllowKeyDown _
                 , rdo029XCM010F010.OnAllowKeyDown _
                 , rdo030XCM010F010.OnAllowKeyDown _
                 , rdo031XCM010F010.OnAllowKeyDown _
                 , rdo032XCM010F010.OnAllowKeyDown _
                 , rdo033XCM010F010.OnAllowKeyDown _
                 , rdo034XCM010F010.OnAllowKeyDown _
                 , rdo035XCM010F010.OnAllowKeyDown _
                 , rdo036XCM010F010.OnAllowKeyDown _
                 , rdo037XCM010F010.OnAllowKeyDown _
                 , rdo038XCM010F010.OnAllowKeyDown _
                 , rdo039XCM010F010.OnAllowKeyDown _
                 , rdo040XCM010F010.OnAllowKeyDown _
                 , rdo041XCM010F010.OnAllowKeyDown _
                 , rdo042XCM010F010.OnAllowKeyDown _
                 , rdo043XCM010F010.OnAllowKeyDown _
                 , rdo044XCM010F010.OnAllowKeyDown _
                 , rdo045XCM010F010.OnAllowKeyDown _
                 , rdo046XCM010F010.OnAllowKeyDown _
                 , rdo047XCM010F010.OnAllowKeyDown _
                 , rdo048XCM010F010.OnAllowKeyDown _
                 , rdo049XCM010F010.OnAllowKeyDown _
                 , rdo050XCM010F010.OnAllowKeyDown _
                 , rdo051XCM010F010.OnAllowKeyDown _
                 , rdo052XCM010F010.OnAllowKeyDown _
                 , rdo053XCM010F010.OnAllowKeyDown _
                 , rdo054XCM010F010.OnAllowKeyDown _
                 , rdo055XCM010F010.OnAllowKeyDown _
                 , rdo056XCM010F010.OnAllowKeyDown _
                 , rdo057XCM010F010.OnAllowKeyDown _
                 , rdo058XCM010F010.OnAllowKeyDown _
                 , rdo059XCM010F010.OnAllowKeyDown _
                 , rdo060XCM010F010.OnAllowKeyDown _
                 , rdo061XCM010F010.OnAllowKeyDown _
                 , rdo062XCM010F010.OnAllowKeyDown _
                 , rdo063XCM010F010.OnAllowKeyDown _
                 , rdo064XCM010F010.OnAllowKeyDown
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "前月矢印キーイベント START")
        Try
            setAllowEnable(e, PrvMonthBtn, NowMonthBtn, True)

        Catch ex As Exception
            ' Errors are rethrown here instead of going to ErrorProc as in the click handlers
            ' above.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of rdoPrvOnAllowKeyDown for the current-month grid. prvFlg False lets a Left move
    ''' before the first usable day step back into the previous-month grid.
    ''' </summary>
    Private Sub rdoNowOnAllowKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs) _
               Handles rdo065XCM010F010.OnAllowKeyDown _
                     , rdo066XCM010F010.OnAllowKeyDown _
                     , rdo067XCM010F010.OnAllowKeyDown _
                     , rdo068XCM010F010.OnAllowKeyDown _
                     , rdo069XCM010F010.OnAllowKeyDown _
                     , rdo070XCM010F010.OnAllowKeyDown _
                     , rdo071XCM010F010.OnAllowKeyDown _
                     , rdo072XCM010F010.OnAllowKeyDown _
                     , rdo073XCM010F010.OnAllowKeyDown _
                     , rdo074XCM010F010.OnAllowKeyDown _
                     , rdo075XCM010F010.OnAllowKeyDown _
                     , rdo076XCM010F010.OnAllowKeyDown _
                     , rdo077XCM010F010.OnAllowKeyDown _
                     , rdo078XCM010F010.OnAllowKeyDown _
                     , rdo079XCM010F010.OnAllowKeyDown _
                     , rdo080XCM010F010.OnAllowKeyDown _
                     , rdo081XCM010F010.OnAllowKeyDown _
                     , rdo082XCM010F010.OnAllowKeyDown _
                     , rdo083XCM010F010.OnAllowKeyDown _
                     , rdo084XCM010F010.OnAllowKeyDown _
                     , rdo085XCM010F010.OnAllowKeyDown _
                     , rdo086XCM010F010.OnAllowKeyDown _
                     , rdo087XCM010F010.OnAllowKeyDown _
                     , rdo088XCM010F010.OnAllowKeyDown _
                     , rdo089XCM010F010.OnAllowKeyDown _
                     , rdo090XCM010F010.OnAllowKeyDown _
                     , rdo091XCM010F010.OnAllowKeyDown _
                     , rdo092XCM010F010.OnAllowKeyDown _
                     , rdo093XCM010F010.OnAllowKeyDown _
                     , rdo094XCM010F010.OnAllowKeyDown _
                     , rdo095XCM010F010.OnAllowKeyDown _
                     , rdo096XCM010F010.OnAllowKeyDown _
                     , rdo097XCM010F010.OnAllowKeyDown _
                     , rdo098XCM010F010.OnAllowKeyDown _
                     , rdo099XCM010F010.OnAllowKeyDown _
                     , rdo100XCM010F010.OnAllowKeyDown _
                     , rdo101XCM010F010.OnAllowKeyDown _
                     , rdo102XCM010F010.OnAllowKeyDown _
                     , rdo103XCM010F010.OnAllowKeyDown _
                     , rdo104XCM010F010.OnAllowKeyDown
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "当月矢印キーイベント START")
        Try
            setAllowEnable(e, NowMonthBtn, PrvMonthBtn, False)

        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "内部関数"
    ''' <summary>
    ''' 年選択コンボ
    ''' </summary>
    Private Sub setYearItem()
        ' Builds one entry per year from DATE_MIN.Year to DATE_MAX.Year, keyed by the integer
        ' year, with the Japanese era shown beside it.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "年選択コンボ設定 Start")

        Dim aList As ArrayList = Nothing
        Dim iCul As CultureInfo
        Dim de As DictionaryEntry = Nothing
        Dim jp As JapaneseCalendar = Nothing
        Dim iDate As New DateTime

        Try
            jp = New JapaneseCalendar
            aList = New ArrayList
            iCul = New CultureInfo("ja-JP", True)
            ' A CultureInfo made with New is writable, so its calendar can be replaced. Once it is
            ' JapaneseCalendar, DateTimeFormat.Calendar.GetYear returns the era year instead of
            ' the Gregorian year.
            iCul.DateTimeFormat.Calendar = New JapaneseCalendar

            '年
            For i As Integer = DATE_MIN.Year To DATE_MAX.Year
                Try
                    de = New DictionaryEntry
                    ' The era is read at 31 December, so a year in which the era changed is
                    ' labelled with the later era. Example: 1989 gives Key 1989 and Value
                    ' "1989(平成01)", because 31 Dec 1989 is Heisei year 1.
                    iDate = New DateTime(i, 12, 31)

                    de.Key = i
                    de.Value = i.ToString + "(" + iCul.DateTimeFormat.GetEraName(jp.GetEra(iDate)) + iCul.DateTimeFormat.Calendar.GetYear(iDate).ToString("00") + ")"
                    '内部リストに追加・・・
                    aList.Add(de)
                Catch ex As Exception
                    Throw
                Finally
                    de = Nothing
                    iDate = Nothing
                End Try

            Next

            With cmb004XCM010F010
                ' The combo is bound to a shallow copy of the list, so dropping aList afterwards
                ' does not empty the combo. Key becomes SelectedValue and Value is the displayed
                ' text.
                .DataSource = aList.Clone
                .ValueMember = "Key"
                .DisplayMember = "Value"
            End With
        Catch ex As Exception
            Throw
        Finally
            aList = Nothing
            iCul = Nothing
            jp = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 月選択コンボ（2桁表示)
    ''' </summary>
    Private Sub setMonthItem()
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "月選択コンボ設定 Start")

        Dim aList As ArrayList = Nothing
        Dim de As DictionaryEntry
        Dim i As Integer

        Try
            ' Keys run from 1 to 12 with two-digit text, so month 3 displays as "03" and
            ' SelectedValue returns 3.
            aList = New ArrayList

            '月
            For i = 1 To 12

                de = New DictionaryEntry
                de.Key = i
                de.Value = i.ToString("00")

                '内部リストに追加・・・
                aList.Add(de)

            Next
            With cmb008XCM010F010
                ' Binding a Clone matters here because the Finally block calls Clear on aList.
                ' Bound directly, the combo would lose all twelve items.
                .DataSource = aList.Clone
                .ValueMember = "Key"
                .DisplayMember = "Value"
            End With
        Catch ex As Exception
            Throw
        Finally
            If aList IsNot Nothing Then
                aList.Clear()
            End If
            aList = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' カレンダー表示
    ''' </summary>
    ''' <param name="pYear">表示年</param>
    ''' <param name="pMonth">表示月</param>
    ''' <remarks></remarks>
    Private Sub dspCalendar(ByVal pYear As Integer _
                            , ByVal pMonth As Integer _
                            )
        ' Grid cell i shows day i - DayOfWeek(first of month) + 1. Column 0 is therefore Sunday,
        ' and each grid starts on the row holding day 1.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "カレンダー表示 Start")

        Dim iCul As CultureInfo
        Dim iJpCal As New JapaneseCalendar
        Dim iDate As DateTime
        Dim dtmNxt As DateTime
        Dim dtmStr As DateTime
        Dim strGengo As String

        Try
            'コントロールのレイアウトロジックを解除
            SuspendLayout()

            '当月
            iDate = New DateTime(pYear, pMonth, 1)
            dtmNxt = iDate
            ' A cell is shown only when it falls inside the month and its date is not before
            ' DATE_MIN. Example: a 30-day month starting on Wednesday (DayOfWeek 3) hides cells 0
            ' to 2. It shows day 1 at cell 3 and day 30 at cell 32, and hides cell 33 onward
            ' because 3 + 30 <= 33.
            For i As Integer = 0 To NowMonthBtn.GetUpperBound(0)

                Dim tgrCtls() As Control = Me.Controls.Find(NowMonthBtn(i), True)
                If tgrCtls IsNot Nothing Then

                    ' Find searches child containers too, and the first match is treated as a
                    ' RadioButton.
                    Dim dtb As RadioButton = tgrCtls(0)

                    'その月にない日付はボタンを使用不可
                    '表示補正日付がn)月のどの曜日に該当するか
                    If DATE_MIN > DateAdd(DateInterval.Day, i - iDate.DayOfWeek, iDate) _
                        OrElse i < iDate.DayOfWeek _
                        OrElse iDate.DayOfWeek + DateTime.DaysInMonth(pYear, pMonth) <= i _
                    Then
                        '非表示にする
                        'ボタンを使用不可にする
                        dtb.Enabled = False
                        dtb.Visible = False

                        ' Clearing Text and Tag keeps a hidden cell from showing a stale day or
                        ' passing an old date to selCalendarButton. Unchecking it raises
                        ' CheckedChanged, which restores its colours.
                        dtb.Text = Nothing
                        dtb.Tag = Nothing
                        dtb.Checked = False
                    Else
                        '使用可にする
                        dtb.Enabled = True
                        dtb.Visible = True

                        'ボタンにテキストを設定
                        dtb.Text = (i - iDate.DayOfWeek + 1).ToString()

                        'ボタンに値を設定
                        dtb.Tag = DateAdd(DateInterval.Day, i - iDate.DayOfWeek, iDate)
                        ' The button whose date equals _Date is checked and focused. This raises
                        ' CheckedChanged, so selCalendarButton stores the same date again and
                        ' applies the highlight; every other shown button is unchecked.
                        If _Date = DateAdd(DateInterval.Day, i - iDate.DayOfWeek, iDate) Then
                            'ボタンにテキストを設定
                            dtb.Checked = True
                            dtb.Focus()
                        Else
                            dtb.Checked = False
                        End If
                    End If
                    dtb = Nothing
                End If
            Next

            '前月
            dtmStr = iDate.AddMonths(-1)
            ' The previous-month grid follows the same cell rule using dtmStr, the first day of
            ' the month before pMonth. AddMonths(-1) on 1 January gives 1 December of the year
            ' before.
            For i As Integer = 0 To PrvMonthBtn.GetUpperBound(0)

                Dim tgrCtls() As Control = Me.Controls.Find(PrvMonthBtn(i), True)
                If tgrCtls IsNot Nothing Then

                    Dim dtb As RadioButton = tgrCtls(0)

                    'その月にない日付はボタンを使用不可
                    '表示補正日付がm)月のどの曜日に該当するか
                    If DATE_MIN > DateAdd(DateInterval.Day, i - dtmStr.DayOfWeek, dtmStr) _
                        OrElse i < dtmStr.DayOfWeek _
                        OrElse dtmStr.DayOfWeek + DateTime.DaysInMonth(dtmStr.Year, dtmStr.Month) <= i _
                    Then
                        '非表示にする
                        'ボタンを使用不可にする
                        dtb.Enabled = False
                        dtb.Visible = False

                        dtb.Text = Nothing
                        dtb.Tag = Nothing
                        dtb.Checked = False
                    Else
                        '使用可にする
                        dtb.Enabled = True
                        dtb.Visible = True

                        'ボタンにテキストを設定
                        dtb.Text = (i - dtmStr.DayOfWeek + 1).ToString()

                        'ボタンに値を設定
                        dtb.Tag = DateAdd(DateInterval.Day, i - dtmStr.DayOfWeek, dtmStr)
                        ' Each cell across both grids carries a distinct date, so at most one
                        ' button is checked. If _Date falls in the previous month, focus ends up
                        ' in this grid.
                        If _Date = DateAdd(DateInterval.Day, i - dtmStr.DayOfWeek, dtmStr) Then
                            'ボタンにテキストを設定
                            dtb.Checked = True
                            dtb.Focus()
                        Else
                            dtb.Checked = False
                        End If
                    End If
                    dtb = Nothing
                End If

            Next

            '元号・年文字列設定
            iCul = New CultureInfo("ja-JP", True)
            iCul.DateTimeFormat.Calendar = New JapaneseCalendar

            '前月の末日で判定
            dtmStr = DateAdd(DateInterval.Day, DateTime.DaysInMonth(dtmStr.Year, dtmStr.Month) - 1, dtmStr)

            ' dtmStr now holds the last day of the previous month, so the era, year and month in
            ' the label are those of the previous month. Example: pYear 2000 and pMonth 1 give
            ' "1999(平成11)年12月".
            strGengo = Nothing
            '「元号＋年」を表示用にセット
            Try
                strGengo = iCul.DateTimeFormat.GetEraName(iJpCal.GetEra(dtmStr)) _
                     + iCul.DateTimeFormat.Calendar.GetYear(dtmStr).ToString("00")
            Catch ex As Exception
                ' GetEra raises for dates outside JapaneseCalendar's supported range. Six spaces
                ' then stand in for the era and year, and the label still shows the Gregorian year
                ' and month.
                strGengo = Space(6)
            End Try
            With lbl002XCM010F010
                '年月ラベルの表示
                .Text = dtmStr.Year.ToString _
                    + "(" + strGengo + ")" + "年" _
                    + dtmStr.Month.ToString("00") + "月"
            End With
        Catch ex As Exception
            Throw
        Finally
            ' ResumeLayout runs in this Finally, so an exception while drawing does not leave the
            ' form's layout suspended.
            iDate = Nothing
            iCul = Nothing
            iJpCal = Nothing

            'コントロールのレイアウトロジックを再開
            ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' 確定処理
    ''' </summary>
    Private Sub UpdProc()
        ' Commits the selection. _de pairs the target control with the date, _Ctl.DateValue
        ' receives _Date, and then the base EndProc closes the form. In this file _Date changes
        ' only in selCalendarButton.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "確定処理 Start")
        Try
            _de = New DictionaryEntry
            With _de
                .Key = _Ctl 'コントロール保持
                .Value = _Date '日付
            End With

            _Ctl.DateValue = _Date '値を保持

            MyBase.EndProc() '画面終了

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' カレンダー表示用のラジオボタンにイベントハンドラの設定を行う.
    ''' </summary>
    Private Sub setHandler()
        ' Attaches CheckedChanged and DoubleClick handlers to each button named in NowMonthBtn and
        ' PrvMonthBtn. Each call adds another copy of both handlers, so a second call makes every
        ' event run its handler twice.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "日付ラジオボタンクリック Start")

        Try

            For i As Integer = 0 To NowMonthBtn.GetUpperBound(0)
                Dim tgrCtls() As Control = Me.Controls.Find(NowMonthBtn(i), True)
                If tgrCtls IsNot Nothing Then
                    AddHandler CType(tgrCtls(0), RadioButton).CheckedChanged, AddressOf hdlCheckedChanged
                    ' The same control is cast to both RadioButton and BT_RadioButton, so every
                    ' named day button has to be a BT_RadioButton.
                    AddHandler CType(tgrCtls(0), BT_RadioButton).DoubleClick, AddressOf hdlDoubleClick

                End If
            Next

            For i As Integer = 0 To PrvMonthBtn.GetUpperBound(0)
                Dim tgrCtls() As Control = Me.Controls.Find(PrvMonthBtn(i), True)
                If tgrCtls IsNot Nothing Then
                    AddHandler CType(tgrCtls(0), RadioButton).CheckedChanged, AddressOf hdlCheckedChanged
                    AddHandler CType(tgrCtls(0), BT_RadioButton).DoubleClick, AddressOf hdlDoubleClick
                End If
            Next

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs for both sides of a check change, since the newly checked button and the one losing its
    ''' check each raise CheckedChanged.
    ''' </summary>
    Private Sub hdlCheckedChanged(ByVal sender As Object,
                          ByVal e As System.EventArgs)
        '各日付ラジオボタンのチェックイベント
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "日付ラジオボタンクリック Start")

        Try
            selCalendarButton(sender)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' A double-click selects the day and confirms at once, closing the form with that date.
    ''' </summary>
    Private Sub hdlDoubleClick(ByVal sender As Object,
                           ByVal e As System.EventArgs)
        '日付ボタンのダブルクリックイベント
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "日付ラジオボタンダブルクリック Start")

        Try

            selCalendarButton(sender)
            UpdProc()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Only a checked button changes _Date, reading the DateTime that dspCalendar stored in its
    ''' Tag. An unchecked button only gets its normal colours back.
    ''' </summary>
    Private Sub selCalendarButton(ByVal sender As Object)
        '選択されている日付ボタンから値を取得する

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "日付ボタンクリック Start")
        ' This local is never assigned, so it stays the empty Color. Assigning it to BackColor,
        ' together with UseVisualStyleBackColor, returns the button to its default look.
        Dim myDefaultButtonBackColor As Color
        Try
            If CType(sender, RadioButton).Checked = True Then
                _Date = CType(sender, RadioButton).Tag
                CType(sender, RadioButton).BackColor = SystemColors.ActiveCaption
                CType(sender, RadioButton).ForeColor = Color.White
            Else
                CType(sender, RadioButton).BackColor = myDefaultButtonBackColor
                CType(sender, RadioButton).ForeColor = Color.Black '文字色
                CType(sender, RadioButton).UseVisualStyleBackColor = True
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 表示されている日付で矢印キーをクリックしたときの処理
    ''' </summary>
    ''' <param name="e">イベント引数</param>
    ''' <param name="rdoNmStrActive">アクティブな時の日時ボタン名リスト</param>
    ''' <param name="rdoNmStrSub">代替の日時ボタン名リスト時</param>
    ''' <param name="prvFlg">前月有かどうか(月のカレンダーチェンジ時の場所）</param>
    ''' <remarks></remarks>
    Private Sub setAllowEnable(ByVal e As System.Windows.Forms.KeyEventArgs _
                               , ByVal rdoNmStrActive() As String _
                               , ByVal rdoNmStrSub() As String _
                               , ByVal prvFlg As Boolean _
                               )
        ' Moves the check within rdoNmStrActive according to the arrow key. When the target cell
        ' is off the grid, missing, hidden or disabled, it looks for a fallback in rdoNmStrSub
        ' instead.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "日付で矢印キーをクリックしたときの処理 START")

        Dim targetIndex As Integer = -1
        Dim iInc As Integer = 0
        Dim Ctls() As Control = Nothing '条件に該当するコントロール検索の為の変数
        Dim inRange As Boolean
        ' With start 1, end 0 and step 1, the fallback loop below runs zero times unless one of
        ' the Left or Right crossing cases overrides these values.
        Dim iSta As Integer = 1
        Dim iEnd As Integer = 0
        Dim iInc0 As Integer = 1 '抑止用増分

        ' The grids are laid out in rows of seven, one column per weekday.
        Const A_Next As Integer = 7

        Try
            ' targetIndex is -1 when the focused control is not in the active list. Left and Right step
            ' one day, and Up and Down step one week row of 7. Other keys leave iInc at 0.
            targetIndex = Array.IndexOf(rdoNmStrActive, Me.ActiveControl.Name)

            Select Case e.KeyCode
                Case Keys.Left
                    iInc = (-1)
                Case Keys.Right
                    iInc = (+1)
                Case Keys.Up
                    iInc = (-A_Next)
                Case Keys.Down
                    iInc = (+A_Next)
            End Select
            targetIndex = targetIndex + iInc

            ' Example: on cell 3, Up gives a target of -4, which is out of range. No control is
            ' looked up and Ctls stays Nothing.
            If (0 <= targetIndex AndAlso targetIndex <= rdoNmStrActive.GetUpperBound(0)) Then
                inRange = True
            Else
                inRange = False
            End If

            If inRange Then

                Ctls = Me.Controls.Find(rdoNmStrActive(targetIndex), True)
            Else
                'prevFlg==true 条件に一致してなければ、カレンダー切替
                'prevFlg==false 条件に一致してなければ、その他のラジオボタン  
            End If

            ' A blank cell, outside the month or before DATE_MIN, is treated like a missing cell,
            ' so moving into it starts the fallback.
            If Ctls Is Nothing OrElse Ctls.Length <= 0 Then
                'コントロールが見つからない場合はコントロールに値を設定
            Else
                If Not Ctls(0).Enabled OrElse Not Ctls(0).Visible Then
                    'コントロールがUseできない場合はコントロールに値を設定
                    Ctls = Nothing
                End If
            End If

            Dim rslt As Boolean

            ' rslt is always True here, so the tests reduce to Left in the current-month grid or
            ' Right in the previous-month grid. The first case scans the previous-month grid
            ' backward from its last cell; the second scans the current-month grid forward from
            ' cell 0. Either way the nearest usable day is picked. Up or Down past an edge keeps
            ' the zero-pass loop, so nothing moves.
            If Ctls Is Nothing Then
                rslt = True
                Dim subIndex As Integer
                If rslt = (e.KeyCode = Keys.Left) AndAlso prvFlg = False Then '最初に行き過ぎ
                    iSta = rdoNmStrSub.GetUpperBound(0)
                    iEnd = 0
                    iInc0 = (-1)

                ElseIf rslt = (e.KeyCode = Keys.Right) AndAlso prvFlg = True Then '最初に行き過ぎ
                    iSta = 0
                    iEnd = rdoNmStrSub.GetUpperBound(0)
                    iInc0 = (+1)

                Else
                    '上下オーバーはありえない
                End If

                ' If no usable button turns up, the loop ends with Ctls holding the last unusable
                ' match, and the final check skips it.
                For subIndex = iSta To iEnd Step iInc0
                    Ctls = Me.Controls.Find(rdoNmStrSub(subIndex), True)

                    If Ctls Is Nothing OrElse Ctls.Length <= 0 Then
                        'コントロールが見つからない場合はコントロールに値を設定
                    Else
                        If (Ctls(0).Enabled AndAlso Ctls(0).Visible) Then
                            'コントロールがUseできる場合は
                            Exit For
                        Else
                        End If
                    End If
                Next
            End If

            If Ctls Is Nothing OrElse Ctls.Length <= 0 Then
                'コントロールが見つからない場合はコントロールに値を設定
            Else
                ' Checking the target raises CheckedChanged, so selCalendarButton stores its date
                ' and recolours it. Select moves focus there so the next arrow key starts from
                ' this button.
                If (Ctls(0).Enabled AndAlso Ctls(0).Visible) Then
                    CType(Ctls(0), BT_RadioButton).Checked = True
                    CType(Ctls(0), BT_RadioButton).Select()
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            Ctls = Nothing
        End Try
    End Sub

#End Region

#Region "オーバーライド"
    ''' <summary>
    ''' ENTERキー押下時処理
    ''' </summary>    
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        Try
            ' Enter confirms only when focus is on a day button and does nothing here otherwise;
            ' True is returned either way.
            If TypeOf Me.ActiveControl Is BT_RadioButton Then
                log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "ENTERキー押下 Start")
                Call UpdProc()
            End If
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Ｆ７ボタン押下時処理
    ''' </summary>    
    ''' <remarks></remarks>
    Public Overrides Function F7KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "Ｆ７キー押下 Start")

        ' The base F7 handling runs first, then the shown date is confirmed and the form closes.
        Try

            'F7処理呼び出し
            MyBase.F7KeyProc()

            '確定処理
            Call UpdProc()

        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Ｆ12ボタン押下時処理
    ''' </summary>    
    ''' <remarks></remarks>
    Public Overrides Function F12KeyProc() As Boolean
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "Ｆ１２キー押下 Start")

        ' Closes after the base F12 handling without calling UpdProc, so the target control's date
        ' is left unchanged.
        Try

            'F12処理呼び出し
            MyBase.F12KeyProc()

            '終了
            MyBase.EndProc()

        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function
#End Region

End Class
