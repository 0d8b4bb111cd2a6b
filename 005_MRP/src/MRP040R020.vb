' Prints the base admission report with one extra header value, STR5, holding the break setting
' chosen by the caller. In the per-patient constructor that setting is fixed to NONE. Everything
' else, including work-table building and printing, comes from the base class.
Imports System.Windows.Forms
Imports TELREMEX
Imports BRIVIVEL
''' <summary>
''' 入退院一覧表（詳細）
''' </summary>
Public Class MRP040R020
    Inherits MRP040R000

#Region "定数定義"

    ''' <summary>
    ''' The numeric value of the chosen member is written to header STR5; NONE is 0.
    ''' </summary>
    Public Enum ENUM_REPORT_BREAK As Byte
        NONE = 0
        PATIENT_NO = 2
        DEPT_CD = 21
        WARD_CD = 22
        DOCTOR_CD = 23
    End Enum

#End Region

    ''' <summary>
    ''' Used only in this class's getHeaderData log call; base methods keep their own label.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "入退院一覧表（詳細）" '' ログ用クラス名

    ''' <summary>
    ''' Set once by a constructor and read by getHeaderData.
    ''' </summary>
    Private pBreak As ENUM_REPORT_BREAK


#Region "Disposeパターン実装2(VBのバージョン)"

    ''' <summary>
    ''' メンバの解放(VBのバージョン)
    ''' </summary>
    Protected Overridable Shadows Sub Dispose(ByVal disposing As Boolean)
        ' Runs the base clearing first and then resets pBreak.
        If disposing Then
            '''''''''''''''''''''''
            '' 共有メンバの解放  ''
            '''''''''''''''''''''''
            MyBase.Dispose(True)
            '''''''''''''''''''''''
            '' 固有メンバの解放  ''
            '''''''''''''''''''''''
            pBreak = ENUM_REPORT_BREAK.NONE
        End If
    End Sub

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ　ファイル①
    ''' </summary>
    ''' <param name="pForm"></param>
    ''' <param name="pPrint"></param>
    ''' <param name="pDgv"></param>
    ''' <param name="pTitle"></param>
    ''' <param name="pPrivacy"></param>
    ''' <param name="pMakeWork"></param>
    ''' <param name="pBreak"></param>
    Public Sub New(ByVal pForm As frmBase, ByVal pPrint As Boolean, ByVal pDgv As DataGridView, ByVal pTitle As String, ByVal pPrivacy As Boolean, ByVal pMakeWork As Boolean, ByVal pBreak As ENUM_REPORT_BREAK)
        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)
        ' The grid constructor is the only way to pick a break other than NONE.
        Me.pBreak = pBreak
    End Sub
    ''' <summary>
    ''' コンストラクタ　患者単位　ファイル②（同意書・文書印刷）
    ''' </summary>
    ''' <param name="pForm"></param>
    ''' <param name="pPrint"></param>
    ''' <param name="pTitle"></param>
    ''' <param name="pPrivacy"></param>
    ''' <param name="pPatientNo"></param>
    Public Sub New(ByVal pForm As frmBase, ByVal pPrint As Boolean,
                   ByVal pTitle As String, ByVal pPrivacy As Boolean,
                   ByVal pPatientNo As String, Optional ByVal pHspNo As Integer = 0)
        MyBase.New(pForm, pPrint, pTitle, pPrivacy, pPatientNo, pHspNo)
        ' Per-patient output has no break.
        Me.pBreak = ENUM_REPORT_BREAK.NONE
    End Sub
#End Region

#Region "ヘッダ情報編集"
    ''' <summary>
    ''' ヘッダ情報編集
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function getHeaderData() As datHeader
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getHeaderData", _
                        "診療情報管理", CST_LOG_CLASS, _
                        "ヘッダ情報編集")

        Try
            ' Starts from the base header, so PRT_ID, title, privacy and STR2 to STR4 stay the
            ' same, and only STR5 is added.
            Dim hDat As datHeader = MyBase.getHeaderData()
            With hDat
                .STR5 = pBreak
            End With
            Return hDat
        Catch e As Exception
            Throw
        End Try
    End Function
#End Region

End Class
