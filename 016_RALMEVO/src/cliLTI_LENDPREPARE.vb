''' <summary>
''' Holds one lending-preparation slip. Every property is a String, so codes and the date get no
''' format check here. New calls clear, so a new instance reads String.Empty, not Nothing.
''' </summary>
Public Class cliLTI_LENDPREPARE
    Implements IDisposable
    Implements ICloneable

    Private disposedValue As Boolean

    ''' <summary>
    ''' After disposal the properties read Nothing, not the String.Empty left by clear, so code
    ''' comparing them with String.Empty should not use a disposed instance.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.SLIP_CD = Nothing
                Me.RESULT_DT = Nothing
                Me.RESULTUSER_CD = Nothing
                Me.PREPARE_GRP_CD = Nothing
            End If
        End If
        ' This is set outside the check, so a second Dispose call changes nothing further.
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    '//------------------------------------------------------------------------------------------------
    '// 設定データ : Property
    '// 作　成　日 : 2009/07/21
    '//------------------------------------------------------------------------------------------------
    '伝票コード
    Public Property [SLIP_CD] As String

    '実施日
    Public Property [RESULT_DT] As String

    '実施者ユーザーコード
    Public Property [RESULTUSER_CD] As String

    '準備グループコード
    Public Property [PREPARE_GRP_CD] As String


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
        Me.RESULT_DT = String.Empty     '実施日
        Me.RESULTUSER_CD = String.Empty     '実施者ユーザーコード
        Me.PREPARE_GRP_CD = String.Empty     '準備グループコード

    End Sub

    Public Function Clone() As Object Implements ICloneable.Clone
        ' This is a shallow copy. Because every property is a String, changing the copy leaves
        ' the source as it was. The disposed flag is copied too, so Dispose on a clone of a
        ' disposed slip has no effect.
        Return Me.MemberwiseClone
    End Function

End Class
