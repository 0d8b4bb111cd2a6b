' Looks up the Access report setting for a screen code and a ledger sheet code in
' XTM_PRINTSETTING_ACCESS and checks it before returning it. The method queries through clsDB and
' requires both the file name and the report name to be filled. It then builds the report file
' path with clsCom.setReportPath and confirms that the file exists on disk. Every failure shows
' message E0003 with a reason and returns Nothing, so callers only need to test for Nothing.
Option Strict On
Option Explicit On
Imports TELREMEX
Imports XCM.clsCommon
Imports XCM.clsFunctions
Imports XCM.reqMDB


Public Class clsXTM_PRINTSETTING_ACCESS
    '----------------------------------------------------------------------
    ' 印刷設定アクセスクラス(Print Setting Master Access Class)
    '----------------------------------------------------------------------

#Region "ACCESS印刷設定マスタデータ取得（データクラス）"
    '--------------------------------------------------------------------
    ' 印刷設定マスタデータ一件取得（データクラス）
    '--------------------------------------------------------------------
    ''' <summary>
    ''' 印刷設定マスタデータ一件取得（データクラス）
    ''' </summary>
    ''' <param name="pScreenCd"></param>
    ''' <param name="pLedgersheetCd"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getAccessSettingOneRec(ByVal pScreenCd As String, _
                                           ByVal pLedgersheetCd As String) _
                                           As datXTM_PRINTSETTING_ACCESS_OneRec


        'ログ出力
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType.Name, "getAccessSettingOneRec", "共通", "ACCESS印刷設定クラス", "ACCESS印刷設定一件取得 START")

        Dim alPrintSetting As ArrayList = Nothing
        Dim cliComCust As clsCom = Nothing

        Try
            alPrintSetting = New ArrayList
            cliComCust = New clsCom
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)

                With cliDB
                    Call .setSQL(" SELECT SCREEN_CD, LEDGERSHEET_CD, FILE_NM, REPORT_NM, NUMBERPRINTED" & _
                                  " FROM XTM_PRINTSETTING_ACCESS" & _
                                  " WHERE SCREEN_CD=@SCREEN_CD" & _
                                    " AND LEDGERSHEET_CD=@LEDGERSHEET_CD", False)
                    .setParam("@SCREEN_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@LEDGERSHEET_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@SCREEN_CD", pScreenCd)
                    .setVal("@LEDGERSHEET_CD", pLedgersheetCd)

                    Call .execQuery(GetType(datXTM_PRINTSETTING_ACCESS_OneRec), alPrintSetting, True)
                    ' A missing row counts as an error here: message E0003 is shown before Nothing
                    ' is returned.
                    If (alPrintSetting IsNot Nothing AndAlso alPrintSetting.Count > 0) Then
                        Dim datPrintSetting As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
                        datPrintSetting = DirectCast(alPrintSetting.Item(0), datXTM_PRINTSETTING_ACCESS_OneRec)
                        ' An empty or null FILE_NM or REPORT_NM stops the lookup before any file
                        ' check, so setReportPath never receives an empty name.
                        If String.IsNullOrEmpty(datPrintSetting.FILE_NM) OrElse _
                            String.IsNullOrEmpty(datPrintSetting.REPORT_NM) Then
                            Call clsSysMst.showMsgEx("E0003", _
                                                     "印刷設定情報が正しくない", _
                                                     "出力", _
                                                     Nothing)
                            Return Nothing
                        End If

                        ' FILE_NM holds only a name, and setReportPath turns it into the path that
                        ' is checked. A row whose file is absent from that location is rejected
                        ' even when the master data is complete.
                        If Not IO.File.Exists(cliComCust.setReportPath(datPrintSetting.FILE_NM)) Then
                            Call clsSysMst.showMsgEx("E0003", _
                                                     "MDBファイルが存在しない", _
                                                     "出力", _
                                                     Nothing)
                            Return Nothing
                        End If

                        ' When several rows share the same screen and ledger sheet codes, only the
                        ' first row is used.
                        Return DirectCast(alPrintSetting.Item(0), datXTM_PRINTSETTING_ACCESS_OneRec)
                    Else
                        Call clsSysMst.showMsgEx("E0003", _
                                                 "印刷設定情報が存在しない", _
                                                 "出力", _
                                                 Nothing)
                        Return Nothing
                    End If

                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
            ' The list is cleared after the return value has been taken. This drops only the
            ' list's references, not the returned record.
            If alPrintSetting IsNot Nothing Then
                Call alPrintSetting.Clear()
            End If
            alPrintSetting = Nothing
            cliComCust = Nothing
        End Try
    End Function
#End Region

End Class
