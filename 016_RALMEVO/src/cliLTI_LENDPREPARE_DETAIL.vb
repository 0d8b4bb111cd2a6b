''' <summary>
''' Holds one lending detail record as a flat set of string properties: slip, patient, item,
''' location, lending and return dates, the people involved, free combo, text and check values, an
''' appointment, and a delete flag. The constructor runs clear, so a new instance starts with every
''' property set to String.Empty rather than Nothing. Dispose later sets each property to Nothing
''' once, and Clone gives a member-by-member copy. No property is typed, so dates, times and flags
''' are kept as text, and no format or range is checked here.
''' </summary>
Public Class cliLTI_LENDPREPARE_DETAIL
    Implements IDisposable
    Implements ICloneable

    ''' <summary>
    ''' Set by the first Dispose call and never reset, so later calls skip the property wipe; clear
    ''' does not look at it, so a disposed instance can still be refilled with String.Empty values.
    ''' </summary>
    Private disposedValue As Boolean

    ''' <summary>
    ''' Sets every property to Nothing only when disposing is True and the object is not yet
    ''' disposed; the flag is set either way, so an earlier call with False also blocks a later
    ''' wipe.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            ' After this block, reads return Nothing rather than String.Empty, the opposite of the
            ' state that clear leaves, so code reading a disposed instance must allow for Nothing.
            If disposing Then
                Me.SLIP_CD = Nothing
                Me.PATIENT_NO = Nothing
                Me.MNGITEM_CD = Nothing
                Me.SERIAL_NO = Nothing
                Me.LENDAIM_CD = Nothing
                Me.LCT_CD = Nothing
                Me.LCT_NM = Nothing
                Me.ISSUE_DT = Nothing
                Me.EXPECTBACK_DT = Nothing
                Me.URGEDBACK_DT = Nothing
                Me.BACK_DT = Nothing
                Me.BORROWER_CD = Nothing
                Me.BORROWER_NM = Nothing
                Me.TAKER_CD = Nothing
                Me.TAKER_NM = Nothing
                Me.PERSONOFBACK_CD = Nothing
                Me.PERSONOFBACK_NM = Nothing
                Me.BACKCLERK_CD = Nothing
                Me.REMARKS = Nothing
                Me.LENDCMB1 = Nothing
                Me.LENDCMB2 = Nothing
                Me.LENDTEXT1 = Nothing
                Me.LENDTEXT2 = Nothing
                Me.LENDCHK1 = Nothing
                Me.LENDCHK2 = Nothing
                Me.APPOINTMENT_DT = Nothing
                Me.APPOINTMENT_TIME = Nothing
                Me.DEL_FLG = Nothing
            End If
        End If
        ' Runs outside both checks, so Dispose(False) marks the object disposed without touching
        ' any property.
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
        Dispose(True)
        ' No finalizer is declared in this class, so this call only has an effect if a derived
        ' type adds one.
        GC.SuppressFinalize(Me)
    End Sub

    '//------------------------------------------------------------------------------------------------
    '// 設定データ : Property
    '// 作　成　日 : 2009/07/21
    '//------------------------------------------------------------------------------------------------
    '伝票コード
    Public Property [SLIP_CD] As String
    '患者番号
    Public Property [PATIENT_NO] As String
    '管理項目コード
    Public Property [MNGITEM_CD] As String
    '制番
    Public Property [SERIAL_NO] As String
    '貸出目的コード
    Public Property [LENDAIM_CD] As String
    'ロケーションコード
    Public Property [LCT_CD] As String
    'ロケーション名
    Public Property [LCT_NM] As String
    '貸出日
    Public Property [ISSUE_DT] As String
    '予定返却日
    Public Property [EXPECTBACK_DT] As String
    '督促返却日
    Public Property [URGEDBACK_DT] As String
    '返却日
    Public Property [BACK_DT] As String
    '借用先コード
    Public Property [BORROWER_CD] As String
    '借用先名
    Public Property [BORROWER_NM] As String
    '渡す人コード
    Public Property [TAKER_CD] As String
    '渡す人名
    Public Property [TAKER_NM] As String
    '返却者コード
    Public Property [PERSONOFBACK_CD] As String
    '返却者名
    Public Property [PERSONOFBACK_NM] As String
    '返却受付者コード
    Public Property [BACKCLERK_CD] As String
    '摘要
    Public Property [REMARKS] As String
    '貸出ｺﾝﾎﾞBOX1
    Public Property [LENDCMB1] As String
    '貸出ｺﾝﾎﾞBOX2
    Public Property [LENDCMB2] As String
    '貸出ﾃｷｽﾄﾎﾞｯｸｽ1
    Public Property [LENDTEXT1] As String
    '貸出ﾃｷｽﾄﾎﾞｯｸｽ2
    Public Property [LENDTEXT2] As String
    '貸出ﾁｪｯｸﾎﾞｯｸｽ1
    Public Property [LENDCHK1] As String
    '貸出ﾁｪｯｸﾎﾞｯｸｽ2
    Public Property [LENDCHK2] As String
    '予約日付
    Public Property [APPOINTMENT_DT] As String
    '予約時刻
    Public Property [APPOINTMENT_TIME] As String
    '削除フラグ
    Public Property [DEL_FLG] As String


    '//------------------------------------------------------------------------------------------------
    '// 機能(Function Name)  : New
    '// 機能説明(Description): コンストラクタ
    '// 返    値(Return)     : 無し
    '// 機能詳細             : 自クラスをインスタンスする。
    '//------------------------------------------------------------------------------------------------
    Public Sub New()

        '変数初期化
        clear()

    End Sub

    '//------------------------------------------------------------------------------------------------
    '// 機能(Function Name)  : clear
    '// 機能説明(Description): 初期値に戻す
    '// 返    値(Return)     : 無し
    '// 機能詳細             : 自クラスを初期値に戻す。
    '// 備    考(Notes)      : この関数は今後変更する可能性があります。
    '//------------------------------------------------------------------------------------------------
    Public Sub clear()

        '変数初期化
        Me.SLIP_CD = String.Empty     '伝票コード
        ' Together with SLIP_CD above, these lines reset all 28 properties to String.Empty, the
        ' same state as a fresh instance; for example, DEL_FLG becomes an empty string rather than
        ' any flag value. A property added to the class must be listed here and in Dispose, or it
        ' keeps its old value.
        Me.PATIENT_NO = String.Empty     '患者番号
        Me.MNGITEM_CD = String.Empty     '管理項目コード
        Me.SERIAL_NO = String.Empty     '制番
        Me.LENDAIM_CD = String.Empty     '貸出目的コード
        Me.LCT_CD = String.Empty     'ロケーションコード
        Me.LCT_NM = String.Empty     'ロケーション名
        Me.ISSUE_DT = String.Empty     '貸出日
        Me.EXPECTBACK_DT = String.Empty     '予定返却日
        Me.URGEDBACK_DT = String.Empty     '督促返却日
        Me.BACK_DT = String.Empty     '返却日
        Me.BORROWER_CD = String.Empty     '借用先コード
        Me.BORROWER_NM = String.Empty     '借用先名
        Me.TAKER_CD = String.Empty     '渡す人コード
        Me.TAKER_NM = String.Empty     '渡す人名
        Me.PERSONOFBACK_CD = String.Empty     '返却者コード
        Me.PERSONOFBACK_NM = String.Empty     '返却者名
        Me.BACKCLERK_CD = String.Empty     '返却受付者コード
        Me.REMARKS = String.Empty     '摘要
        Me.LENDCMB1 = String.Empty     '貸出ｺﾝﾎﾞBOX1
        Me.LENDCMB2 = String.Empty     '貸出ｺﾝﾎﾞBOX2
        Me.LENDTEXT1 = String.Empty     '貸出ﾃｷｽﾄﾎﾞｯｸｽ1
        Me.LENDTEXT2 = String.Empty     '貸出ﾃｷｽﾄﾎﾞｯｸｽ2
        Me.LENDCHK1 = String.Empty     '貸出ﾁｪｯｸﾎﾞｯｸｽ1
        Me.LENDCHK2 = String.Empty     '貸出ﾁｪｯｸﾎﾞｯｸｽ2
        Me.APPOINTMENT_DT = String.Empty     '予約日付
        Me.APPOINTMENT_TIME = String.Empty     '予約時刻
        Me.DEL_FLG = String.Empty     '削除フラグ

    End Sub

    ''' <summary>
    ''' MemberwiseClone copies each backing field, disposedValue included. Strings are immutable, so
    ''' setting a property on the copy leaves the source unchanged. A clone taken from a disposed
    ''' instance inherits the True flag, so its own Dispose does nothing.
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone
        Return Me.MemberwiseClone
    End Function

End Class
