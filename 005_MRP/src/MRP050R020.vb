' Extends the base report with a break setting, which reaches the layout through header STR5. The
' grid constructor takes the break from the caller. The patient constructor builds the work rows
' through the base insert-select, by patient and an optional admission, and sets no break. All
' other steps run as in the base class.
Imports System.Windows.Forms
Imports TELREMEX
Imports BRIVIVEL
Imports System.Runtime.InteropServices.Marshal

Public Class MRP050R020
    Inherits MRP050R000

#Region " IDisposable Support "
    ' このコードは、破棄可能なパターンを正しく実装するために Visual Basic によって追加されました。

    ' IDisposable
    Protected Overridable Shadows Sub Dispose(ByVal disposing As Boolean)
        '該当クラスのリソース破棄を記述する
        If disposing Then
            ' The base fields are released first, and then the break value is reset.
            MyBase.Dispose(disposing)
            pBreak = Nothing
        End If
    End Sub
#End Region

#Region "変数定義"
    'レポートブレーク
    Private pBreak As ENUM_REPORT_BREAK
#End Region

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pForm As frmBase, _
                   ByVal pPrint As Boolean, _
                   ByVal pDgv As DataGridView, _
                   ByVal pTitle As String, _
                   ByVal pPrivacy As Boolean, _
                   ByVal pMakeWork As Boolean, _
                   ByVal pBreak As ENUM_REPORT_BREAK)
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)
        Me.pBreak = pBreak
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal pForm As frmBase, _
                   ByVal pPrint As Boolean, _
                   ByVal pTitle As String, _
                   ByVal pPrivacy As Boolean, _
                   ByVal pPatientNo As String, _
                   Optional ByVal pHspNo As Integer = Nothing)
        ' pChNo is not passed on, so it stays 0 and the rows cover the whole patient or one
        ' admission.
        MyBase.New(pForm, pPrint, pTitle, pPrivacy, pPatientNo, pHspNo)
        pBreak = ENUM_REPORT_BREAK.NONE
    End Sub

    ''' <summary>
    ''' レポートブレーク区分
    ''' </summary>
    ''' <remarks></remarks>
    Enum ENUM_REPORT_BREAK As Byte
        ''' <summary>
        ''' These values are the codes written into STR5; for example, DEPT_CD becomes 21.
        ''' </summary>
        NONE = 00					'なし
        PATIENT_NO = 02				'患者ID
        DEPT_CD = 21				'診療科
        WARD_CD = 22				'病棟
        DOCTOR_CD = 23				'主治医(診療科/病棟)
    End Enum

    ''' <summary>
    ''' ヘッダー情報を取得する。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function getHeaderData() As datHeader
        ' Starts from the base header, so STR1 to STR4 are unchanged, then adds the break code in
        ' STR5.
        Call clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getHeaderData", "診療情報管理", CST_LOG_CLASS, "ヘッダ情報編集")

        Dim sHeader As datHeader
        Try
            '基本編集
            sHeader = MyBase.getHeaderData()

            'ヘッダ情報編集
            With sHeader
                'それぞれ任意の個所に代入、計算または何らかの操作をしてデータを表示する
                .STR5 = pBreak
            End With

            Return sHeader
        Catch ex As Exception
            Throw
        Finally
            sHeader = Nothing
        End Try
    End Function

End Class
