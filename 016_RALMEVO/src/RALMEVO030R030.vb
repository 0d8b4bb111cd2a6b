Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' Decides whether the LTT_IMP_LOG_MNGITEMINFO work table has anything to print. Only getWorkData
''' is overridden here, and it reads the inherited print flags. It checks ERR_FLG 0, 1 and then 2,
''' each only when its flag is on, and stops at the first category that has rows.
''' </summary>
Public Class RALMEVO030R030
    Inherits RALMEVO010R000

    '********************************************
    '*　Constant
    '********************************************
    Private Const CST_LOG_CLASS As String = "管理物明細情報一覧"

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
            ' Only ERR_FLG filters this query, and the same statement is rerun with a different
            ' bound value per category.
            pDb.setSQLDa( _
              " SELECT SERIAL_NO FROM LTT_IMP_LOG_MNGITEMINFO" _
            & " WHERE ERR_FLG     = @ERR_FLG" _
            , False)

            ' The parameter is declared once, before any branch sets a value.
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            ' If pOkPrint is off, ERR_FLG 0 is never queried, even when OK rows exist.
            If Not pFlg AndAlso Me.pOkPrint = True Then
                '****************************************
                '* 正常分チェック
                '****************************************
                pDb.setValDa("@ERR_FLG", 0, False)
                Using pDt As New DataTable
                    pDb.execQueryDa(pDt)
                    ' Finding any row ends the search, because every later check first tests Not
                    ' pFlg.
                    If pDt.Rows.Count > 0 Then pFlg = True
                End Using
            End If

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

            If Not pFlg AndAlso Me.pSlightErrPrint = True Then
                '****************************************
                '* 軽微エラー分チェック
                '****************************************
                pDb.setValDa("@ERR_FLG", 2, False)
                Using pDt As New DataTable
                    pDb.execQueryDa(pDt)
                    If pDt.Rows.Count > 0 Then pFlg = True
                End Using
            End If

            ' False means that no enabled category has rows in the table.
            Return pFlg

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Function
End Class
