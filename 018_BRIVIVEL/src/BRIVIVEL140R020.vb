' Prints or previews the detail report for a single surgery name master entry. Unlike the list
' report, it fills no work table. The public method builds a header carrying the management
' division and number, finds the print setting for the calling form and this class, and replaces
' the stored header inside one database connection. It then calls the print helper, and returns
' False when no setting is found or printing fails.
Imports TELREMEX
Imports TELREMEX.clsDB
Imports TELREMEX.clsSysMst
Imports BRIVIVEL.clsReportFunc
Imports TELREMEX.clsConst
Imports XCM.ExceptionBox
Imports BRIVIVEL.SharedClass


Public Class BRIVIVEL140R020
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements System.IDisposable

#Region "       変数宣言"
    '画面項目           指定画面名：BRIVIVEL140A
    Private pFrm As frmBase = Nothing
#End Region
#Region "       定数定義"
    Private Const LEDGERSHEET_TITLE As String = "手術名マスタ詳細" 'レポートタイトル
#End Region

    ''' <summary>
    ''' Only releases the form reference.
    ''' </summary>
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            pFrm = Nothing
        End If
    End Sub

    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        System.GC.SuppressFinalize(Me)
    End Sub

    Public Sub New(ByVal pForm As Form)
        pFrm = pForm
    End Sub

#Region "手術名マスタ詳細"
    ''' <summary>
    ''' pMng_Div and pMng_No reach the report only through the header record; pValuePrint is passed
    ''' unchanged to the report helper.
    ''' </summary>
    Public Function Prn_OPE_NM_details(ByVal pMng_Div As String, pMng_No As Integer, pValuePrint As Boolean) As Boolean
        pFrm.log(clsSysMst.logLevel.DBG, "Prn_DISEASE_details", "印刷・プレビュー処理（手術名マスタ詳細） START")

        Dim clsXTM_PRINTSETTING_ACCESS As clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim pTargetDataRowRec As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim prtHeaderData As datHeader = Nothing
        Dim clsCom As clsCom = Nothing
        Dim sFileName As String = Nothing
        Try
            clsXTM_PRINTSETTING_ACCESS = New clsXTM_PRINTSETTING_ACCESS
            clsCom = New clsCom

            prtHeaderData = getHeaderData(pMng_Div, pMng_No)

            '印刷設定マスタ・アクセスインスタンス生成
            pTargetDataRowRec = clsXTM_PRINTSETTING_ACCESS.getAccessSettingOneRec( _
                                pFrm.Name, _
                                MyClass.GetType().Name() _
                                                                                 )

            ' Without a setting row the method returns before opening the database.
            If pTargetDataRowRec Is Nothing Then
                Return False
            End If

            sFileName = clsCom.setReportPath(pTargetDataRowRec.FILE_NM)

            ' Using guarantees both objects are disposed, even on an early Return or an exception.
            Using clsDB As New clsDB(ctlConfigData, False)
                Using clsReportFunc As New clsReportFunc(pFrm, sFileName, pTargetDataRowRec.REPORT_NM, pValuePrint)

                    'ヘッダーデータ抹消処理
                    clsReportFunc.exeHeaderDel(clsDB, pTargetDataRowRec.REPORT_NM, True)

                    'ヘッダーデータ出力処理
                    clsReportFunc.exeHeaderIns(clsDB, prtHeaderData, True)

                    ' The copy count comes from the setting row, and a False result from AcPrint
                    ' is passed back to the caller.
                    If clsReportFunc.AcPrint(pTargetDataRowRec.NUMBERPRINTED) = False Then
                        Return False
                    End If
                End Using
            End Using

            Return True
        Catch ex As Exception
            Throw
        Finally
            sFileName = Nothing
            clsXTM_PRINTSETTING_ACCESS = Nothing
            pTargetDataRowRec = Nothing
            prtHeaderData = Nothing
            clsCom = Nothing
        End Try
    End Function
    ''' <summary>
    ''' ヘッダーデータ取得処理
    ''' </summary>
    Private Function getHeaderData(MNG_DIV As String, MNG_NO As Integer) As datHeader
        ' Puts the management division in STR1 and the number in STR2, alongside the class name as
        ' report id and the fixed title.
        logEx(clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType().Name, _
              "getHeaderData", "手術名マスタ参照", _
              "手術名マスタ詳細（Report）", _
              "ヘッダーデータ取得 START")


        Dim headerData As New datHeader

        Try
            With headerData

                .PRT_ID = Me.GetType().Name
                .TITLE_NM = LEDGERSHEET_TITLE
                .STR1 = MNG_DIV
                .STR2 = MNG_NO
            End With

            Return headerData
        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local does not affect the header already returned.
            headerData = Nothing
        End Try

    End Function
#End Region

End Class
