' Holds one imported record as a flat set of String properties, layered on the base import-log
' class. New calls clear, which resets the base state first and then sets every field here to an
' empty string, so a fresh or cleared instance never returns Nothing from these properties.
' Dispose sets the same fields to Nothing, but only on the first call and only when disposing is
' True, and then always passes control to the base Dispose.
Imports System.Data.Odbc

''' <summary>
''' The class is NotInheritable, so the clear and Dispose overrides here are the final versions; it
''' only adds record fields to what the base class already holds.
''' </summary>
Public NotInheritable Class clsRALMEVO_MTT_IMP_LOG_MED_COST

    Inherits clsRALMEVO_IMP_LOG

#Region "プロパティー"

#Region "構造体"

    ''' <summary>
    ''' Every property is an auto-implemented String, so values are kept exactly as read, with no
    ''' parsing or range checks; a malformed number is stored as text without error.
    ''' </summary>
    Property DATA_TYPE As String
    Property PATIENT_NO As String
    Property DEPT_CD As String
    Property MED_COST_DATE As String
    ''' <summary>
    ''' The numbered slots run from 01 to 45. Adding or removing one means changing the declaration,
    ''' clear and Dispose together, or the field will keep stale values after clear or survive
    ''' Dispose.
    ''' </summary>
    Property MED_COST01 As String
    Property MED_COST02 As String
    Property MED_COST03 As String
    Property MED_COST04 As String
    Property MED_COST05 As String
    Property MED_COST06 As String
    Property MED_COST07 As String
    Property MED_COST08 As String
    Property MED_COST09 As String
    Property MED_COST10 As String
    Property MED_COST11 As String
    Property MED_COST12 As String
    Property MED_COST13 As String
    Property MED_COST14 As String
    Property MED_COST15 As String
    Property MED_COST16 As String
    Property MED_COST17 As String
    Property MED_COST18 As String
    Property MED_COST19 As String
    Property MED_COST20 As String
    Property MED_COST21 As String
    Property MED_COST22 As String
    Property MED_COST23 As String
    Property MED_COST24 As String
    Property MED_COST25 As String
    Property MED_COST26 As String
    Property MED_COST27 As String
    Property MED_COST28 As String
    Property MED_COST29 As String
    Property MED_COST30 As String
    Property MED_COST31 As String
    Property MED_COST32 As String
    Property MED_COST33 As String
    Property MED_COST34 As String
    Property MED_COST35 As String
    Property MED_COST36 As String
    Property MED_COST37 As String
    Property MED_COST38 As String
    Property MED_COST39 As String
    Property MED_COST40 As String
    Property MED_COST41 As String
    Property MED_COST42 As String
    Property MED_COST43 As String
    Property MED_COST44 As String
    Property MED_COST45 As String
    ''' <summary>
    ''' TOTAL_MED_COST is set independently; nothing in this class sums the numbered fields or
    ''' checks them against this total.
    ''' </summary>
    Property TOTAL_MED_COST As String
    Property OTHER_DEPT_INFO As String
    Property MNG_NO As String
    Property SPARE01 As String
    Property SPARE02 As String
    Property SPARE03 As String

#End Region

#End Region

#Region "クラス機能"

#Region "New"

    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Public Sub New()

        '初期化
        clear()

    End Sub

#End Region

#Region "クリア"

    ''' <summary>
    ''' ＩＭＰＬＯＧクラスのプロパティクリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub clear()

        ' The Catch only rethrows, so any exception from the base clear reaches the caller
        ' unchanged and the fields below are left as they were.
        Try

            ' The base state is reset before the fields here, so once clear returns both levels
            ' are back to their initial values.
            MyBase.clear()

            ' Empty strings are used rather than Nothing, so after New or clear every property can
            ' be compared or concatenated without a null check; only Dispose leaves them as
            ' Nothing.
            DATA_TYPE = String.Empty
            PATIENT_NO = String.Empty
            DEPT_CD = String.Empty
            MED_COST_DATE = String.Empty
            MED_COST01 = String.Empty
            MED_COST02 = String.Empty
            MED_COST03 = String.Empty
            MED_COST04 = String.Empty
            MED_COST05 = String.Empty
            MED_COST06 = String.Empty
            MED_COST07 = String.Empty
            MED_COST08 = String.Empty
            MED_COST09 = String.Empty
            MED_COST10 = String.Empty
            MED_COST11 = String.Empty
            MED_COST12 = String.Empty
            MED_COST13 = String.Empty
            MED_COST14 = String.Empty
            MED_COST15 = String.Empty
            MED_COST16 = String.Empty
            MED_COST17 = String.Empty
            MED_COST18 = String.Empty
            MED_COST19 = String.Empty
            MED_COST20 = String.Empty
            MED_COST21 = String.Empty
            MED_COST22 = String.Empty
            MED_COST23 = String.Empty
            MED_COST24 = String.Empty
            MED_COST25 = String.Empty
            MED_COST26 = String.Empty
            MED_COST27 = String.Empty
            MED_COST28 = String.Empty
            MED_COST29 = String.Empty
            MED_COST30 = String.Empty
            MED_COST31 = String.Empty
            MED_COST32 = String.Empty
            MED_COST33 = String.Empty
            MED_COST34 = String.Empty
            MED_COST35 = String.Empty
            MED_COST36 = String.Empty
            MED_COST37 = String.Empty
            MED_COST38 = String.Empty
            MED_COST39 = String.Empty
            MED_COST40 = String.Empty
            MED_COST41 = String.Empty
            MED_COST42 = String.Empty
            MED_COST43 = String.Empty
            MED_COST44 = String.Empty
            MED_COST45 = String.Empty
            TOTAL_MED_COST = String.Empty
            OTHER_DEPT_INFO = String.Empty
            MNG_NO = String.Empty
            SPARE01 = String.Empty
            SPARE02 = String.Empty
            SPARE03 = String.Empty

        Catch ex As Exception

            ' A bare Throw rethrows the original exception and keeps its stack trace, whereas
            ' Throw ex would reset it.
            Throw

        End Try

    End Sub

#End Region

#End Region

#Region "終了処理"

#Region "デストラクタ"

    ''' <summary>
    ''' デストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' disposedValue is declared in the base class and is only read here, so a repeated Dispose
        ' skips the field reset once the base has marked the object disposed.
        If Not Me.disposedValue Then

            ' Fields are released only when disposing is True, which is the call made from
            ' Dispose(); a call with False leaves them untouched and goes straight to the base.
            If disposing Then

                ' NOTE: ここにコードを追加してユーザー定義のオブジェクトを破棄します。

                DATA_TYPE = Nothing
                ' From here on the properties read Nothing, unlike after clear. Calling clear
                ' later would bring them back to empty strings.
                PATIENT_NO = Nothing
                DEPT_CD = Nothing
                MED_COST_DATE = Nothing
                MED_COST01 = Nothing
                MED_COST02 = Nothing
                MED_COST03 = Nothing
                MED_COST04 = Nothing
                MED_COST05 = Nothing
                MED_COST06 = Nothing
                MED_COST07 = Nothing
                MED_COST08 = Nothing
                MED_COST09 = Nothing
                MED_COST10 = Nothing
                MED_COST11 = Nothing
                MED_COST12 = Nothing
                MED_COST13 = Nothing
                MED_COST14 = Nothing
                MED_COST15 = Nothing
                MED_COST16 = Nothing
                MED_COST17 = Nothing
                MED_COST18 = Nothing
                MED_COST19 = Nothing
                MED_COST20 = Nothing
                MED_COST21 = Nothing
                MED_COST22 = Nothing
                MED_COST23 = Nothing
                MED_COST24 = Nothing
                MED_COST25 = Nothing
                MED_COST26 = Nothing
                MED_COST27 = Nothing
                MED_COST28 = Nothing
                MED_COST29 = Nothing
                MED_COST30 = Nothing
                MED_COST31 = Nothing
                MED_COST32 = Nothing
                MED_COST33 = Nothing
                MED_COST34 = Nothing
                MED_COST35 = Nothing
                MED_COST36 = Nothing
                MED_COST37 = Nothing
                MED_COST38 = Nothing
                MED_COST39 = Nothing
                MED_COST40 = Nothing
                MED_COST41 = Nothing
                MED_COST42 = Nothing
                MED_COST43 = Nothing
                MED_COST44 = Nothing
                MED_COST45 = Nothing
                TOTAL_MED_COST = Nothing
                OTHER_DEPT_INFO = Nothing
                MNG_NO = Nothing
                SPARE01 = Nothing
                SPARE02 = Nothing
                SPARE03 = Nothing
            End If

        End If

        ' The base Dispose runs on every path, including repeat calls and disposing False, so the
        ' base class always gets its own cleanup and its own check of disposedValue.
        MyBase.Dispose(disposing)

    End Sub

#End Region

#End Region

End Class
