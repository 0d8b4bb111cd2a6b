' Adds four label and multi-combo-box pairs to the MSR010C030 control as WithEvents fields. It
' also adds a designer-visible SearchTableCd property and a handler for the control's own Disposed
' event. The property reads and writes _SearchTableCd directly. On disposal, the handler writes a
' debug "START" entry through the hosting form's log, then sets DeathLctCd to Nothing.
Option Explicit On


Imports System.Runtime.InteropServices

Imports MSR.clsMSRCOMMON.Enum_MinSouKouCd
Imports MSR.clsMSRCOMMON.Enum_YesNo
Imports MSR.clsMSRCOMMON.Enum_Tbl_CD
Imports MSR.clsMSRCOMMON.Enum_TaiyoKbn
Imports MSR.clsMSRCOMMON.Enum_Mode
Imports MSR.clsMSRCOMMON.Enum_Size
Imports TELREMEX.clsSysMst
Imports XCM.clsLibGlobal
Imports XCM.clsslApli _
        , TELREMEX.clsFunctionLibrary _
        , TELREMEX.clsCommandBase_Button _
        , TELREMEX.clsCommandBase_Form _
        , TELREMEX.clsDB_Connection _
        , TELREMEX.clsLog _
        , ZALVANO.clsApplicationLanguage

Partial Public Class MSR010C030
    Inherits MSR000C030

    ''' <summary>
    ''' Declaring the controls WithEvents lets Handles clauses in this class bind to their events.
    ''' </summary>
    Private WithEvents lbl280MSR010C030 As System.Windows.Forms.Label
    Private WithEvents cmb279MSR010C030 As TELREMEX.BT_MultiComboBox
    Private WithEvents lbl277MSR010C030 As System.Windows.Forms.Label
    Private WithEvents cmb276MSR010C030 As TELREMEX.BT_MultiComboBox
    Private WithEvents lbl274MSR010C030 As System.Windows.Forms.Label
    Private WithEvents cmb273MSR010C030 As TELREMEX.BT_MultiComboBox
    Private WithEvents lbl271MSR010C030 As System.Windows.Forms.Label
    Private WithEvents cmb270MSR010C030 As TELREMEX.BT_MultiComboBox

#Region "誕生"

    ''' <summary>
    ''' 検索テーブルコードの設定と取得をします。
    ''' </summary>
    <System.ComponentModel.Description("検索テーブルコードを設定します。"), _
    System.ComponentModel.Category("カスタムプロパティ"), _
    System.ComponentModel.Browsable(True)> _
    Public Property SearchTableCd() As clsMSRCOMMON.Enum_Tbl_CD
        Get
            ' The getter returns the stored value unchanged.
            Return _SearchTableCd
        End Get
        Set(ByVal Value As clsMSRCOMMON.Enum_Tbl_CD)
            ' No validation is done, so any Enum_Tbl_CD value, even one outside its named members,
            ' is stored as given.
            _SearchTableCd = Value
        End Set
    End Property

    ''' <summary>
    ''' <para>機能　　：Me.Disposedイベントハンドラ。</para>
    ''' <para>説明　　：Me(コントロール)が廃棄されるときに呼出されます。</para>
    ''' </summary>
    Private Sub MSR010C030_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Disposed

        ' TopLevelControl is Nothing when the control is disposed while not placed on a form, so
        ' logging is skipped then. The CType cast throws InvalidCastException if the top-level
        ' control is not an TELREMEX.frmBase.
        If Me.TopLevelControl IsNot Nothing Then
            CType(Me.TopLevelControl, TELREMEX.frmBase).log(logLevel.DBG, _
                         "MSR010C030_Disposed" _
                       , "コントロール廃棄　START")
        End If

        Try

        Catch Excep As Exception
            ' A bare Throw rethrows the same exception with its stack trace intact, after the
            ' Finally block has run.
            Throw
        Finally
            ' In Finally, DeathLctCd is cleared whether or not the Try body throws.
            DeathLctCd = Nothing
        End Try
    End Sub

#End Region


End Class
