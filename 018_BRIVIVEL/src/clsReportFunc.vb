' Writes and clears per-host work rows in the header and detail work tables through a clsDB
' instance, and runs a named report from a database file through clsReport. exeWorkDel and
' exeHeaderDel remove rows keyed by this machine's host name, and exeHeaderIns writes one header
' row under that same host name. AcPrint runs exeThreadAcPrint on a new worker thread in display
' mode, or on the caller's thread in print mode. exeThreadAcPrint disables the calling form's
' controls before output and restores them in its Finally block. The saved control states and the
' last active control sit in instance fields that the start and end invokers share. From the
' worker thread, form work is marshalled through Invoke with the delegates declared further down.
Imports TELREMEX
Imports Microsoft.Office.Interop
Imports System.Windows.Forms

Public Class clsReportFunc
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    Private pValueDbName As String = Nothing                                  ' DB名プロパティ変数
    Private pValueReportName As String = Nothing                              ' レポート名プロパティ変数
    ''' <summary>
    ''' True sends output on the calling thread through OpenReport and exePut. False takes the
    ''' display path on a worker thread and routes all form work through Invoke.
    ''' </summary>
    Private pValuePrintMode As Boolean = False                                ' 出力モードプロパティ変数
    ''' <summary>
    ''' May be Nothing. Then messages go through clsSysMst, and the cursor and enable/disable steps
    ''' are skipped by their Nothing checks.
    ''' </summary>
    Private pValueFrm As frmBase = Nothing                                    ' 呼び出しもとのフォームへのプロパティ変数
    ''' <summary>
    ''' Maps each control name to its Enabled value from before disabling. It is created on the
    ''' first disable and set back to Nothing after the restore, so every disable must be followed
    ''' by an enable before the next disable.
    ''' </summary>
    Private haCtlEnabled As Hashtable = Nothing                               ' コントロールの状態保持用ハッシュテーブル
    ''' <summary>
    ''' Set by startAceessFormInvoker from the form's ActiveControl. endAccessFormInvoker focuses it
    ''' again once the controls are re-enabled.
    ''' </summary>
    Private LastActCtl As Control = Nothing                                   ' 最後にアクティブだったコントロール
    ''' <summary>
    ''' exeThreadAcPrint declares a Using local with this same name, which hides this field inside
    ''' that block.
    ''' </summary>
    Private cliReport As clsReport = Nothing                                  ' アクセスレポートアクセスオブジェクト()
  
    Private Copies As Integer = 0                                             ' 拡張印刷画面で選択された部数


    ''' <summary>
    ''' Reset to False at the start of each exeThreadAcPrint run. Set to True when that run reaches
    ''' its error handler after showing or logging the S0023 message.
    ''' </summary>
    Private errFlg As Boolean = False

    ''' <summary>
    ''' The protected overload has no work in its disposing branch, so disposing releases nothing
    ''' held by this class. SuppressFinalize keeps the runtime from finalizing the object again
    ''' later.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Does nothing for either value of disposing. Any resources added to the class need releasing
    ''' inside the If block.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If disposing Then

        End If
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="frm">呼び出しもとのフォーム</param>
    ''' <param name="pdbname">DB名</param>
    ''' <param name="preportname">レポート名</param>
    ''' <param name="pprintmode">出力モード(True:印刷 False:画面表示)</param>
    ''' <remarks></remarks>
    Sub New(ByVal frm As frmBase, ByVal pdbname As String, ByVal preportname As String, ByVal pprintmode As Boolean)
        ' Only stores the arguments, with no checks. A Nothing frm is allowed, and the message
        ' helpers then fall back to clsSysMst.
        pValueFrm = frm
        pValueDbName = pdbname
        pValueReportName = preportname
        pValuePrintMode = pprintmode
    End Sub

    ''' <summary>
    ''' MDBワーク削除
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub exeWorkDel(ByVal db As clsDB, ByVal pReportId As String, ByVal pMeiDelSql As String, ByVal pStrDelParamRpt As String, ByVal pStrDelParamHst As String)
        ' The log entry names the class as clsReport, so look for this method's entries under that
        ' name.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "BRIVIVEL", "clsReport", "exeWorkDel", "共通", "レポート共通", "MDBワーク削除ワーク削除（ホスト名　＋　レポートID指定） START")

        ' The header row for this host and report is deleted first, with pTran True, and the
        ' detail rows after it. The header deletion runs even when pMeiDelSql is empty.
        Try
            '---------------------------------------------------------------------------------------------
            'MDBヘッダーワークの削除（1番の後にDeleteしないとデッドロックになる）
            '引数のレポートIDとHOST_NMの組で消す
            '---------------------------------------------------------------------------------------------
            exeHeaderDel(db, pReportId, True)

            ' pMeiDelSql must contain markers named exactly as pStrDelParamHst and
            ' pStrDelParamRpt. For example, a statement using @HOST_NM and @PRT_ID is called with
            ' those two names. Nothing or an empty string skips the detail deletion entirely.
            If Not String.IsNullOrEmpty(pMeiDelSql) Then
                With db
                    '---------------------------------------------------------------------------------------------
                    'MDBの印刷系明細ワークの削除
                    '引数のレポートIDとHOST_NMの組で消す
                    '---------------------------------------------------------------------------------------------
                    .setSQL(pMeiDelSql, False)
                    ' Both markers are declared before any value is set. The host marker always
                    ' receives clsConst.CST_HOST_NM, so rows written under another host name are
                    ' left untouched.
                    .setParam(pStrDelParamHst, clsDB.Enum_dbType.dbNVarChar)
                    .setParam(pStrDelParamRpt, clsDB.Enum_dbType.dbNVarChar)
                    .setVal(pStrDelParamHst, clsConst.CST_HOST_NM)
                    .setVal(pStrDelParamRpt, pReportId)
                    .execNonQuery() '6.2.6 コミットを外だし
                End With
            End If
        Catch ex As Exception
            ' Throw with no argument rethrows the same exception with its original stack, leaving
            ' handling to the caller.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' MDBワーク削除（実/上回りハイドア共通用）
    ''' </summary>
    ''' <remarks>delete入れ替え</remarks>
    Public Sub exeWorkDel(ByVal db As clsDB, ByVal pMeiDelSql As String, ByVal pStrDelParamHst As String, Optional ByVal pTran As Boolean = True)
        ' Unlike the report-ID overload, this one deletes no header rows and binds only the host
        ' name. pMeiDelSql must therefore contain the single marker named by pStrDelParamHst.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "BRIVIVEL", "clsReport", "exeWorkDel", "共通", "レポート共通", "MDBワーク削除ワーク削除（ホスト名の指定） START")

        Try
            ' Nothing or an empty statement makes the whole call a no-op apart from the log entry.
            If Not String.IsNullOrEmpty(pMeiDelSql) Then
                With db
                    '---------------------------------------------------------------------------------------------
                    'MDBの印刷系明細ワークの削除
                    'ユーザーIDのみ（Paraが１つ)で消す（実/上回りハイドア用：最初のSQLのみ違う)
                    '---------------------------------------------------------------------------------------------
                    .setSQL(pMeiDelSql, False)
                    .setParam(pStrDelParamHst, clsDB.Enum_dbType.dbNVarChar)
                    .setVal(pStrDelParamHst, clsConst.CST_HOST_NM)                  'Parameterマーカーへの値の設定 - 
                    ' pTran defaults to True and is passed straight to execNonQuery. The report-ID
                    ' overload instead calls execNonQuery with no argument for its detail
                    ' statement.
                    .execNonQuery(pTran)                                          '   
                End With
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' MDBヘッダーワークの削除
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub exeHeaderDel(ByVal db As clsDB, ByVal pReportId As String, ByVal pTran As Boolean)
        ' Deletes the XTW_HEADER_WORK rows whose HOST_NM is this machine's CST_HOST_NM and whose
        ' PRT_ID equals pReportId. When no row matches, nothing is deleted and the statement still
        ' succeeds. The log entry is written under the class name clsReport.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "BRIVIVEL", "clsReport", "exeHedderDel", "共通", "レポート共通", "ヘッダーワークのDelete START")
        '---------------------------------------------------------------------------------------------
        'MDBヘッダーワークの削除
        '引数のレポート名とHOST_NMの組で消す
        '---------------------------------------------------------------------------------------------
        Try
            With db
                '2.5.1 change start
                .setSQL(" DELETE FROM XTW_HEADER_WORK " & _
                        "WHERE HOST_NM=@HOST_NM AND PRT_ID=@PRT_ID", False)
                ' Markers are declared before values are set, in the same pattern that
                ' exeHeaderIns and exeWorkDel use.
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@PRT_ID", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)                  'Parameterマーカーへの値の設定 - 
                .setVal("@PRT_ID", pReportId)                  'Parameterマーカーへの値の設定 - 
                ' pTran is passed through unchanged. exeWorkDel calls this method with True.
                .execNonQuery(pTran)                                          '   
                '2.5.1 change end
            End With

        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' MDBヘッダーワークのINSERT
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub exeHeaderIns(ByVal db As clsDB, ByVal pInsDat As datHeader, ByVal pTran As Boolean)
        ' Inserts exactly one row per call and deletes nothing first. Calling it twice for the
        ' same host and report without exeHeaderDel in between tries to add a second row with the
        ' same HOST_NM and PRT_ID.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "BRIVIVEL", Me.GetType.Name(), "exeHedderIns", "共通", "レポート共通", "ヘッダーワークのINSERT START")
        '---------------------------------------------------------------------------------------------
        'XTW_HEADER_WORK のINSERT
        '---------------------------------------------------------------------------------------------
        Dim cXTM_HSPNAME As New clsXTM_HSPNAME
        ' Stays Nothing when the lookup returns no record. The DPM_NM branch below checks for that
        ' before reading DPM_NM.
        Dim dHspName As datHspName_OneRec = Nothing

        Try
            'DPM名+作業場名の取得
            dHspName = cXTM_HSPNAME.getHspName_OneRec_DataClass(db)

            ' The column list and the VALUES list each have 71 entries in the same order: nine
            ' fixed columns, STR1 to STR60, then the two update-stamp columns. Adding a column
            ' means editing both lists and adding the matching setParam and setVal calls.
            With db
                '2.5.1 change start
                .setSQL(" INSERT INTO XTW_HEADER_WORK( " & _
                            "HOST_NM, " & _
                            "PRT_ID, " & _
                            "TITLE_NM, " & _
                            "COMMENT_TOP, " & _
                            "COMMENT_LEFT, " & _
                            "COMMENT_RIGHT, " & _
                            "COMMENT1, " & _
                            "COMMENT2, " & _
                            "DPM_NM, " & _
                            "STR1, " & _
                            "STR2, " & _
                            "STR3, " & _
                            "STR4, " & _
                            "STR5, " & _
                            "STR6, " & _
                            "STR7, " & _
                            "STR8, " & _
                            "STR9, " & _
                            "STR10, " & _
                            "STR11, " & _
                            "STR12, " & _
                            "STR13, " & _
                            "STR14, " & _
                            "STR15, " & _
                            "STR16, " & _
                            "STR17, " & _
                            "STR18, " & _
                            "STR19, " & _
                            "STR20, " & _
                            "STR21, " & _
                            "STR22, " & _
                            "STR23, " & _
                            "STR24, " & _
                            "STR25, " & _
                            "STR26, " & _
                            "STR27, " & _
                            "STR28, " & _
                            "STR29, " & _
                            "STR30, " & _
                            "STR31, " & _
                            "STR32, " & _
                            "STR33, " & _
                            "STR34, " & _
                            "STR35, " & _
                            "STR36, " & _
                            "STR37, " & _
                            "STR38, " & _
                            "STR39, " & _
                            "STR40, " & _
                            "STR41, " & _
                            "STR42, " & _
                            "STR43, " & _
                            "STR44, " & _
                            "STR45, " & _
                            "STR46, " & _
                            "STR47, " & _
                            "STR48, " & _
                            "STR49, " & _
                            "STR50, " & _
                            "STR51, " & _
                            "STR52, " & _
                            "STR53, " & _
                            "STR54, " & _
                            "STR55, " & _
                            "STR56, " & _
                            "STR57, " & _
                            "STR58, " & _
                            "STR59, " & _
                            "STR60, " & _
                            "LASTUPDUSER_CD, " & _
                            "LASTUPD_DT " & _
                        ") VALUES( " & _
                            "@HOST_NM " & _
                            ",@PRT_ID " & _
                            ",@TITLE_NM " & _
                            ",@COMMENT_TOP " & _
                            ",@COMMENT_LEFT " & _
                            ",@COMMENT_RIGHT " & _
                            ",@COMMENT1 " & _
                            ",@COMMENT2 " & _
                            ",@DPM_NM " & _
                            ",@STR1 " & _
                            ",@STR2 " & _
                            ",@STR3 " & _
                            ",@STR4 " & _
                            ",@STR5 " & _
                            ",@STR6 " & _
                            ",@STR7 " & _
                            ",@STR8 " & _
                            ",@STR9 " & _
                            ",@STR10 " & _
                            ",@STR11 " & _
                            ",@STR12 " & _
                            ",@STR13 " & _
                            ",@STR14 " & _
                            ",@STR15 " & _
                            ",@STR16 " & _
                            ",@STR17 " & _
                            ",@STR18 " & _
                            ",@STR19 " & _
                            ",@STR20 " & _
                            ",@STR21 " & _
                            ",@STR22 " & _
                            ",@STR23 " & _
                            ",@STR24 " & _
                            ",@STR25 " & _
                            ",@STR26 " & _
                            ",@STR27 " & _
                            ",@STR28 " & _
                            ",@STR29 " & _
                            ",@STR30 " & _
                            ",@STR31 " & _
                            ",@STR32 " & _
                            ",@STR33 " & _
                            ",@STR34 " & _
                            ",@STR35 " & _
                            ",@STR36 " & _
                            ",@STR37 " & _
                            ",@STR38 " & _
                            ",@STR39 " & _
                            ",@STR40 " & _
                            ",@STR41 " & _
                            ",@STR42 " & _
                            ",@STR43 " & _
                            ",@STR44 " & _
                            ",@STR45 " & _
                            ",@STR46 " & _
                            ",@STR47 " & _
                            ",@STR48 " & _
                            ",@STR49 " & _
                            ",@STR50 " & _
                            ",@STR51 " & _
                            ",@STR52 " & _
                            ",@STR53 " & _
                            ",@STR54 " & _
                            ",@STR55 " & _
                            ",@STR56 " & _
                            ",@STR57 " & _
                            ",@STR58 " & _
                            ",@STR59 " & _
                            ",@STR60 " & _
                            ",@LASTUPDUSER_CD " & _
                            ",@LASTUPD_DT" & _
                        ")", False)                                                         '   
                ' Every marker is declared as NVarChar except @LASTUPD_DT, which is declared as
                ' DateTime to match the Now value bound to it.
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@PRT_ID", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@TITLE_NM", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@COMMENT_TOP", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@COMMENT_LEFT", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@COMMENT_RIGHT", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@COMMENT1", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@COMMENT2", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@DPM_NM", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR1", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR2", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR3", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR4", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR5", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR6", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR7", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR8", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR9", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR10", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR11", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR12", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR13", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR14", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR15", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR16", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR17", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR18", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR19", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR20", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR21", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR22", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR23", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR24", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR25", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR26", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR27", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR28", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR29", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR30", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR31", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR32", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR33", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 

                .setParam("@STR34", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR35", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR36", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR37", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR38", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR39", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR40", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR41", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR42", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR43", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR44", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR45", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR46", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR47", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR48", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR49", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR50", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR51", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR52", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR53", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR54", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR55", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR56", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR57", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR58", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR59", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@STR60", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)                'Parameterマーカーの宣言 - 
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)                'Parameterマーカーの宣言 - 

                ' HOST_NM comes from this machine's constant, not from pInsDat. The row therefore
                ' always carries the same host key that exeHeaderDel and exeWorkDel delete by.
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)                  'Parameterマーカーへの値の設定 - 
                .setVal("@PRT_ID", pInsDat.PRT_ID)                  'Parameterマーカーへの値の設定 - 
                .setVal("@TITLE_NM", pInsDat.TITLE_NM)                  'Parameterマーカーへの値の設定 - 
                .setVal("@COMMENT_TOP", pInsDat.COMMENT_TOP)                  'Parameterマーカーへの値の設定 - 
                .setVal("@COMMENT_LEFT", pInsDat.COMMENT_LEFT)                  'Parameterマーカーへの値の設定 - 
                .setVal("@COMMENT_RIGHT", pInsDat.COMMENT_RIGHT)                  'Parameterマーカーへの値の設定 - 
                .setVal("@COMMENT1", pInsDat.COMMENT1)                  'Parameterマーカーへの値の設定 - 
                .setVal("@COMMENT2", pInsDat.COMMENT2)                  'Parameterマーカーへの値の設定 - 

                ' Worked cases: with a record found and ENV_00136 equal to 1, DPM_NM gets the
                ' record's DPM_NM. With ENV_00136 equal to 1 but no record, or with ENV_00136 not
                ' equal to 1, the one-argument setVal is used instead. The Nothing check comes
                ' first, so AndAlso never reads the environment value for a missing record.
                If Not dHspName Is Nothing AndAlso clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00136) = 1 Then           'ﾗｲﾝのみ("1")のとき、変数にDPM_NMを設定
                    .setVal("@DPM_NM", dHspName.DPM_NM)
                Else                                                                                                                'それ以外("0")はNULLを設定
                    .setVal("@DPM_NM")
                End If
                ' Each STRn field of pInsDat goes to the column of the same number, and its value
                ' is passed to setVal as it stands.
                .setVal("@STR1", pInsDat.STR1)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR2", pInsDat.STR2)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR3", pInsDat.STR3)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR4", pInsDat.STR4)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR5", pInsDat.STR5)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR6", pInsDat.STR6)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR7", pInsDat.STR7)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR8", pInsDat.STR8)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR9", pInsDat.STR9)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR10", pInsDat.STR10)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR11", pInsDat.STR11)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR12", pInsDat.STR12)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR13", pInsDat.STR13)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR14", pInsDat.STR14)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR15", pInsDat.STR15)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR16", pInsDat.STR16)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR17", pInsDat.STR17)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR18", pInsDat.STR18)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR19", pInsDat.STR19)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR20", pInsDat.STR20)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR21", pInsDat.STR21)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR22", pInsDat.STR22)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR23", pInsDat.STR23)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR24", pInsDat.STR24)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR25", pInsDat.STR25)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR26", pInsDat.STR26)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR27", pInsDat.STR27)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR28", pInsDat.STR28)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR29", pInsDat.STR29)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR30", pInsDat.STR30)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR31", pInsDat.STR31)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR32", pInsDat.STR32)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR33", pInsDat.STR33)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR34", pInsDat.STR34)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR35", pInsDat.STR35)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR36", pInsDat.STR36)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR37", pInsDat.STR37)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR38", pInsDat.STR38)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR39", pInsDat.STR39)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR40", pInsDat.STR40)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR41", pInsDat.STR41)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR42", pInsDat.STR42)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR43", pInsDat.STR43)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR44", pInsDat.STR44)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR45", pInsDat.STR45)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR46", pInsDat.STR46)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR47", pInsDat.STR47)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR48", pInsDat.STR48)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR49", pInsDat.STR49)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR50", pInsDat.STR50)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR51", pInsDat.STR51)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR52", pInsDat.STR52)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR53", pInsDat.STR53)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR54", pInsDat.STR54)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR55", pInsDat.STR55)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR56", pInsDat.STR56)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR57", pInsDat.STR57)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR58", pInsDat.STR58)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR59", pInsDat.STR59)                  'Parameterマーカーへの値の設定 - 
                .setVal("@STR60", pInsDat.STR60)                  'Parameterマーカーへの値の設定 - 
                ' The update stamp takes the current login ID and the local clock time from Now at
                ' the moment the values are bound.
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)                  'Parameterマーカーへの値の設定 - 
                .setVal("@LASTUPD_DT", Now)                  'Parameterマーカーへの値の設定 - 
                '2.5.1 change end
                .execNonQuery(pTran)                                          '   
            End With

        Catch ex As Exception
            ' Exceptions from the name lookup or the insert reach the caller unchanged.
            Throw
        End Try
    End Sub

    'デリゲートはフォームインボーク用フォームが取得できない場合の対応で追加
    Public Delegate Sub endAccessFormDelegate()
    Public Delegate Sub getHandleDelegate()
    Public Delegate Sub putAccessErrMessage()
    ''' <summary>
    ''' The signature matches putErrMsgInvoker, so Invoke can pass the error code, title and message
    ''' as its extra arguments.
    ''' </summary>
    Public Delegate Sub putErrMessage(ByVal errcd As String, ByVal erMsg As String, ByVal msg As String)
    Public Delegate Sub startAccessFormDelegate()


    ''' <summary>
    ''' フォームを使用可能にする
    ''' </summary>
    Private Sub endAccessFormInvoker()
        ' Undoes startAceessFormInvoker: default cursor, restored control states, then focus back
        ' on the form. In display mode it is reached through Invoke, so it runs on the form's UI
        ' thread.
        Try

            If Not pValueFrm Is Nothing Then
                pValueFrm.Cursor = Cursors.Default
                setFrmEnabled(True)
            End If

            ' Focus is set only after setFrmEnabled has re-enabled the controls, because a
            ' disabled control cannot take focus.
            If Not pValueFrm Is Nothing Then
                pValueFrm.Select()
                LastActCtl.Focus()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' フォームを使用不能にする
    ''' </summary>
    Private Sub startAceessFormInvoker()

        Try
            If Not pValueFrm Is Nothing Then
                ' Saved before the controls are disabled, since disabling them moves focus away
                ' and ActiveControl would no longer name the user's control.
                LastActCtl = pValueFrm.ActiveControl                'メニューを選択した時点でのコントロールを保持
                pValueFrm.Cursor = Cursors.WaitCursor
                ' Disabling the controls keeps the user from starting another output while the
                ' database work runs on the worker thread.
                setFrmEnabled(False)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' フォーム上のコントロールをすべて入力不能にする
    ''' </summary>
    ''' <remarks>すでに使用不能な場合はそのままにするため、プロパティを置き換える</remarks>
    Private Sub setFrmEnabled(ByVal enbled As Boolean)
        ' Walks only the form's direct child controls. Controls nested in a container follow that
        ' container's Enabled state, so they are covered without their own table entries.
        Try
            ' ReportPreviewFlg is True while the controls are disabled and False once they are
            ' restored.
            pValueFrm.ReportPreviewFlg = Not enbled 'プレビュー画面が表示されているかどうかを保持
            'すべてのコントロールの状態を保留して入力不能にする
            For Each ctl As System.Windows.Forms.Control In pValueFrm.Controls

                ' Worked case: a button already disabled before the call is stored as False. The
                ' later restore then leaves it disabled instead of enabling it.
                If Not enbled Then            '使用不能の場合

                    If haCtlEnabled Is Nothing Then
                        haCtlEnabled = New Hashtable
                    End If

                    ' Hashtable.Add throws on an existing key. Two direct child controls sharing a
                    ' Name, or a second disable before the restore, would raise here.
                    haCtlEnabled.Add(ctl.Name, ctl.Enabled)
                    ctl.Enabled = enbled

                Else                            '使用可能の場合

                    ' Controls added after the disable have no stored entry and keep their current
                    ' state.
                    If Not haCtlEnabled Is Nothing AndAlso haCtlEnabled.ContainsKey(ctl.Name) Then
                        ctl.Enabled = haCtlEnabled.Item(ctl.Name)
                    End If

                End If

            Next

            ' Clearing the table after the restore lets the next disable start from an empty
            ' table.
            If enbled Then
                haCtlEnabled = Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' フォームのハンドルを取得する
    ''' </summary>
    Private Function getHandle() As IntPtr
        ' Reached through Invoke, so Handle is read on the UI thread. Any exception is swallowed,
        ' and the function then returns its default value, IntPtr.Zero.
        Try
            getHandle = pValueFrm.Handle
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' エラーメッセージを表示する
    ''' </summary>
    ''' <param name="errcd">エラーコード</param>
    ''' <param name="erMsg">エラー名</param>
    ''' <param name="msg">エラーメッセージ</param>
    Private Sub putErrMsgInvoker(ByVal errcd As String, ByVal erMsg As String, ByVal msg As String)
        ' A message containing OpenForm is only logged when it also contains the cancellation
        ' text. IndexOf returns -1 when that text is absent. So an OpenForm message with the
        ' cancellation text is logged and not shown, and any other message is shown.
        Try
            '2011/05/17 CoreDumpに起因する改修 Start
            If msg.IndexOf("OpenForm") > -1 AndAlso
               msg.IndexOf("アクションの実行はキャンセル") > -1 Then          'MACRO 印刷中キャンセル
                'レポートの印刷中は、印刷中を表すフォームの０秒の表示中のため
                'マクロの実行が中断された時はメッセージを出す必要ない
                'A-0493225 START ログファイルにスタックトレースを出す
                If Not pValueFrm Is Nothing Then
                    ' With a form, the message goes to the form's log under this method's name.
                    ' Otherwise it goes to clsSysMst.logEx with this assembly and class name.
                    pValueFrm.log(clsSysMst.logLevel.ERR, Reflection.MethodBase.GetCurrentMethod().Name, msg)
                Else
                    clsSysMst.logEx(clsSysMst.logLevel.ERR, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, Reflection.MethodBase.GetCurrentMethod().Name, "共通", "レポート出力", msg)
                End If
                'A-0493225 END ログファイルにスタックトレースを出す
            Else
                ' Messages other than the cancelled-OpenForm case are shown to the user, through
                ' the form when there is one or through clsSysMst.showMsgEx when there is not.
                If Not pValueFrm Is Nothing Then
                    pValueFrm.showMsg(errcd, erMsg, msg)
                Else
                    clsSysMst.showMsgEx(errcd, erMsg, msg)
                End If
            End If
            '2011/05/17 CoreDumpに起因する改修 End
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' アクセスエラーメッセージを表示する
    ''' </summary>
    Private Sub putAccessErrMsgInvoker()
        ' Raised only for a report name missing from the opened database. It shows fixed message
        ' E0003, either through the form or through the shared clsSysMst routine.
        Try

            If Not pValueFrm Is Nothing Then
                pValueFrm.showMsg("E0003", "印刷設定情報が正しくない", "出力", Nothing)

            Else
                clsSysMst.showMsgEx("E0003", "印刷設定情報が正しくない", "出力", Nothing)       '共通メソッドから呼ばれた場合も考慮


            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Access制御スレッドです
    ''' レポートデータの取り出しからプレビュー画面の処理を実施
    ''' </summary>
    ''' <param name="pCopies"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function exeThreadAcPrint(Optional ByVal pCopies As Integer = 1) As Boolean

        '-----------------------
        ' 初期宣言
        '-----------------------
        Dim retFlg As Boolean = True                    'リターン用フラグ
        ' Starts at IntPtr.Zero, so the foreground comparison below succeeds whenever any
        ' foreground window exists.
        Dim HWND = IntPtr.Zero                          'ウィンドウにアタッチ用ウィンドウハンドル
        ' Despite its name, it holds the value GetWindowThreadProcessId returns, which is the
        ' identifier of the thread that owns the application window.
        Dim lngProcID1 As Integer                       'プロセスID

        ' Cleared on each run so that a failure from an earlier run does not carry over.
        errFlg = False

        Try

            ' Display mode runs on the worker thread that AcPrint starts, so form changes must be
            ' marshalled with Invoke. Print mode already runs on the caller's thread and calls the
            ' invoker directly.
            If Not pValuePrintMode Then
                If Not pValueFrm Is Nothing Then
                    pValueFrm.Invoke(New startAccessFormDelegate(AddressOf startAceessFormInvoker))
                End If
            Else
                startAceessFormInvoker()
            End If

            ' Set only by the search below. If the report list is empty, it stays False and the
            ' missing-report path is taken.
            Dim blnRptExists As Boolean = False

            Try
                'オブジェクト作成
                Using cliReport As New clsReport(pValuePrintMode)
                    ' Any exception inside the Using block first marks the report object with
                    ' setError, then passes on to the outer handler.
                    Try
                        With cliReport
                            'DBオープン
                            .OpenDb(pValueDbName)
                            'レポートの存在の確認
                            For LoopCount As Integer = 0 To .Application.CurrentProject.AllReports.Count - 1
                                ' The search checks the reports of the opened database one by one,
                                ' and Exit For stops at the first name equal to pValueReportName.
                                If .Application.CurrentProject.AllReports(LoopCount).Name = pValueReportName Then
                                    blnRptExists = True
                                    Exit For
                                End If
                            Next

                            ' A missing report shows E0003 and returns False. The Finally block
                            ' further down still restores the cursor and the controls.
                            If Not blnRptExists Then                       'レポートが存在しない
                                'エラー処理
                                If Not pValuePrintMode Then
                                    If Not pValueFrm Is Nothing Then
                                        pValueFrm.Invoke(New putAccessErrMessage(AddressOf putAccessErrMsgInvoker))
                                    End If
                                Else
                                    putAccessErrMsgInvoker()
                                End If
                                Return False
                            End If

                            ' Display mode (pValuePrintMode False) opens form F_Dummy with the
                            ' report name while the application window is hidden. Print mode opens
                            ' the report in preview and prints it with exePut.
                            If Not pValuePrintMode Then
                                '印刷(表示でF3押下で印刷)
                                '//2012/09/26 add start
                                '印刷時にプレビュー画面が一瞬表示されてしまうため、
                                '次印刷用フォームを出したときのように進捗フォームを作成する

                                'スレッドでプレビューを起動したときに、最前面に表示されない問題を解消するため追加
                                'プレビュー画面の送り用のハンドラをセットする
                                Static handle As Integer = 0
                                ' Under a debugger, reading a control's Handle from a non-UI
                                ' thread raises a cross-thread exception. The handle is then
                                ' fetched on the UI thread through Invoke and getHandle.
                                If System.Diagnostics.Debugger.IsAttached = True Then '.NET Framework 4に対応
                                    ' handle receives the identifier of the thread that owns the
                                    ' calling form's window. Static keeps the variable per
                                    ' instance across calls, but it is reassigned here before each
                                    ' use.
                                    handle = GetWindowThreadProcessId(CType(pValueFrm.Invoke(New Func(Of IntPtr)(AddressOf getHandle)), IntPtr), Nothing)
                                Else
                                    handle = GetWindowThreadProcessId(pValueFrm.Handle, Nothing)
                                End If

                                ' Declared as Object, so the comparison that follows is resolved
                                ' at run time against the IntPtr value.
                                Dim fore As Object = GetForegroundWindow()

                                ' The application window's owning thread is looked up, that
                                ' thread's input is attached to the form's thread, and the window
                                ' is brought forward. The input is then detached again, because
                                ' SetForegroundWindow can be refused for a thread that does not
                                ' share input with the foreground thread.
                                If fore <> HWND Then
                                    'GetForegroundWindowで現在最上位の子ウィンドウを取得
                                    'その子ウィンドウに対してGetWindowThreadProcessIdでプロセスIDを取得
                                    lngProcID1 = GetWindowThreadProcessId(cliReport.Application.hWndAccessApp, Nothing)

                                    'AttachThreadInputでスレッドアタッチ（プレビューが最前面に表示されない）
                                    AttachThreadInput(handle, lngProcID1, True)

                                    ' Records the foreground window seen this time. The variable
                                    ' is local, so a new run starts again from IntPtr.Zero.
                                    HWND = fore

                                    '2.2.0 Upd S
                                    'プレビューを最前面に表示（プレビュー画面起動時点で子ウィンドウがある）
                                    SetForegroundWindow(cliReport.Application.hWndAccessApp)
                                    '2.2.0 Upd E

                                    AttachThreadInput(handle, lngProcID1, False)


                                End If
                                '//2012/09/26 add end


                                'プレビュー処理を呼び出す（F3ボタンを押下した時においてプレビュー処理が削除されるプロパティ指定にしていない）
                                .setBarEnabled("menu bar", False)
                                ' Both named command bars are turned off before the window is
                                ' hidden and the form is opened.
                                .setBarEnabled("BT4MenuBar", False)

                                ' The application window stays hidden while F_Dummy runs, so the
                                ' preview window does not briefly appear on screen.
                                .Application.Visible = False
                                ' F_Dummy is opened with pValueReportName passed as its second
                                ' argument.
                                .OpenForm("F_Dummy", pValueReportName)


                            ElseIf pValuePrintMode = retFlg Then
                                '印刷プレビュー
                                .OpenReport(pValueReportName, Access.AcView.acViewPreview)

                                ' This branch runs when pValuePrintMode equals retFlg, which is
                                ' still True at this point. A pCopies of 0 or -2 becomes 1, while
                                ' 3 stays 3 and is passed to exePut.
                                If pCopies <= 0 Then pCopies = 1

                                ' The preview is opened first so that exePut prints the report
                                ' already open in preview.
                                .exePut(pCopies)

                            End If
                        End With

                        ' Returning from inside Using disposes cliReport first. The outer Finally
                        ' then restores the form.
                        Return True

                    Catch ex As Exception
                        '印刷処理　異常終了
                        cliReport.setError()
                        ' setError runs before the Using block disposes the object, and the
                        ' rethrow hands the exception to the handler that shows S0023.
                        Throw
                    End Try
                End Using

            Catch ex As Exception
                ' Rethrows into the outer Catch, which turns the exception into a message and a
                ' False result.
                Throw
            End Try

        Catch ex As Exception
            ' Showing the message is wrapped in its own Try. If that fails, the failure is
            ' swallowed and the function ends with its default result, False.
            Try
                ' Only the title differs by mode: プレビュー in display mode, 印刷 in print mode.
                ' putErrMsgInvoker may log the message instead of showing it.
                If Not pValuePrintMode Then
                    If Not pValueFrm Is Nothing Then
                        pValueFrm.Invoke(New putErrMessage(AddressOf putErrMsgInvoker), "S0023", "プレビュー", ex.Message)
                    End If
                Else
                    putErrMsgInvoker("S0023", "印刷", ex.Message)
                End If
                ' The error flag and the False result are set only after the message has been
                ' handed off.
                errFlg = True
                Return False
            Catch ex2 As Exception
            End Try
        Finally
            'Access制御終了

            'cliReport.OpenReport()でアクセスが処理されるためここ（パフォーマンス関連）でカーソルを制御
            Try
                ' Runs after every path, including the early return for a missing report, so the
                ' form is always restored. Any exception here is swallowed so it cannot replace
                ' the function's result.
                If Not pValuePrintMode Then
                    If Not pValuePrintMode AndAlso Not pValueFrm Is Nothing Then
                        ' Marshalled to the UI thread because this code runs on AcPrint's worker
                        ' thread in display mode.
                        pValueFrm.Invoke(New endAccessFormDelegate(AddressOf endAccessFormInvoker))
                    End If
                Else
                    ' Print mode runs on the caller's thread, so the restore is called directly.
                    endAccessFormInvoker()
                End If
            Catch ex As Exception
            End Try
        End Try

    End Function


    ''' <summary>
    ''' Access印刷時のスレット作成
    ''' </summary>
    ''' <param name="pCopies">印刷部数</param>
    ''' <remarks></remarks>
    Public Function AcPrint(Optional ByVal pCopies As Integer = 1) As Boolean

        ' Entry point for callers. The mode chosen in the constructor decides whether output is
        ' asynchronous.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "AcPrint", "共通", "レポート共通", "レポート出力 START")

        '---------------------------------------------------------------------------------------------
        'Accessレポート出力する
        '---------------------------------------------------------------------------------------------
        Try
            '1.0.2 A-0445002 change start

            If Not pValuePrintMode Then
                '画面イベント駆動時(印刷時)
                Dim accessThread As New System.Threading.Thread(AddressOf exeThreadAcPrint)
                ' A new Thread is a foreground thread by default, so the process keeps running
                ' until the output finishes. pCopies is not passed to it, and exeThreadAcPrint
                ' takes its default of 1, which the display path never reads.
                accessThread.Start()
                ' Returns True as soon as the thread starts. Failures on that thread show up only
                ' as a message and in errFlg, never in this return value.
                Return True
            Else
                'その他のコンポーネントからのコールだと同じスレッドを使わないとおかしくなる

                Return exeThreadAcPrint(pCopies)

            End If
            '1.0.2 A-0445002 change end

        Catch ex As Exception
            ' Only a failure to create or start the thread, or a print-mode exception that
            ' exeThreadAcPrint does not handle itself, reaches this point.
            Throw
        End Try

    End Function

    '------------------------------------------
    ' ShowWindowの関数定義
    '------------------------------------------
    Private Declare Function ShowWindow Lib "USER32.DLL" _
                            (ByVal hWnd As Integer, _
                            ByVal iCmdShow As Integer) _
                                As Integer
    ''' <summary>
    ''' These are the standard Win32 ShowWindow command values for maximize and restore.
    ''' </summary>
    Private Const SW_MAXIMIZE As Integer = 3
    Private Const SW_RESTORE As Integer = 9


    '2010/07/29 Chg ウィンドウ関連の関数の実装を M01-H0470 と同じものに
    <Runtime.InteropServices.DllImport("user32.dll", entrypoint:="SetForegroundWindow")> _
    Private Shared Function SetForegroundWindow( _
    ByVal hWnd As IntPtr) As Boolean
    End Function
    '2010/07/29 Chg --------------------------------------------------------------------
    '
    '関数名：GetForegroundWindow
    '機能  ：Windows のフォアグラウンドウィンドウのウィンドウハンドルを返します
    '定義  ：HWND GetForegroundWindow(VOID)
    '戻り値：フォアグラウンドのウィンドウハンドル
    <Runtime.InteropServices.DllImportAttribute("user32.dll", ENTRYPOINT:="GetForegroundWindow")> _
    Private Shared Function GetForegroundWindow() As IntPtr
    End Function

    '2010/07/29 Chg --------------------------------------------------------------------
    '
    '関数名：ShowWindowAsync
    '機能  ：指定されたウィンドウのウィンドウハンドルの所有するスレッドを使って、
    '      ：呼び出し元のスレッドを実行するプロセスに依存せずに、ウィンドウの表示状態を設定します
    '
    <Runtime.InteropServices.DllImportAttribute("user32.dll", ENTRYPOINT:="ShowWindowAsync")> _
     Private Shared Function ShowWindowAsync( _
     ByVal hWnd As IntPtr, _
     ByVal nCmdShow As Integer _
     ) As Boolean

    End Function

    '関数名：IsIconic
    '機能  ：指定されたウィンドウが最小化されているかどうか判定します
    '定義  ：BOOL IsIconic(HWND hWnd)
    '引数  ：hWnd	ウィンドウのウィンドウハンドルを指定します
    '戻り値：ウィンドウが最小化されていれば TRUE、それ以外の場合は FALSE
    '注意  ：WM_CLOSE メッセージを使ってウィンドウを閉じ、最小化できるアクティブなウィンドウだけが使えます
    <Runtime.InteropServices.DllImportAttribute("user32.dll", ENTRYPOINT:="IsIconic")> _
    Private Shared Function IsIconic( _
     ByVal hWnd As IntPtr _
    ) As Boolean
    End Function

    'スレッドアタッチ用api
    '関数名：GetWindowThreadProcessId
    '機能  ：ウィンドウを処理するスレッドのスレッド識別子とウィンドウを生成したプロセス識別子を取得します
    '定義  ：DWORD GetWindowThreadProcessId(HWND hWnd, PDWORD pdwProcessId)
    '引数  ：hWnd	              ウィンドウのウィンドウハンドルを指定します
    '      ：pdwProcessId	プロセス識別子を返すバッファへのポインタを指定します
    '戻り値：hWnd で指定されたウィンドウを処理するスレッドのスレッド識別子

    <Runtime.InteropServices.DllImportAttribute("user32.dll", ENTRYPOINT:="GetWindowThreadProcessId")> _
     Private Shared Function GetWindowThreadProcessId( _
     ByVal hwnd As IntPtr, _
     ByRef lpdwProcessId As Integer _
     ) As Integer

    End Function

    '関数名：AttachThreadInput
    '機能  ：他のスレッドのメッセージキューにメッセージを送ることをシステムに確信させます
    '      ：詳しくは、「AttachThreadInput 関数 AttachThreadInput」を参照下さい
    '定義  ：BOOL AttachThreadInput(DWORD idAttach, DWORD idAttachTo, BOOL fAttach)
    '引数  ：idAttach	メッセージキューにメッセージを送ろうとしているスレッドのスレッド識別子を指定します
    '      ：idAttachTo	メッセージキューにメッセージを送ろうとしているスレッドを処理しているスレッドの識別子を指定します
    '      ：fAttach	バイナリ入力を尋ね、その値は次のいずれかを指定します

    'TRUE	アタッチする
    'FALSE	アタッチを解除する
    '戻り値：関数が成功した場合、TRUE を返します。失敗した場合 FALSE を返します

    <Runtime.InteropServices.DllImportAttribute("user32.dll", ENTRYPOINT:="AttachThreadInput")> _
    Private Shared Function AttachThreadInput( _
    ByVal idAttach As Integer, _
    ByVal idAttachTo As Integer, _
    ByVal fAttach As Boolean) As Boolean

    End Function

End Class
