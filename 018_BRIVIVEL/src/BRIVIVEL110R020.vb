' Prints the disease master detail report for one record, chosen by management division and
' number. Prn_DISEASE_details builds a header row holding the title and the record key, then looks
' up the print setting for the calling form and this class. It clears the report's previous header
' rows, inserts the new header and runs print or preview. No work-table rows are written, so STR1
' and STR2 of the header are the only record data handed to the report.
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsDB
Imports TELREMEX.frmBase
''' <summary>
''' 帳票一覧クラス
''' </summary>
Public Class BRIVIVEL110R020 : Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable
    ''' <summary>
    ''' The constructor stores the caller's Form here, so it must be a TELREMEX.frmBase. Its Name
    ''' selects the print-setting row.
    ''' </summary>
    Dim pFrm As TELREMEX.frmBase = Nothing

    ''' <summary>
    ''' Title stored in the header's TITLE_NM and used as a log label.
    ''' </summary>
    Const LEDGERSHEET_TITLE As String = "病名マスタ詳細"
#Region "IDisposable Support"
    ''' <summary>
    ''' Set on the first Dispose call. As in the list report, only the form reference is released.
    ''' </summary>
    Private disposedValue As Boolean ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Me.disposedValue = False Then
            If disposing Then
                Me.pFrm = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' このコードは、削除可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。Dispose(ByVal disposing As Boolean) に解放コードを記述します
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

#End Region
    Public Sub New(ByVal pForm As System.Windows.Forms.Form)

        '元のフォームの設定
        pFrm = pForm
    End Sub

    ''' <summary>
    ''' 病名マスタ一覧印刷
    ''' </summary>
    ''' <param name="pMng_Div"></param>
    ''' <param name="pMng_No"></param>
    ''' <param name="pValuePrint"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Prn_DISEASE_details(ByVal pMng_Div As String,
                                        ByVal pMng_No As Integer,
                                        ByVal pValuePrint As Boolean) As Boolean

        ' Returns False when no print setting exists or printing fails. Exceptions are rethrown
        ' after the locals are cleared.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, "Prn_DISEASE_details", "印刷・プレビュー処理（病名マスタ詳細） START")

        '印刷関連クラス
        Dim acsPrintSetting As clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim accPrintSetting As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        'データ設定用
        Dim accHeader As datHeader = Nothing
        Dim pReportPath As String = Nothing 'レポートテンプレートパス
        Dim clsCom As clsCom = Nothing

        Try
            acsPrintSetting = New clsXTM_PRINTSETTING_ACCESS

            clsCom = New clsCom
            ' The record key reaches the report only through this header row.
            accHeader = getHeaderData(pMng_Div, pMng_No)

            '印刷設定マスタより設定情報を取得
            accPrintSetting = acsPrintSetting.getAccessSettingOneRec(pFrm.Name, Me.GetType.Name)
            ' With no setting row, nothing is deleted or inserted and the caller gets False.
            If accPrintSetting Is Nothing = True Then
                Return False
            End If
            pReportPath = clsCom.setReportPath(accPrintSetting.FILE_NM)

            ' Using disposes the connection and the report manager on every exit path, including
            ' the False return.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                'レポートマネージャクラスの生成
                Using rptFunc As New clsReportFunc(pFrm, pReportPath,
                                                    accPrintSetting.REPORT_NM, pValuePrint)
                    'ヘッダーデータの削除
                    rptFunc.exeHeaderDel(db, accPrintSetting.REPORT_NM, True)

                    'ヘッダーデータの設定
                    rptFunc.exeHeaderIns(db, accHeader, True)

                    ' The copy count comes from the print setting's NUMBERPRINTED.
                    If rptFunc.AcPrint(accPrintSetting.NUMBERPRINTED) = False Then
                        Return False
                    End If
                End Using
            End Using

            Return True
        Catch ex As Exception
            Throw
        Finally
            pReportPath = Nothing
            acsPrintSetting = Nothing
            accPrintSetting = Nothing
            accHeader = Nothing
            clsCom = Nothing
        End Try

    End Function

    ''' <summary>
    ''' ヘッダーデータ設定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getHeaderData(ByVal MNG_DIV As String, ByVal MNG_NO As Integer) As datHeader
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType.Name, "getHeaderData", LEDGERSHEET_TITLE, "病名マスタ詳細（Report）", "ヘッダーデータ取得 START")
        Dim accData As New datHeader

        Try
            With accData
                .PRT_ID = Me.GetType.Name
                .TITLE_NM = LEDGERSHEET_TITLE
                ' STR1 carries the management division and STR2 the management number. A template
                ' reading this header must look for the record key in these two fields.
                .STR1 = MNG_DIV
                .STR2 = MNG_NO
            End With

            Return accData
        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local after Return leaves the caller's returned header intact.
            accData = Nothing
        End Try

    End Function


End Class
