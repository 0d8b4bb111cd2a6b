''' <summary>
''' Prints or previews lists of imported data: a subclass supplies getWorkData to say whether its
''' import log table has anything to print, and may replace getHeaderData. exeReport looks up the
''' print setting for the parent form and this report class, opens a report object and a database
''' connection, rewrites the report's header row from the public flags, and prints only when
''' getWorkData returns True. Callers must set pForm, through the constructor or Form, and set the
''' flags before calling exeReport, because the setting lookup, the header and the data checks all
''' read them at call time. Dispose only drops the form reference.
''' </summary>
Public MustInherit Class RALMEVO010R000
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    Protected Const CST_LOG_PRODUCT As String = "システム連携"
    ''' <summary>
    ''' Private by default, so the base exeReport and getHeaderData log this value even for a
    ''' subclass; each subclass declares its own constant of the same name, which only its own
    ''' methods log.
    ''' </summary>
    Const CST_LOG_CLASS As String = "レポート継承元"

#Region "privateメンバー"
    ''' <summary>
    ''' Parent form whose Name keys the print setting lookup; it is also handed to clsReportFunc and
    ''' shows the no-data message. It stays Nothing until the constructor or Form sets it, and
    ''' exeReport reads it without a check.
    ''' </summary>
    Protected pForm As TELREMEX.frmBase = Nothing
#End Region

#Region "propertyメンバー"
    ''' <summary>
    ''' Passed unchanged to the clsReportFunc constructor in exeReport; this class does not read it
    ''' otherwise.
    ''' </summary>
    Public pPrint As Boolean = False
    ''' <summary>
    ''' pOkPrint, pErrprint and pSlightErrPrint choose which ERR_FLG values (0, 1, 2) a subclass
    ''' checks for rows, and the base getHeaderData also writes them into header fields STR1 to
    ''' STR3.
    ''' </summary>
    Public pOkPrint As Boolean = False
    Public pErrprint As Boolean = False
    Public pSlightErrPrint As Boolean = False
    ''' <summary>
    ''' Only written into header field STR4 by the base getHeaderData; no data check reads it.
    ''' </summary>
    Public pPrivacy As Boolean = False
#End Region

    ''' <summary>
    ''' Write-only, so the form can be replaced after construction; subclasses read the protected
    ''' field directly.
    ''' </summary>
    Public WriteOnly Property Form() As TELREMEX.frmBase
        Set(value As TELREMEX.frmBase)
            pForm = value
        End Set
    End Property

    ''' <summary>
    ''' Contract for subclasses: return True when at least one row exists for the current flags. It
    ''' runs on the same clsDB connection that has just written the header row, and a False result
    ''' makes exeReport show a message and skip printing.
    ''' </summary>
    Protected MustOverride Function getWorkData(ByVal pDb As TELREMEX.clsDB) As Boolean

    ''' <summary>
    ''' Dispose処理
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

        ' The False path does nothing; releasing the form reference is the only cleanup this class
        ' does.
        If disposing = True Then
            pForm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Dispose処理（オーバーロード）
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Overridable, so a subclass override of Dispose(Boolean) also runs from here.
        Dispose(True)
        ' 順番を変えない
        GC.SuppressFinalize(Me)
        MyBase.Finalize()
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">親FORMインスタンス</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)
        ' Me is needed because the parameter has the same name as the field; without it the
        ' parameter would be assigned to itself and the field would stay Nothing.
        Me.pForm = pForm
    End Sub

    ''' <summary>
    ''' 印刷処理を実行する
    ''' </summary>
    Public Function exeReport() As Boolean
        ' The assembly and runtime type names are logged, so a run of RALMEVO010R030 is logged
        ' under that name and not under the base class.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "exeReport", CST_LOG_PRODUCT, CST_LOG_CLASS, "印刷・プレビュー処理 START")

        Dim acSetAdp As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim cmnAcSet As BRIVIVEL.clsCom = Nothing
        Dim acSetDat As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing

        acSetAdp = Nothing
        acSetDat = Nothing
        cmnAcSet = Nothing

        Dim strRepFilePath As String = Nothing

        Try
            acSetAdp = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS
            cmnAcSet = New BRIVIVEL.clsCom
            ' The setting row is keyed by the parent form's Name and this report's class name,
            ' e.g. the row for RALMEVO010R030 on that form. pForm must therefore be set, either
            ' through the constructor or Form, before this call.
            acSetDat = acSetAdp.getAccessSettingOneRec(pForm.Name, Me.GetType().Name)
            ' No setting row for this form and report: False is returned before any report or
            ' connection is opened, and no message is shown.
            If acSetDat Is Nothing Then
                Return False
            End If
            ' Turns the setting's FILE_NM into the path that the report object is built from.
            strRepFilePath = cmnAcSet.setReportPath(acSetDat.FILE_NM)
            ' The Using block disposes the report object on every exit, including the early Return
            ' False after the data check.
            Using rprt As BRIVIVEL.clsReportFunc = New BRIVIVEL.clsReportFunc(pForm, strRepFilePath, acSetDat.REPORT_NM, pPrint)
                ' A new connection for each call. It is disposed at the end of the inner Using, so
                ' AcPrint runs after the connection is closed.
                Using db As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    ' Rows for this report's class name are removed first, then getHeaderData's
                    ' row is inserted on the same connection. This happens before the data check,
                    ' so the header is rewritten even when nothing is printed.
                    rprt.exeHeaderDel(db, Me.GetType().Name, True)
                    rprt.exeHeaderIns(db, getHeaderData(), True)

                    'ワークデータ確認
                    If getWorkData(db) = False Then
                        'ワークデータが存在しない場合、処理を終える。
                        pForm.showMsg("E0003", "対象データがない", "出力", Nothing)
                        ' Leaving here disposes db and then rprt through their Using blocks, after
                        ' the message has been shown.
                        Return False

                    End If
                End Using

                ' The copy count comes from the setting row's NUMBERPRINTED; a False result from
                ' AcPrint is passed on to the caller as False.
                If rprt.AcPrint(acSetDat.NUMBERPRINTED) = False Then
                    Return False
                End If
            End Using
            Return True

        Catch
            ' Rethrows with the original stack; the Finally below runs on every path, including
            ' each Return.
            Throw
        Finally
            acSetAdp = Nothing
            acSetDat = Nothing
            cmnAcSet = Nothing
        End Try
    End Function

    ''' <summary>
    ''' ヘッダー情報の設定
    ''' </summary>
    Protected Overridable Function getHeaderData() As BRIVIVEL.datHeader
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getHedderData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ヘッダ情報編集 START")

        Dim ret As BRIVIVEL.datHeader = Nothing

        Try
            ret = New BRIVIVEL.datHeader
            With ret
                ' The runtime class name, e.g. "RALMEVO010R020", matches the key exeReport passes
                ' to exeHeaderDel, so the deletion and the insertion refer to the same report.
                .PRT_ID = Me.GetType().Name
                ' Boolean.ToString gives "True" or "False", so pOkPrint = True stores "True" in
                ' STR1.
                .STR1 = pOkPrint.ToString()
                .STR2 = pErrprint.ToString()
                .STR3 = pSlightErrPrint.ToString()
                .STR4 = pPrivacy.ToString()
            End With
            Return ret
        Catch
            Throw
        Finally
            ' Clearing the local does not change the returned object, because Return has already
            ' taken the reference.
            ret = Nothing
        End Try
    End Function

End Class

''' <summary>
''' Checks MTT_IMP_LOG_BASIC_HSP for ERR_FLG 0, 1 and 2, one value for each of pOkPrint, pErrprint
''' and pSlightErrPrint. Not sealed, unlike RALMEVO010R020 and RALMEVO010R090.
''' </summary>
Public Class RALMEVO010R010
    Inherits RALMEVO010R000

    ''' <summary>
    ''' Shadows the base's private constant, so this class's getWorkData logs this value.
    ''' </summary>
    Const CST_LOG_CLASS As String = "患者入退院歴一覧"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">親FORMインスタンス</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)
        MyBase.new(pForm)
    End Sub

    ''' <summary>
    ''' The SQL and parameter are declared once, and each enabled flag only sets a new value and
    ''' reruns the query. Once ret is True the later checks are skipped: with pErrprint and
    ''' pSlightErrPrint True and rows at ERR_FLG 1, the ERR_FLG 2 query never runs. With all three
    ''' flags False no query runs and False is returned.
    ''' </summary>
    Protected Overrides Function getWorkData(ByVal pDb As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getWorkData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークデータ確認 START")

        Dim ret As Boolean = False

        Try
            '正常取込データの存在確認
            pDb.setSQLDa(" SELECT SERIAL_NO FROM MTT_IMP_LOG_BASIC_HSP WHERE ERR_FLG     = @ERR_FLG", False)
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            ' ret is still False at this point; the test only matches the pattern of the checks
            ' below.
            If ret = False AndAlso pOkPrint = True Then
                pDb.setValDa("@ERR_FLG", 0, False)
                Using dt As New DataTable
                    ' Whole rows are fetched only to test the count; any non-zero count is enough.
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If
            'マージン取込データの存在確認
            If ret = False AndAlso pErrprint = True Then
                pDb.setValDa("@ERR_FLG", 1, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If
            'エラー取込データの存在確認
            If ret = False AndAlso pSlightErrPrint = True Then
                pDb.setValDa("@ERR_FLG", 2, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If

            Return ret
        Catch
            Throw
        End Try
    End Function

End Class

''' <summary>
''' Checks MTT_IMP_LOG_DISEASE for ERR_FLG 0 and 1 only. pSlightErrPrint is not read here, though
''' the base header still writes it to STR3.
''' </summary>
Public NotInheritable Class RALMEVO010R020
    Inherits RALMEVO010R000

    Const CST_LOG_CLASS As String = "病名一覧"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">親FORMインスタンス</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)
        MyBase.new(pForm)
    End Sub

    Protected Overrides Function getWorkData(ByVal pDb As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getWorkData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークデータ確認 START")

        Dim ret As Boolean = False

        Try
            '正常取込データの存在確認
            pDb.setSQLDa(" SELECT SERIAL_NO FROM MTT_IMP_LOG_DISEASE WHERE ERR_FLG     = @ERR_FLG", False)
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            ' Same short-circuit as RALMEVO010R010: with pOkPrint True and rows found, the ERR_FLG
            ' 1 query is skipped.
            If ret = False AndAlso pOkPrint = True Then
                pDb.setValDa("@ERR_FLG", 0, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If
            '訂正取込データの存在確認
            If ret = False AndAlso pErrprint = True Then
                pDb.setValDa("@ERR_FLG", 1, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If

            Return ret
        Catch
            Throw
        End Try
    End Function

End Class

''' <summary>
''' Checks MTT_IMP_LOG_OPE for ERR_FLG 0 and 1 through pOkPrint and pErrprint; pSlightErrPrint is
''' not read.
''' </summary>
Public Class RALMEVO010R030
    Inherits RALMEVO010R000

    Const CST_LOG_CLASS As String = "手術一覧"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">親FORMインスタンス</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)
        MyBase.new(pForm)
    End Sub

    Protected Overrides Function getWorkData(ByVal pDb As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getWorkData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークデータ確認 START")

        Dim ret As Boolean = False

        Try
            '正常取込データの存在確認
            pDb.setSQLDa(" SELECT SERIAL_NO FROM MTT_IMP_LOG_OPE WHERE ERR_FLG     = @ERR_FLG", False)
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            ' If both flags are False no query runs, and exeReport shows the no-data message.
            If ret = False AndAlso pOkPrint = True Then
                pDb.setValDa("@ERR_FLG", 0, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If
            '訂正取込データの存在確認
            If ret = False AndAlso pErrprint = True Then
                pDb.setValDa("@ERR_FLG", 1, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If

            Return ret
        Catch
            Throw
        End Try
    End Function

End Class

''' <summary>
''' Checks MTT_IMP_LOG_ASST for ERR_FLG 0 and 1 through pOkPrint and pErrprint.
''' </summary>
Public Class RALMEVO010R040
    Inherits RALMEVO010R000

    Const CST_LOG_CLASS As String = "補足項目一覧"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">親FORMインスタンス</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)
        MyBase.new(pForm)
    End Sub

    Protected Overrides Function getWorkData(ByVal pDb As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getWorkData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークデータ確認 START")

        Dim ret As Boolean = False

        Try
            '正常取込データの存在確認
            pDb.setSQLDa(" SELECT SERIAL_NO FROM MTT_IMP_LOG_ASST WHERE ERR_FLG     = @ERR_FLG", False)
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            If ret = False AndAlso pOkPrint = True Then
                pDb.setValDa("@ERR_FLG", 0, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If
            '訂正取込データの存在確認
            If ret = False AndAlso pErrprint = True Then
                pDb.setValDa("@ERR_FLG", 1, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If

            Return ret
        Catch
            Throw
        End Try
    End Function

End Class

''' <summary>
''' Checks MTT_IMP_LOG_EMERGENCY for ERR_FLG 0 and 1 through pOkPrint and pErrprint.
''' </summary>
Public Class RALMEVO010R050
    Inherits RALMEVO010R000

    Const CST_LOG_CLASS As String = "救命救急一覧"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">親FORMインスタンス</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)
        MyBase.new(pForm)
    End Sub

    Protected Overrides Function getWorkData(ByVal pDb As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getWorkData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークデータ確認 START")

        Dim ret As Boolean = False

        Try
            '正常取込データの存在確認
            pDb.setSQLDa(" SELECT SERIAL_NO FROM MTT_IMP_LOG_EMERGENCY WHERE ERR_FLG     = @ERR_FLG", False)
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            If ret = False AndAlso pOkPrint = True Then
                pDb.setValDa("@ERR_FLG", 0, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If
            '訂正取込データの存在確認
            If ret = False AndAlso pErrprint = True Then
                pDb.setValDa("@ERR_FLG", 1, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If

            Return ret
        Catch
            Throw
        End Try
    End Function

End Class

''' <summary>
''' Checks MTT_IMP_LOG_CB for ERR_FLG 0 and 1 through pOkPrint and pErrprint.
''' </summary>
Public Class RALMEVO010R060
    Inherits RALMEVO010R000

    Const CST_LOG_CLASS As String = "分娩一覧"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">親FORMインスタンス</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)
        MyBase.new(pForm)
    End Sub

    Protected Overrides Function getWorkData(ByVal pDb As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getWorkData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークデータ確認 START")

        Dim ret As Boolean = False

        Try
            '正常取込データの存在確認
            pDb.setSQLDa(" SELECT SERIAL_NO FROM MTT_IMP_LOG_CB WHERE ERR_FLG     = @ERR_FLG", False)
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            If ret = False AndAlso pOkPrint = True Then
                pDb.setValDa("@ERR_FLG", 0, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If
            '訂正取込データの存在確認
            If ret = False AndAlso pErrprint = True Then
                pDb.setValDa("@ERR_FLG", 1, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If

            Return ret
        Catch
            Throw
        End Try
    End Function
End Class

''' <summary>
''' Checks MTT_IMP_LOG_HSP_ASST for ERR_FLG 0 and 1 through pOkPrint and pErrprint.
''' </summary>
Public Class RALMEVO010R070
    Inherits RALMEVO010R000

    Const CST_LOG_CLASS As String = "入退院歴補足一覧"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">親FORMインスタンス</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)
        MyBase.new(pForm)
    End Sub

    Protected Overrides Function getWorkData(ByVal pDb As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getWorkData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークデータ確認 START")

        Dim ret As Boolean = False

        Try
            '正常取込データの存在確認
            pDb.setSQLDa(" SELECT SERIAL_NO FROM MTT_IMP_LOG_HSP_ASST WHERE ERR_FLG     = @ERR_FLG", False)
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            If ret = False AndAlso pOkPrint = True Then
                pDb.setValDa("@ERR_FLG", 0, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If
            '訂正取込データの存在確認
            If ret = False AndAlso pErrprint = True Then
                pDb.setValDa("@ERR_FLG", 1, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If

            Return ret
        Catch
            Throw
        End Try
    End Function
End Class

''' <summary>
''' Checks MTT_IMP_LOG_BASIC, covering all three flags in the same order as RALMEVO010R010.
''' </summary>
Public Class RALMEVO010R080
    Inherits RALMEVO010R000

    Const CST_LOG_CLASS As String = "患者基本一覧"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">親FORMインスタンス</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)
        MyBase.new(pForm)
    End Sub

    ''' <summary>
    ''' Like RALMEVO010R010, this checks all three ERR_FLG values 0, 1 and 2.
    ''' </summary>
    Protected Overrides Function getWorkData(ByVal pDb As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getWorkData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークデータ確認 START")

        Dim ret As Boolean = False

        Try
            '正常取込データの存在確認
            pDb.setSQLDa(" SELECT SERIAL_NO FROM MTT_IMP_LOG_BASIC WHERE ERR_FLG     = @ERR_FLG", False)
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            If ret = False AndAlso pOkPrint = True Then
                pDb.setValDa("@ERR_FLG", 0, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If
            'マージン取込データの存在確認
            If ret = False AndAlso pErrprint = True Then
                pDb.setValDa("@ERR_FLG", 1, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If
            'エラー取込データの存在確認
            If ret = False AndAlso pSlightErrPrint = True Then
                pDb.setValDa("@ERR_FLG", 2, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If

            Return ret
        Catch
            Throw
        End Try
    End Function

End Class

''' <summary>
''' Filters by pDerimi and not by ERR_FLG. pDerimi is also the only value written to the header, so
''' the three print flags affect neither the data check nor the header.
''' </summary>
Public NotInheritable Class RALMEVO010R090
    Inherits RALMEVO010R000

    Const CST_LOG_CLASS As String = "氏名変更患者一覧"
    ''' <summary>
    ''' Must be set before exeReport: it becomes header STR1 and the DERIMI_CD query value. If it is
    ''' left as Nothing, both receive Nothing.
    ''' </summary>
    Public pDerimi As String

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">親FORMインスタンス</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)
        MyBase.new(pForm)
    End Sub

    ''' <summary>
    ''' ヘッダー情報の設定
    ''' </summary>
    Protected Overrides Function getHeaderData() As BRIVIVEL.datHeader
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getHedderData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ヘッダ情報編集 START")

        Dim ret As BRIVIVEL.datHeader = Nothing

        Try
            ret = New BRIVIVEL.datHeader
            With ret
                .PRT_ID = Me.GetType().Name
                ' The same code that filters the data query, so the header matches the rows the
                ' report selects.
                .STR1 = pDerimi
            End With
            Return ret
        Catch
            Throw
        Finally
            ret = Nothing
        End Try
    End Function

    ''' <summary>
    ''' A single query that runs whatever the print flags are; True means at least one log row has
    ''' this DERIMI_CD.
    ''' </summary>
    Protected Overrides Function getWorkData(ByVal pDb As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getWorkData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークデータ確認 START")

        Dim ret As Boolean = False

        Try
            '患者氏名マスタログからの検索
            pDb.setSQLDa(" SELECT SERIAL_NO FROM MTT_IMP_LOG_PATIENT_NM WHERE DERIMI_CD   = @DERIMI_CD", False)
            pDb.setParamDa("@DERIMI_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            ' Called with two arguments, unlike the integer checks in the other reports, which
            ' pass False as a third.
            pDb.setValDa("@DERIMI_CD", pDerimi)

            Using dt As New DataTable
                pDb.execQueryDa(dt)
                If dt.Rows.Count > 0 Then
                    ret = True
                End If
            End Using

            Return ret
        Catch
            Throw
        End Try
    End Function

End Class

''' <summary>
''' Checks MTT_IMP_LOG_MED_COST for ERR_FLG 0 and 1 through pOkPrint and pErrprint.
''' </summary>
Public Class RALMEVO010R100
    Inherits RALMEVO010R000

    Const CST_LOG_CLASS As String = "医療費一覧"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pForm">親FORMインスタンス</param>
    Public Sub New(ByVal pForm As TELREMEX.frmBase)
        MyBase.new(pForm)
    End Sub

    Protected Overrides Function getWorkData(ByVal pDb As TELREMEX.clsDB) As Boolean
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getWorkData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークデータ確認 START")

        Dim ret As Boolean = False

        Try
            '正常取込データの存在確認
            pDb.setSQLDa(" SELECT SERIAL_NO FROM MTT_IMP_LOG_MED_COST WHERE ERR_FLG     = @ERR_FLG", False)
            pDb.setParamDa("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
            If ret = False AndAlso pOkPrint = True Then
                pDb.setValDa("@ERR_FLG", 0, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If
            '訂正取込データの存在確認
            If ret = False AndAlso pErrprint = True Then
                pDb.setValDa("@ERR_FLG", 1, False)
                Using dt As New DataTable
                    pDb.execQueryDa(dt)
                    If dt.Rows.Count > 0 Then
                        ret = True
                    End If
                End Using
            End If

            Return ret
        Catch
            Throw
        End Try
    End Function
End Class
