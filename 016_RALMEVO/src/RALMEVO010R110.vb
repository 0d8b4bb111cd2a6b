' Two report classes follow one pattern: each overrides getWorkData from RALMEVO010R000 to decide
' whether there are any rows to print, and each reads a different import log table. The SELECT is
' prepared once with an integer @ERR_FLG parameter. It runs with 0 when pOkPrint is set and, only
' if no row was found yet, with 1 when pErrprint is set. Both constructors pass the calling form
' straight to the base class.
Option Explicit On
Option Strict On
Imports System
Imports XCM.clsCNSTDEF

''' <summary>
''' 貸出物一覧 クラス
''' </summary>
Public Class RALMEVO010R110
    Inherits RALMEVO010R000

#Region "定数"
    ''' <summary>ログ出力クラス</summary>
    Private Const CST_LOG_CLASS As String = "貸出物一覧"
#End Region


#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">呼出元PG</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)

        ' 基本クラス
        MyBase.New(pForm)
    End Sub
#End Region

#Region "ワークデータ確認"
    ''' <summary>
    ''' ワークデータ確認
    ''' </summary>
    ''' <param name="pDb">DBオブジェクト</param>
    ''' <returns>True:データあり、False:なし</returns>
    Protected Overrides Function getWorkData(pDb As TELREMEX.clsDB) As Boolean
        ' Only the start is logged, at debug level; neither the return nor the rethrow writes an
        ' end entry.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "getWorkData", _
         CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークデータ確認 START")
        Try
            Dim bolWorkdata As Boolean = False                                  '取込データの有無
            '取込データの有無
            pDb.setSQLDa(" SELECT SERIAL_NO FROM MTT_IMP_LOG_LENDITM WHERE ERR_FLG     = @ERR_FLG", False)
            ' The parameter is declared once and reused, so each later setValDa only changes its
            ' value before execQueryDa reruns the same statement.
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)


            '正常データ
            If Not bolWorkdata AndAlso pOkPrint Then
                ' ERR_FLG 0 selects the normal rows; when pOkPrint is False this query is not run
                ' at all.
                pDb.setValDa("@ERR_FLG", 0, False)
                Using dt As New System.Data.DataTable

                    pDb.execQueryDa(dt)
                    ' One row is enough, and the fetched rows are never read.
                    If dt.Rows.Count > 0 Then
                        bolWorkdata = True
                    End If
                End Using
            End If

            'エラーデータ
            If Not bolWorkdata AndAlso pErrprint Then
                ' This runs only when the normal query found nothing. For example, with both flags
                ' True and 3 normal rows, the result is True after a single query.
                pDb.setValDa("@ERR_FLG", 1, False)
                Using dtErr As New System.Data.DataTable

                    pDb.execQueryDa(dtErr)
                    If dtErr.Rows.Count > 0 Then
                        bolWorkdata = True
                    End If
                End Using
            End If

            ' False means no enabled query returned a row, including when both flags are False and
            ' no query ran.
            Return bolWorkdata

        Catch ex As Exception
            ' Rethrows the exception unchanged so the caller sees the original stack trace.
            Throw
        End Try
    End Function
#End Region

End Class

''' <summary>
''' 貸出一覧 クラス
''' </summary>
Public Class RALMEVO010R120
    Inherits RALMEVO010R000

#Region "定数"
    ''' <summary>ログ出力クラス</summary>
    Private Const CST_LOG_CLASS As String = "貸出一覧"
#End Region


#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">呼出元PG</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)

        ' 基本クラス
        MyBase.New(pForm)
    End Sub
#End Region

#Region "ワークデータ確認"
    ''' <summary>
    ''' ワークデータ確認
    ''' </summary>
    ''' <param name="pDb">DBオブジェクト</param>
    ''' <returns>True:データあり、False:なし</returns>
    Protected Overrides Function getWorkData(pDb As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "getWorkData", CST_LOG_PRODUCT, _
                CST_LOG_CLASS, "ワークデータ確認 START")
        Try
            Dim bolWorkdata As Boolean = False                                  '取込データの有無
            '取込データの有無
            pDb.setSQLDa(" SELECT SERIAL_NO FROM MTT_IMP_LOG_LEND WHERE ERR_FLG     = @ERR_FLG", False)
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)


            '正常データ
            If Not bolWorkdata AndAlso pOkPrint Then
                ' Same flow as the class above, against MTT_IMP_LOG_LEND; this query is skipped
                ' when pOkPrint is False.
                pDb.setValDa("@ERR_FLG", 0, False)
                Using dt As New System.Data.DataTable

                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        bolWorkdata = True
                    End If
                End Using
            End If

            'エラーデータ
            If Not bolWorkdata AndAlso pErrprint Then
                ' The error query is skipped when normal rows were already found or pErrprint is
                ' False.
                pDb.setValDa("@ERR_FLG", 1, False)
                Using dtErr As New System.Data.DataTable

                    pDb.execQueryDa(dtErr)
                    If dtErr.Rows.Count > 0 Then
                        bolWorkdata = True
                    End If
                End Using
            End If

            ' The result is True as soon as either enabled query returns at least one row.
            Return bolWorkdata

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
