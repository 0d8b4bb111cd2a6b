' Reads the Excel template setting for a screen code and a ledger sheet code from
' XTM_PRINTSETTING_EXCEL, in a checked form and an unchecked form. getChkExcelSettingOneRec
' validates the row and resolves the template path into its ByRef argument. It then confirms that
' the file exists and, when a clsExcelFunc is supplied, that the named sheet is in it. Each
' failure shows message E0003 and returns Nothing. getExcelSettingOneRec runs the same query but
' returns the first row or Nothing, with no checks and no messages.
Option Strict On
Option Explicit On
Imports TELREMEX
Imports XCM.clsCommon
Imports XCM.clsFunctions
Imports XCM.reqMDB


Public Class clsXTM_PRINTSETTING_EXCEL
    '----------------------------------------------------------------------
    ' 印刷設定クラス(Print Setting Master Access Class)
    '----------------------------------------------------------------------


#Region "EXCEL印刷設定マスタデータ取得（データクラス）"
    '--------------------------------------------------------------
    ''' <summary>
    ''' 印刷設定マスタデータ一件取得（データクラス）
    ''' </summary>
    ''' <param name="pScreenCd"></param>
    ''' <param name="pLedgersheetCd"></param>
    ''' <returns>
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    Public Function getChkExcelSettingOneRec(ByVal pScreenCd As String, _
                                         ByVal pLedgersheetCd As String, _
                                         ByRef pFilePath As String, _
                                         Optional cliExcelFunc As clsExcelFunc = Nothing) _
                                         As datXTM_PRINTSETTING_EXCEL_OneRec

        'ログ出力
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType.Name, "getExcelSettingOneRec", "共通", "EXCEL印刷設定クラス", "EXCEL印刷設定一件取得 START")

        ' pFilePath is both input and output. A caller that passes Nothing gets the resolved
        ' template path back. A caller that passes a path keeps it, and FILE_NM is then not used
        ' to build the path.
        Dim alPrintSetting As ArrayList = Nothing
        Dim cliComCust As clsCom = Nothing

        Try
            alPrintSetting = New ArrayList
            cliComCust = New clsCom
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)

                With cliDB
                    Call .setSQL(" SELECT SCREEN_CD, LEDGERSHEET_CD, FILE_NM, SHEET_NM, NUMBERPRINTED" & _
                                  " FROM XTM_PRINTSETTING_EXCEL" & _
                                  " WHERE SCREEN_CD=@SCREEN_CD" & _
                                    " AND LEDGERSHEET_CD=@LEDGERSHEET_CD", False)
                    .setParam("@SCREEN_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@LEDGERSHEET_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@SCREEN_CD", pScreenCd)
                    .setVal("@LEDGERSHEET_CD", pLedgersheetCd)

                    Call .execQuery(GetType(datXTM_PRINTSETTING_EXCEL_OneRec), alPrintSetting, True)
                    ' No matching row and a row with an empty SHEET_NM both end in E0003, each
                    ' with its own reason text.
                    If (alPrintSetting IsNot Nothing AndAlso alPrintSetting.Count > 0) Then
                        Dim datPrintSetting As datXTM_PRINTSETTING_EXCEL_OneRec = Nothing
                        datPrintSetting = DirectCast(alPrintSetting.Item(0), datXTM_PRINTSETTING_EXCEL_OneRec)
                        ' Only SHEET_NM has to be filled here; FILE_NM is passed to
                        ' setExcelTemplatePath as it stands.
                        If String.IsNullOrEmpty(datPrintSetting.SHEET_NM) Then
                            Call clsSysMst.showMsgEx("E0003", _
                                                     "印刷設定情報が正しくない", _
                                                     "出力", _
                                                     Nothing)
                            Return Nothing
                        End If
                        ' Example: called with pFilePath = Nothing and FILE_NM = "A.xlsx",
                        ' pFilePath becomes setExcelTemplatePath("A.xlsx"). It stays set even if a
                        ' later check fails and Nothing is returned.
                        If pFilePath Is Nothing Then
                            pFilePath = cliComCust.setExcelTemplatePath(datPrintSetting.FILE_NM)
                        End If
                        ' The existence check runs on whichever path was chosen, and the message
                        ' names that path so the missing file can be located.
                        If Not IO.File.Exists(pFilePath) Then
                            Call clsSysMst.showMsgEx("E0003", _
                                                     "雛型ファイルが存在しない", _
                                                     "出力", _
                                                     "必要ファイル：" & pFilePath)
                            Return Nothing
                        End If
                        ' The sheet check is skipped when no clsExcelFunc is passed, so a template
                        ' without the sheet then still passes. When one is passed, chkSheetFind
                        ' must find SHEET_NM in the file at pFilePath.
                        If cliExcelFunc IsNot Nothing AndAlso Not cliExcelFunc.chkSheetFind(pFilePath, datPrintSetting.SHEET_NM) Then
                            Call clsSysMst.showMsgEx("E0003", _
                                                     "雛型ファイルが正しくない", _
                                                     "出力", _
                                                     Nothing)
                            Return Nothing
                        End If

                        datPrintSetting = Nothing
                        ' Setting datPrintSetting to Nothing only drops the local reference; the
                        ' returned record is the same first list item.
                        Return DirectCast(alPrintSetting.Item(0), datXTM_PRINTSETTING_EXCEL_OneRec)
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
            If alPrintSetting IsNot Nothing Then
                Call alPrintSetting.Clear()
            End If
            alPrintSetting = Nothing
            cliComCust = Nothing
        End Try
    End Function

#End Region

#Region "EXCEL印刷設定マスタデータ取得（データクラス）"
    '--------------------------------------------------------------
    ''' <summary>
    ''' 印刷設定マスタデータ一件取得（データクラス）
    ''' </summary>
    ''' <param name="pScreenCd"></param>
    ''' <param name="pLedgersheetCd"></param>
    ''' <returns>
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    Public Function getExcelSettingOneRec(ByVal pScreenCd As String, _
                                         ByVal pLedgersheetCd As String) _
                                         As datXTM_PRINTSETTING_EXCEL_OneRec

        'ログ出力
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType.Name, "getExcelSettingOneRec", "共通", "EXCEL印刷設定クラス", "EXCEL印刷設定一件取得 START")

        ' Both objects are created at their declarations, so the Finally block has a list to clear
        ' whenever the Try is entered.
        Dim alPrintSetting As New ArrayList
        Dim cliComCust As New clsCom

        Try
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)

                With cliDB
                    Call .setSQL(" SELECT SCREEN_CD, LEDGERSHEET_CD, FILE_NM, SHEET_NM, NUMBERPRINTED" & _
                                  " FROM XTM_PRINTSETTING_EXCEL" & _
                                  " WHERE SCREEN_CD=@SCREEN_CD" & _
                                    " AND LEDGERSHEET_CD=@LEDGERSHEET_CD", False)
                    .setParam("@SCREEN_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@LEDGERSHEET_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@SCREEN_CD", pScreenCd)
                    .setVal("@LEDGERSHEET_CD", pLedgersheetCd)

                    Call .execQuery(GetType(datXTM_PRINTSETTING_EXCEL_OneRec), alPrintSetting, True)

                    ' None of the file or sheet checks of getChkExcelSettingOneRec are applied
                    ' here. An empty result simply gives Nothing, and no message is shown.
                    If (alPrintSetting IsNot Nothing AndAlso alPrintSetting.Count > 0) Then
                        Return DirectCast(alPrintSetting.Item(0), datXTM_PRINTSETTING_EXCEL_OneRec)
                    Else
                        Return Nothing
                    End If

                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
            ' Clearing runs after the return value is taken and leaves the returned record
            ' untouched.
            If alPrintSetting IsNot Nothing Then
                Call alPrintSetting.Clear()
            End If
            alPrintSetting = Nothing
            cliComCust = Nothing
        End Try

    End Function


#End Region
End Class
