' Prints or previews one report from header values collected beforehand. A caller first constructs
' the object with the calling form, a value from Enum_ReportId, the calling screen ID and the
' print flag. It then fills header slots with setHeaderStr or setHeaderStrAry and sets a title
' with setHeaderTitle. Finally it calls exeReport, which packs those values into a datHeader,
' looks up the print setting for the screen ID and report ID string, rewrites the header rows
' through clsReportFunc on a fresh connection, and prints. Dispose clears the stored values, so it
' belongs after exeReport.
Imports TELREMEX
''' <summary>
''' レポート印刷処理用基本クラス(各単票)
''' </summary>
''' <remarks></remarks>
Public Class clsReportMastFunc
  Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
  Implements IDisposable

#Region "メンバー定数の定義"
  ''' <summary>
  ''' レポートID
  ''' </summary>
  ''' <remarks>
  ''' イニシャルは[発信システム + 数字2桁]で行う。
  ''' ※将来的にDB管理する
  ''' </remarks>
  Public Enum Enum_ReportId
    eXMS020R010 = 0
    eXMS020R011 = 1
    eXMS020R020 = 2
    eXMS020R030 = 3
    eXMS030R010 = 4
    eXMS040R010 = 5
    eLMS020R010 = 6
    eLMS030R010 = 7
    eLMS040R010 = 8
    eLMS050R010 = 9
    eLMS060R010 = 10
    eLMS070R010 = 11
    eLMS080R010 = 12
    eLMS100R010 = 13
    eXSY050R010 = 14
    eLMS110R010 = 15
    eLMS120R010 = 16
    eLMS130R010 = 17
    eLMS020R020 = 18
    'LMS100M020サマリーテンプレート設定レポート対応
    eLMS080R020 = 19
    'LMS160対応
    eLMS080R030 = 20
  End Enum

  ''' <summary>
  ''' Indexed by the Enum_ReportId value, so each position must match the enum. For example,
  ''' eLMS020R020 = 18 reads element 18, which is LMS020R020. A new enum member needs its string at
  ''' the same index here.
  ''' </summary>
  Private strReportId() As String = New String() _
        {"XMS020R010" _
         , "XMS020R011" _
         , "XMS020R020" _
         , "XMS020R030" _
         , "XMS030R010" _
         , "XMS040R010" _
         , "LMS020R010" _
         , "LMS030R010" _
         , "LMS040R010" _
         , "LMS050R010" _
         , "LMS060R010" _
         , "LMS070R010" _
         , "LMS080R010" _
         , "LMS100R010" _
         , "XSY050R010" _
         , "LMS110R010" _
         , "LMS120R010" _
         , "LMS130R010" _
         , "LMS020R020" _
         , "LMS080R020" _
         , "LMS080R030" _
         }
#End Region

#Region "メンバー変数の定義"
  '''　レポートID
  Private pValueRptId As Enum_ReportId = Enum_ReportId.eXMS020R010

  '''　発信画面ID
  Private pValueFrmId As String = Nothing

  '''　帳票名
  Private pValueTitle As String = Nothing

  '''　印刷/プレビュー
  Private pValuePrint As Boolean = False

  ''' <summary>
  ''' ヘッダー(XRM_PRINT_QUEUEの上限VARCHAR10まで設定可)
  ''' </summary>
  ''' <remarks>
  ''' 設定可能なブロックは10
  ''' </remarks>
  Private pValueStr() As String = New String(50) {}
  ''' <summary>
  ''' 発信画面のフォーム変数
  ''' </summary>
  ''' <remarks></remarks>
  Private pValueFrm As TELREMEX.frmBase = Nothing

#End Region

#Region "Protectedメンバー"
  ''' <summary>
  ''' Only resets fields. Once pValueStr is Nothing, getHeaderData skips the STR fields and
  ''' setHeaderStr can no longer store values.
  ''' </summary>
  Protected Overloads Sub Dispose(ByVal disposing As Boolean)

    ' 一般にデストラクタでは、マネージオブジェクト（his_child_formなど）は破棄できますが、
    ' アンマネージ オブジェクト（iptrなど）は破棄できません。
    If disposing Then
      ' 破棄（マネージ オブジェクトを含みます）
      '割当て初期化
      Me.pValueRptId = Enum_ReportId.eXMS020R010
      Me.pValueTitle = Nothing
      Me.pValueFrmId = Nothing
      Me.pValuePrint = False
      Me.pValueStr = Nothing
    End If

    ' 破棄（マネージ オブジェクトを含まない）

  End Sub
#End Region

#Region "パブリックメソッド"
  ''' <summary>
  ''' Disposeメソッド
  ''' </summary>
  ''' <remarks>
  ''' Disposeパターンの実装
  ''' </remarks>
  Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
    Dispose(True)
    MyBase.Finalize()
    System.GC.SuppressFinalize(Me)
  End Sub
#End Region

#Region "プライベートメソッド"
  ''' <summary>
  ''' コンストラクタ
  ''' </summary>
  ''' <param name="pfrm">呼出元フォーム</param>
  ''' <param name="eRptId">レポートID</param>
  ''' <param name="pFrmId">発信画面ID</param>
  ''' <param name="pPrint">印刷プレビューフラグ</param>
  ''' <remarks>
  ''' インスタンス生成時にPrintWorkにデータを書き込む(③の実施)
  ''' </remarks>
  Public Sub New(ByVal pfrm As TELREMEX.frmBase, ByVal eRptId As Enum_ReportId, ByVal pFrmId As String, ByVal pPrint As Boolean)
    '割当て初期化
    Me.pValueRptId = eRptId
    ' Stores the arguments only; no database or print work happens until exeReport.
    Me.pValueFrmId = pFrmId
    Me.pValuePrint = pPrint
    Me.pValueTitle = Nothing
    Me.pValueFrm = pfrm
  End Sub

#End Region

#Region "プロパティ"
#End Region

#Region "パブリックメソッド 定型処理"
  ''' <summary>
  ''' ヘッダー項目セット
  ''' </summary>
  ''' <param name="pHeaderKey">ヘッダー項目位置インデックス指定</param>
  ''' <param name="pHeaderVal">ヘッダーデータ</param>
  ''' <remarks></remarks>
  Public Sub setHeaderStr(ByVal pHeaderKey As Integer, ByVal pHeaderVal As String)
    Try
      ' pValueStr has 51 elements with an upper bound of 50, so keys 1 to 49 are accepted and
      ' stored one position lower. For example, key 3 goes to index 2 and prints as STR3. Other
      ' keys are ignored silently, and only keys 1 to 20 reach the printed header.
      If (pHeaderKey >= 1) And (pHeaderKey < Me.pValueStr.GetUpperBound(0)) Then Me.pValueStr(pHeaderKey - 1) = pHeaderVal
    Catch ex As Exception
      Throw
    End Try
  End Sub

  ''' <summary>
  ''' ヘッダー項目一括セット
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub setHeaderStrAry(ByVal ParamArray pHeaderAry() As String)
    Dim i As Integer
    Try
      ' Copies from slot 0, so the first argument becomes STR1. The early exit drops anything past
      ' the 51st element, and slots not covered keep their earlier values.
      For i = 0 To pHeaderAry.GetUpperBound(0)
        If i > (Me.pValueStr.Length - 1) Then Exit Sub
        Me.pValueStr(i) = pHeaderAry(i)
      Next
    Catch ex As Exception
      Throw
    End Try
  End Sub
  ''' <summary>
  ''' ヘッダータイトルセット
  ''' </summary>
  ''' <param name="pTitle">ヘッダータイトル</param>
  ''' <remarks></remarks>
  Public Sub setHeaderTitle(ByVal pTitle As String)
    Try
      ' Nothing is allowed here; getHeaderData then leaves TITLE_NM unset.
      Me.pValueTitle = pTitle
    Catch ex As Exception
      Throw
    End Try
  End Sub

  ''' <summary>
  ''' レポート印刷処理
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function exeReport() As Boolean
    'ログ出力
    TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType.Name, "exeReport", "共通", "レポートクラス", "印刷・プレビュー処理 START")

    Dim m_strRepPath As String = Nothing
    Dim m_clsAcsMst As New clsXTM_PRINTSETTING_ACCESS
    Dim m_recAcsMst As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
    Dim m_recMst As datHeader = Nothing
    Dim m_comFunc As New clsCom

    '②の実施
    Try
      ' The header is built first, so it reflects every setter call made before exeReport.
      m_recMst = getHeaderData()

      '印刷プレビュー制御マスタ
      m_recAcsMst = m_clsAcsMst.getAccessSettingOneRec(Me.pValueFrmId, strReportId(pValueRptId))
      If m_recAcsMst Is Nothing Then
        Return False
      End If

      'レポートパス作成
      m_strRepPath = m_comFunc.setReportPath(m_recAcsMst.FILE_NM)

      '帳票処理
      Using m_Base As New clsReportFunc(Me.pValueFrm, m_strRepPath, m_recAcsMst.REPORT_NM, Me.pValuePrint)
        'SPREAD対応
        Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
          ' The header delete for this report ID runs before the insert. Both use one connection,
          ' which is disposed before printing starts.
          m_Base.exeHeaderDel(db, strReportId(pValueRptId), True)
          m_Base.exeHeaderIns(db, m_recMst, True)
        End Using

        ' A False from AcPrint is passed on, and the Using still disposes m_Base.
        If m_Base.AcPrint(m_recAcsMst.NUMBERPRINTED) = False Then
          Return False
        End If
      End Using
    Catch ex As Exception
      Throw
    Finally
      m_clsAcsMst = Nothing
      m_recAcsMst = Nothing
      m_recMst = Nothing
      m_comFunc = Nothing
    End Try
    ' Reached only after the print setting was found and AcPrint succeeded.
    Return True
  End Function

  ''' <summary>
  ''' 共通処理項目(ヘッダー処理)
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks>
  ''' ヘッダーに印字するデータをモジュールに出力する
  ''' </remarks>
  Private Function getHeaderData() As datHeader
    'ログ出力
    TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "LSR", Me.GetType.Name, "getHedderData", "", "", "ヘッダーデータ取得 START")

    Dim m_header As New datHeader

    Try
      With m_header
        ' Uses the enum value as the array index, just as exeReport does.
        .PRT_ID = Me.strReportId(pValueRptId)
        ' With no title set, TITLE_NM keeps whatever value datHeader starts with.
        If (Not Me.pValueTitle Is Nothing) Then .TITLE_NM = Me.pValueTitle
        If (Not Me.pValueStr Is Nothing) Then
          ' Only slots 0 to 19 are copied, into STR1 to STR20; values stored at higher indexes are
          ' never printed.
          .STR1 = pValueStr(0)
          .STR2 = pValueStr(1)
          .STR3 = pValueStr(2)
          .STR4 = pValueStr(3)
          .STR5 = pValueStr(4)
          .STR6 = pValueStr(5)
          .STR7 = pValueStr(6)
          .STR8 = pValueStr(7)
          .STR9 = pValueStr(8)
          .STR10 = pValueStr(9)
          .STR11 = pValueStr(10)
          .STR12 = pValueStr(11)
          .STR13 = pValueStr(12)
          .STR14 = pValueStr(13)
          .STR15 = pValueStr(14)
          .STR16 = pValueStr(15)
          .STR17 = pValueStr(16)
          .STR18 = pValueStr(17)
          .STR19 = pValueStr(18)
          .STR20 = pValueStr(19)
        End If

      End With
      Return m_header
    Catch ex As Exception
      Throw
    Finally

    End Try
  End Function

#End Region

#Region "パブリックメソッド 個別処理"
#End Region

End Class
