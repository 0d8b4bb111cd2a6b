Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' Decides whether the LTT_IMP_LOG_LENDINFO work table holds rows worth printing. Only getWorkData
''' is overridden. It queries ERR_FLG 0 when pOkPrint is set and ERR_FLG 1 when pErrprint is set,
''' and stops at the first hit.
''' </summary>
Public Class RALMEVO030R040
    Inherits RALMEVO010R000

    '********************************************
    '*　Constant
    '********************************************
    Private Const CST_LOG_CLASS As String = "貸出一覧"

    '********************************************
    '*　constractor
    '********************************************
    Public Sub New(ByVal pForm As frmBase)
        MyBase.New(pForm)

    End Sub

    '********************************************
    '*　ワークデータ確認
    '********************************************
    Protected Overrides Function getWorkData(ByVal pDb As clsDB) As Boolean

        TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG _
                            , Me.GetType().Assembly.GetName.Name _
                            , Me.GetType().Name _
                            , "getWorkData" _
                            , CST_LOG_PRODUCT _
                            , CST_LOG_CLASS _
                            , "ワークデータ確認 START")

        Dim pFlg As Boolean = False
        Try
            ' The same statement is reused for both checks, and only the bound ERR_FLG value
            ' changes.
            pDb.setSQLDa( _
              " SELECT SERIAL_NO FROM LTT_IMP_LOG_LENDINFO" _
            & " WHERE ERR_FLG     = @ERR_FLG" _
            , False)

            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            ' The OK check runs first, so when it finds rows the error check is skipped.
            If Not pFlg AndAlso Me.pOkPrint = True Then
                '****************************************
                '* 正常分チェック
                '****************************************
                pDb.setValDa("@ERR_FLG", 0, False)
                Using pDt As New DataTable
                    pDb.execQueryDa(pDt)
                    If pDt.Rows.Count > 0 Then pFlg = True
                End Using
            End If

            ' This is the last check; no ERR_FLG 2 query follows, so pSlightErrPrint does not
            ' affect the result.
            If Not pFlg AndAlso Me.pErrprint = True Then
                '****************************************
                '* エラー分チェック
                '****************************************
                pDb.setValDa("@ERR_FLG", 1, False)
                Using pDt As New DataTable
                    pDb.execQueryDa(pDt)
                    If pDt.Rows.Count > 0 Then pFlg = True
                End Using
            End If

            ' The result is True only when ERR_FLG 0 or ERR_FLG 1 rows exist for an enabled flag.
            Return pFlg

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Function

End Class
