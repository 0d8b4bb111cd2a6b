' Declares the designer-side disposal logic and the shared constants and fields of the
' RALMEVO010F010 form. The constants fix the bare names of eleven CSV files, three backup folder
' names, and a batch size of 1000. The fields hold a shared helper, arrays of read, print and
' preview buttons, correction-code and rental-item lookup tables, the last-update values, and the
' text boxes queued for update. Dispose releases the designer's component container before handing
' off to the base form.
Option Strict On
Option Explicit On

Imports XCM.ClsFileOperation
Imports BRIVIVEL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RALMEVO010F010
    Inherits RALMEVO000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base form is disposed even if releasing the components throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components stays Nothing if the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs on every path, so the inherited RALMEVO000F010 cleanup is never skipped.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

#Region "定数宣言"

    ''' <summary>
    ''' Bare file names with no directory part.
    ''' </summary>
    Private Const CST_PATH_BT4KJ As String = "BT4KJ.CSV"
    Private Const CST_PATH_BT4KJNY1 As String = "BT4KJNY1.CSV"
    Private Const CST_PATH_BT4KJNY2 As String = "BT4KJNY2.CSV"
    Private Const CST_PATH_BT4BM As String = "BT4BM.CSV"
    Private Const CST_PATH_BT4SJKT As String = "BT4SJKT.CSV"
    Private Const CST_PATH_BT4HSK As String = "BT4HSK.CSV"
    Private Const CST_PATH_BT4ICU As String = "BT4ICU.CSV"
    Private Const CST_PATH_BT4BB As String = "BT4BB.CSV"
    Private Const CST_PATH_BT4HIYO As String = "BT4HIYO.CSV"
    Private Const CST_PATH_BT4KSDS0 As String = "BT4KSDS0.CSV"
    Private Const CST_PATH_BT4KSDS1 As String = "BT4KSDS1.CSV"

    ' バックアップディレクトリ定数
    Private Const CST_BACKUP_DIRECTORYNAME_ROOT As String = "BackUp"
    ''' <summary>
    ''' Backup subfolder names, one for the normal data and one for the cost data.
    ''' </summary>
    Private Const CST_BACKUP_DIRECTORYNAME_NOMAL As String = "RenkeiBackup"
    Private Const CST_BACKUP_DIRECTORYNAME_COST As String = "ReHiyoBackup"

    ' 一度にMOD登録する件数。サイズは10以上1000以内
    Private Const CST_MOD_CNT_1000 As Integer = 1000

#End Region
#Region "変数宣言"

    '共有クラス
    Private cliCom As BRIVIVEL.clsCom


    ' 排他制御用フラグ

    ' 完了を制御するためのフラグ

    '読込ボタン
    Dim openFileBtnCol As Button()
    '印刷ボタン
    Dim printBtnCol As Button()
    'プレビューボタン
    Dim PreviewBtnCol As Button()

    ''' <summary>
    ''' XIT_LASTVALUEクラス
    ''' </summary>
    ''' <remarks></remarks>
    Private cliQUAVOTEC_LASTVALUE As TELREMEX.clsQUAVOTEC_LASTVALUE

    ''' <summary>
    ''' 補正用コード集合
    ''' </summary>
    ''' <remarks></remarks>
    Public fixCode As Dictionary(Of Enum_CODE, String)

    ''' <summary>
    ''' 前月賃貸備品前月単位コード
    ''' </summary>
    ''' <remarks></remarks>
    Public lendItmUnit As Dictionary(Of Integer, Integer)

    ''' <summary>
    ''' 前月賃貸備品1番目のレコードの賃貸開始年月
    ''' </summary>
    ''' <remarks></remarks>
    Public lendItmHsp1Rec1StartDt As Dictionary(Of Integer, String)

    ''' <summary>
    ''' 最終更新日付と時刻
    ''' </summary>
    ''' <remarks></remarks>
    Private LastValueCtl As String()

    ''' <summary>
    ''' 更新用項目リスト
    ''' </summary>
    ''' <remarks>
    ''' 更新対象のテキストボックスを格納する
    ''' </remarks>
    Private aryChangeControls As ArrayList

#End Region

End Class
