' Shows a calendar form that starts from a given date (or today) and hands the _de value back to
' its owner form when it closes. The constructors store the start date and the BT_Date control and
' clear _de. Load fills the year and month combo boxes while their change handlers are detached.
' Shown selects the start year and month, re-attaches the handlers, and draws the calendar.
' Closing sets the close flag and passes _de to the owner's backCalendar.
Imports System.Reflection
Imports TELREMEX.clsSysMst

Partial Public Class XCM010F010
    Inherits TELREMEX.XCM000F010

#Region "変数定義"
    ''当月ボタン
    Private NowMonthBtn As String() = {"rdo067XCM010F010", "rdo068XCM010F010", "rdo069XCM010F010", "rdo070XCM010F010", "rdo071XCM010F010", "rdo072XCM010F010", "rdo073XCM010F010", _
                                       "rdo074XCM010F010", "rdo075XCM010F010", "rdo076XCM010F010", "rdo077XCM010F010", "rdo078XCM010F010", "rdo079XCM010F010", "rdo080XCM010F010", _
                                       "rdo081XCM010F010", "rdo082XCM010F010", "rdo083XCM010F010", "rdo084XCM010F010", "rdo085XCM010F010", "rdo086XCM010F010", "rdo087XCM010F010", _
                                       "rdo088XCM010F010", "rdo089XCM010F010", "rdo090XCM010F010", "rdo091XCM010F010", "rdo092XCM010F010", "rdo093XCM010F010", "rdo094XCM010F010", _
                                       "rdo095XCM010F010", "rdo096XCM010F010", "rdo097XCM010F010", "rdo098XCM010F010", "rdo099XCM010F010", "rdo100XCM010F010", "rdo101XCM010F010", _
                                       "rdo102XCM010F010", "rdo103XCM010F010", "rdo104XCM010F010", "rdo105XCM010F010", "rdo106XCM010F010", "rdo107XCM010F010", "rdo108XCM010F010"}

    ''前月ボタン
    Private PrvMonthBtn As String() = {"rdo025XCM010F010", "rdo026XCM010F010", "rdo027XCM010F010", "rdo028XCM010F010", "rdo029XCM010F010", "rdo030XCM010F010", "rdo031XCM010F010", _
                                       "rdo032XCM010F010", "rdo033XCM010F010", "rdo034XCM010F010", "rdo035XCM010F010", "rdo036XCM010F010", "rdo037XCM010F010", "rdo038XCM010F010", _
                                       "rdo039XCM010F010", "rdo040XCM010F010", "rdo041XCM010F010", "rdo042XCM010F010", "rdo043XCM010F010", "rdo044XCM010F010", "rdo045XCM010F010", _
                                       "rdo046XCM010F010", "rdo047XCM010F010", "rdo048XCM010F010", "rdo049XCM010F010", "rdo050XCM010F010", "rdo051XCM010F010", "rdo052XCM010F010", _
                                       "rdo053XCM010F010", "rdo054XCM010F010", "rdo055XCM010F010", "rdo056XCM010F010", "rdo057XCM010F010", "rdo058XCM010F010", "rdo059XCM010F010", _
                                       "rdo060XCM010F010", "rdo061XCM010F010", "rdo062XCM010F010", "rdo063XCM010F010", "rdo064XCM010F010", "rdo065XCM010F010", "rdo066XCM010F010"}

    ''日付

    ''コントロール

    ''ディクショナリ

#End Region


#Region "プロパティ定義"

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pCtl As BT_Date)
        ' Cleared first, so a form closed without any change to _de passes Nothing to the owner's
        ' backCalendar.
        _de = Nothing

        '' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ''初期化
        _Date = Today
        ' _Date falls back to today's date because this overload takes no date; the combos and the
        ' first calendar draw use its year and month.
        _Ctl = pCtl
    End Sub

    ''' <summary>
    '''  コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pDate As Date, ByVal pCtl As BT_Date)
        ' Same reset as the other constructor, so both overloads start with _de empty.
        _de = Nothing

        '' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ''初期化
        _Date = pDate
        ' Only the starting date differs from the other constructor; the stored control is kept
        ' the same way.
        _Ctl = pCtl
    End Sub

#End Region

#Region "各イベント"

    ''' <summary>
    ''' ロード時イベント
    ''' </summary>
    Private Sub XCM010F010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'ログメッセージ
        log(logLevel.NRM, MethodBase.GetCurrentMethod.Name, "カレンダー画面＿初期設定 Start")

        ' Any exception while the combos are being filled goes to ErrorProc with True, and Load
        ' does not rethrow it.
        Try

            'イベントをリムーブ
            RemoveHandler cmb004XCM010F010.SelectedIndexChanged, AddressOf cmb004XCM010F010_SelectedIndexChanged
            ' Detaching a handler that is not attached does nothing, so this is harmless. It keeps
            ' filling the items from running the change handlers.
            RemoveHandler cmb008XCM010F010.SelectedIndexChanged, AddressOf cmb008XCM010F010_SelectedIndexChanged

            '年項目と月項目を設定
            setYearItem()
            ' The combos need their items before Shown can set SelectedValue to the start year and
            ' month.
            setMonthItem()

            'EXCEPTION発生した場合
        Catch ex As Exception

            'エラー処理
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 表示時イベント
    ''' </summary>
    Private Sub XCM010F010_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        'ログメッセージ
        log(logLevel.NRM, MethodBase.GetCurrentMethod.Name, "カレンダー画面＿初期表示 Start")

        ' setHandler runs before the values are assigned. The combo change handlers are attached
        ' only after that.
        Try

            'イベントを設定
            setHandler()

            '年月の値を設定
            cmb004XCM010F010.SelectedValue = _Date.Year
            ' Both values are set while the change handlers are still detached. Otherwise the
            ' calendar could be redrawn once per combo before dspCalendar below draws it for the
            ' whole start date.
            cmb008XCM010F010.SelectedValue = _Date.Month

            'イベントを設定
            AddHandler cmb004XCM010F010.SelectedIndexChanged, AddressOf cmb004XCM010F010_SelectedIndexChanged
            ' From here on, a user change to either combo runs its handler.
            AddHandler cmb008XCM010F010.SelectedIndexChanged, AddressOf cmb008XCM010F010_SelectedIndexChanged

            'カレンダーをセット
            dspCalendar(_Date.Year, _Date.Month)

            'EXCEPTION発生した場合
        Catch ex As Exception

            'エラー処理
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 閉じる時イベント
    ''' </summary>
    Private Sub XCM010F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        'ログメッセージ
        log(logLevel.NRM, MethodBase.GetCurrentMethod.Name, "カレンダー画面＿終了処理 Start")

        ' If Owner is not a frmBase, DirectCast throws. If there is no owner, f is Nothing and the
        ' backCalendar call throws. ErrorProc handles both cases, and the close continues.
        Try

            'クローズフラグセット
            setCloseFlg()

            '親画面のテキストボックスに設定する
            Dim f As frmBase = DirectCast(Me.Owner, frmBase)

            '親にいる子に値を返す
            f.backCalendar(_de)

            'EXCEPTION発生した場合
        Catch ex As Exception

            'エラー処理
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

End Class
