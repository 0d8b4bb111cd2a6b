' Extends the childbirth-child list report with disease and operation detail work tables.
' setWorkData first runs the base work step. When pMakeWork2 is set, it then empties this host's
' rows in MTW_SEARCH_CB_CHD_DISEASE and MTW_SEARCH_CB_CHD_OPE and refills them from the admissions
' listed in MTW_SEARCH_CB_CHD. setSql2 only prepares each statement on the shared clsDB, and each
' statement is executed right after it is prepared, so preparation and execution must stay paired
' in that order.
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsConst
Imports TELREMEX.clsDB


Public Class MRP130R020
    Inherits MRP.MRP130R000

#Region " IDisposable Support "

    ''' <summary>
    ''' Releases base references and resets pMakeWork2 only when disposing is True; with False even
    ''' the base overload is skipped.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            MyBase.Dispose(disposing)
            pMakeWork2 = False
        End If

    End Sub

#End Region

#Region "メンバー変数"

    ''' <summary>
    ''' Label for this class's own log calls; the inherited methods keep using the base class label.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "分娩児情報一覧表(詳細)"

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' Set only by the constructor; when False, no detail table is cleared or filled.
    ''' </summary>
    Private pMakeWork2 As Boolean = False                  'ワークデータ作成有無（詳細）

    ''' <summary>
    ''' Selects the statement setSql2 prepares; any value outside these four sets nothing.
    ''' </summary>
    Protected Enum ENUM_SQLTYPE2 As Byte
        '  作成するSQLの種別
        INS_1 = 0
        INS_2 = 1
        DEL_1 = 3
        DEL_2 = 4
    End Enum

#End Region

#Region "メソッド"


    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New( _
        ByVal pForm As frmBase, _
        ByVal pPrint As Boolean, _
        ByVal pDgv As DataGridView, _
        ByVal pTitle As String, _
        ByVal pPrivacy As Boolean, _
        ByVal pMakeWork As Boolean, _
        ByVal pMakeWork2 As Boolean)

        MyBase.New(pForm, pPrint, pDgv, pTitle, pPrivacy, pMakeWork)

        Me.pMakeWork2 = pMakeWork2

    End Sub

    ''' <summary>
    ''' SQL文/パラメータ設定
    ''' </summary>
    ''' <param name="type">      :SQL作成タイプ（追加/更新/削除）</param>
    ''' <param name="pstrInsBind">:SQL作成タイプ（挿入データ）</param>
    Private Sub setSql2( _
        ByVal db As clsDB, _
        ByRef type As ENUM_SQLTYPE2, _
        Optional ByVal pstrInsBind As String = Nothing)

        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setSql2", _
              "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定 START")

        Try
            With db
                ' Each branch sets SQL on db without executing it, and host, user and time are
                ' bound afterward for all four, though the DELETEs reference only @HOST_NM.
                Select Case type
                    Case ENUM_SQLTYPE2.INS_1
                        ' Copies disease rows for every admission in this host's work rows,
                        ' keeping only diseases whose division has FIXED_CD 1. DISTINCT matters
                        ' because the work table has one row per child: twins give two work rows
                        ' with the same patient, history and CH_NO, which would otherwise insert
                        ' each disease twice.
                        .setSQL("INSERT INTO MTW_SEARCH_CB_CHD_DISEASE" & _
                                " ( HOST_NM" & _
                                ",PATIENT_NO" & _
                                ",HSP_HISTORY_NO" & _
                                ",CH_NO" & _
                                ",DISEASE_SERIAL_NO" & _
                                ",DISEASE" & _
                                ",ICD10_CD" & _
                                ",LASTUPDUSER_CD" & _
                                ",LASTUPD_DT" & _
                                ") " & _
                                " SELECT" & _
                                   " DISTINCT  @HOST_NM" & _
                                     ",w.PATIENT_NO" & _
                                     ",w.HSP_HISTORY_NO" & _
                                     ",w.CH_NO" & _
                                     ",d.DISEASE_SERIAL_NO" & _
                                     ",d.DISEASE" & _
                                     ",d.ICD10_CD" & _
                                     ",@LASTUPDUSER_CD" & _
                                     ",@LASTUPD_DT" & _
                                " FROM MTW_SEARCH_CB_CHD AS w" & _
                                "		INNER JOIN LORRIRIA_DISEASE d ON" & _
                                "		  w.PATIENT_NO		= d.PATIENT_NO" & _
                                "									  AND w.HSP_HISTORY_NO	= d.HSP_HISTORY_NO" & _
                                "									  AND w.CH_NO			= d.CH_NO" & _
                                "		INNER JOIN MTM_DISEASE_DIV dv  ON d.DISEASE_DIV		= dv.DISEASE_DIV_CD" & _
                                "									  AND dv.FIXED_CD		=@FIXED_CD" & _
                                " WHERE w.HOST_NM=@HOST_NM", False)
                        'バインド設定
                        .setParam("@FIXED_CD", SqlDbType.VarChar)
                        .setVal("@FIXED_CD", 1)

                    Case ENUM_SQLTYPE2.INS_2
                        ' Same pattern for operations: admissions from the work rows are joined to
                        ' LORRIRIA_OPE, limited to operation divisions with FIXED_CD 1, and
                        ' de-duplicated across siblings.
                        .setSQL("INSERT INTO MTW_SEARCH_CB_CHD_OPE" & _
                                " ( HOST_NM" & _
                                ",PATIENT_NO" & _
                                ",HSP_HISTORY_NO" & _
                                ",CH_NO" & _
                                ",OPE_SERIAL_NO" & _
                                ",OPE_NM" & _
                                ",ICD9CM_CD" & _
                                ",LASTUPDUSER_CD" & _
                                ",LASTUPD_DT" & _
                                ") " & _
                                " SELECT" & _
                                   " DISTINCT  @HOST_NM" & _
                                     ",w.PATIENT_NO" & _
                                     ",w.HSP_HISTORY_NO" & _
                                     ",w.CH_NO" & _
                                     ",op.OPE_SERIAL_NO" & _
                                     ",op.OPE_NM" & _
                                     ",op.ICD9CM_CD" & _
                                     ",@LASTUPDUSER_CD" & _
                                     ",@LASTUPD_DT" & _
                                " FROM MTW_SEARCH_CB_CHD AS w" & _
                                "		INNER JOIN LORRIRIA_OPE op ON" & _
                                "	  w.PATIENT_NO		= op.PATIENT_NO" & _
                                "								  AND w.HSP_HISTORY_NO	= op.HSP_HISTORY_NO" & _
                                "								  AND w.CH_NO			= op.CH_NO" & _
                                "		INNER JOIN MTM_OPE_DIV od  ON op.OPE_DIV		= od.OPE_DIV_CD" & _
                                "								  AND od.FIXED_CD		=@FIXED_CD" & _
                                " WHERE w.HOST_NM=@HOST_NM", False)
                        'バインド設定
                        .setParam("@FIXED_CD", SqlDbType.VarChar)
                        .setVal("@FIXED_CD", 1)

                    ' The DELETEs clear only this host's detail rows, so other hosts' rows are
                    ' kept.
                    Case ENUM_SQLTYPE2.DEL_1
                        .setSQL("DELETE FROM MTW_SEARCH_CB_CHD_DISEASE WHERE HOST_NM=@HOST_NM", False)
                    Case ENUM_SQLTYPE2.DEL_2
                        .setSQL("DELETE FROM MTW_SEARCH_CB_CHD_OPE WHERE HOST_NM=@HOST_NM", False)
                    ' An unlisted value leaves db's SQL and parameters unchanged.
                    Case Else
                        Exit Sub
                End Select
                'バインド設定
                .setParam("@HOST_NM", SqlDbType.VarChar)
                .setVal("@HOST_NM", CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId()) '更新者コード
                .setParam("@LASTUPD_DT", SqlDbType.DateTime)
                .setVal("@LASTUPD_DT", Date.Now) '更新日時
            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' ワークデータ作成
    ''' </summary>
    Protected Overrides Function setWorkData(ByVal db As clsDB) As Boolean

        ' The base step runs first because both inserts read MTW_SEARCH_CB_CHD; if its UPDATE hit
        ' no rows, False is returned and no detail table is touched. The base returns True when
        ' pMakeWork is False, so details can then be rebuilt from the work rows already stored for
        ' this host.
        If Not MyBase.setWorkData(db) Then
            Return False
        End If

        logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setWorkData", _
      "診療情報管理", CST_LOG_CLASS, "ワークデータ作成 START")

        Try
            If Not (Me.pMakeWork2) Then
                Return True
            End If

            '疾患・手術データの編集 ▼ '
            With db
                ' Deletes run before inserts so each detail table holds only this run's rows;
                ' affected counts are ignored, so an admission with no diseases or operations
                ' still succeeds.
                setSql2(db, ENUM_SQLTYPE2.DEL_1)
                .execNonQuery()

                setSql2(db, ENUM_SQLTYPE2.DEL_2)
                .execNonQuery()

                setSql2(db, ENUM_SQLTYPE2.INS_1)
                .execNonQuery()

                setSql2(db, ENUM_SQLTYPE2.INS_2)
                .execNonQuery()

            End With

            Return True
        Catch ex As Exception
            Throw
        Finally

        End Try

    End Function

#End Region

End Class
