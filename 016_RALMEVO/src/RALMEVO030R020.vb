' Provides the header and the work-data check for a report built from LTT_IMP_LOG_BASIC.
' getHeaderData packs the title, the OK, error and slight-error print flags, the privacy flag and
' the management item code into a datHeader. getWorkData runs one SELECT up to three times with
' different ERR_FLG values, 0, 1 and 2, each only when its flag is set. It returns True at the
' first category that has rows. Unlike the header, the query does not use pMngItem_Cd.
Imports TELREMEX
Imports BRIVIVEL

Public Class RALMEVO030R020
    Inherits RALMEVO010R000

    '********************************************
    '*　Constant
    '********************************************
    Private Const CST_LOG_CLASS As String = "患者基本情報一覧"

    '********************************************
    '*　Public Variable
    '********************************************
    Public pTitleNm As String = String.Empty            '帳票タイトル
    ''' <summary>
    ''' Here the code only reaches the header through STR5; the work-data query does not filter on
    ''' it.
    ''' </summary>
    Public pMngItem_Cd As String = String.Empty         '管理物コード

    '********************************************
    '*　constractor
    '********************************************
    Public Sub New(ByVal pForm As frmBase)
        MyBase.New(pForm)

    End Sub

    '********************************************
    '*　すべての項目、値をセットする
    '********************************************
    Protected Overrides Function getHeaderData() As datHeader

        TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.DBG _
                            , Me.GetType().Assembly.GetName.Name _
                            , Me.GetType().Name _
                            , "getHedderData" _
                            , CST_LOG_PRODUCT _
                            , CST_LOG_CLASS _
                            , "ヘッダ情報編集 START")

        Dim pH As datHeader
        Try
            '****************************************
            '* ヘッダオブジェクト生成
            '****************************************
            pH = New datHeader
            With pH
                ' The report ID is the class name, here "RALMEVO030R020".
                .PRT_ID = Me.GetType().Name
                .TITLE_NM = Me.pTitleNm
                ' STR1 to STR4 carry the three print flags and the privacy flag as text, and STR5
                ' carries the code, in that fixed order.
                .STR1 = Me.pOkPrint.ToString
                .STR2 = Me.pErrprint.ToString
                .STR3 = Me.pSlightErrPrint.ToString
                .STR4 = Me.pPrivacy.ToString
                .STR5 = Me.pMngItem_Cd
            End With
            Return pH
        Catch ex As Exception
            Throw
        Finally
            ' The header is already chosen as the return value before this runs, so the caller
            ' still gets it.
            pH = Nothing
        End Try

    End Function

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
            ' The table is checked for all management items; ERR_FLG is the only condition.
            pDb.setSQLDa( _
              " SELECT SERIAL_NO FROM LTT_IMP_LOG_BASIC" _
            & " WHERE ERR_FLG     = @ERR_FLG" _
            , False)

            ' The parameter is declared once, and each branch binds only its value before
            ' rerunning the statement.
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            ' Each check runs only while nothing has been found and its flag is set. For example,
            ' if OK rows exist, the error and slight-error queries are skipped even when their
            ' flags are on.
            If Not pFlg AndAlso Me.pOkPrint = True Then
                '****************************************
                '* 正常分チェック
                '****************************************
                pDb.setValDa("@ERR_FLG", 0, False)
                Using pDt As New DataTable
                    pDb.execQueryDa(pDt)
                    ' A single row is enough to set the result; the row contents are not used.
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

            ' The result is False if every enabled category returned no rows, or if no flag is
            ' set.
            Return pFlg

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Function

End Class
