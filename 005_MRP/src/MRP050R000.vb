' Builds and prints a list report of records keyed by patient, admission history number and CH_NO.
' exeReport reads the print settings for the calling form and this class, then clears and refills
' a header row and this host's rows in MTW_SEARCH_CH, and hands both to clsReportFunc to print.
' Work rows come either from the grid rows marked SELECTED or, with no grid, from an insert-select
' on LORRIRIA_CH. setWorkData then runs setSql once for each ENUM_SQLTYPE value in order: it
' inserts the rows first, then fills in names, ages, lending status, summary status and the
' departments moved from and to. Subclasses change the report through the protected overridable
' steps.
Imports System.Runtime.ConstrainedExecution
Imports System.Windows.Forms
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' Each instance runs one report: a constructor sets all state, then the caller calls exeReport.
''' </summary>
Public Class MRP050R000
    Inherits CriticalFinalizerObject
    Implements IDisposable

#Region "定数定義"
	'/ログに出力するクラス名
	Protected Const CST_LOG_CLASS = "科歴一覧（Report）"
#End Region

#Region "変数定義"
	''' <summary>
	''' The form's Name selects the print-setting row in exeReport, and the form is also handed to
	''' clsReportFunc.
	''' </summary>
	Private pForm As frmBase = Nothing
	Private pPrint As Boolean = False
	''' <summary>
	''' Grid rows whose SELECTED column equals 1 become work rows. Nothing switches setSql to the
	''' insert-select on LORRIRIA_CH.
	''' </summary>
	Protected pDgv As DataGridView = Nothing
	Private pTitle As String = Nothing
	''' <summary>
	''' getHeaderData writes this into header STR1 as 1 or 0.
	''' </summary>
	Protected pPrivacy As Boolean = False
	''' <summary>
	''' False leaves this host's existing work rows in place: getDelSql returns no statements and
	''' setWorkData returns at once, so only the header row is replaced.
	''' </summary>
	Protected pMakeWork As Boolean = False

	Protected pPatientNo As String = Nothing			'検索カギ患者ID
	''' <summary>
	''' A value of 0 here or in pChNo means no filter at that level in the insert-select.
	''' </summary>
	Protected pHspNo As Integer = 0						'検索カギ入院履歴No
	Protected pChNo As Integer = 0						'検索カギ科履歴No
#End Region

#Region " IDisposable Support "
       ' このコードは、破棄可能なパターンを正しく実装するために Visual Basic によって追加されました。

       ' IDisposable
       Protected Overridable Sub Dispose(ByVal disposing As Boolean)
           '該当クラスのリソース破棄を記述する
           If disposing Then
               pForm = Nothing
               pPrint = Nothing
               pDgv = Nothing
               pTitle = Nothing
               pPrivacy = Nothing
               pMakeWork = Nothing
           End If
       End Sub

       ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
       Public Sub Dispose() Implements IDisposable.Dispose
           ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
           Dispose(True)
           MyBase.Finalize()
           GC.SuppressFinalize(Me)
       End Sub
#End Region

#Region "コンストラクタ"
	''' <summary>
	''' コンストラクタ
	''' </summary>
	Public Sub New(ByVal pForm As frmBase, _
	               ByVal pPrint As Boolean, _
	               ByVal pDgv As DataGridView, _
	               ByVal pTitle As String, _
	               ByVal pPrivacy As Boolean, _
	               ByVal pMakeWork As Boolean)
		'画面ID
		Me.pForm = pForm
		Me.pPrint = pPrint
		Me.pDgv = pDgv
		Me.pTitle = pTitle
		Me.pPrivacy = pPrivacy
		Me.pMakeWork = pMakeWork

		' Nothing converts to 0 for the two Integer keys.
		Me.pPatientNo = Nothing
		Me.pHspNo = Nothing
		Me.pChNo = Nothing
	End Sub

	''' <summary>
	''' コンストラクタ
	''' </summary>
	Public Sub New(ByVal pForm As frmBase, _
	               ByVal pPrint As Boolean, _
	               ByVal pTitle As String, _
	               ByVal pPrivacy As Boolean, _
	               ByVal pPatientNo As String, _
	               Optional ByVal pHspNo As Integer = Nothing, _
	               Optional ByVal pChNo As Integer = Nothing)
		'画面ID
		Me.pForm = pForm
		Me.pPrint = pPrint
		' With no grid, setSql builds an insert-select from LORRIRIA_CH. pMakeWork is forced True,
		' so the work table is always rebuilt.
		Me.pDgv = Nothing
		Me.pTitle = pTitle
		Me.pPrivacy = pPrivacy
		Me.pMakeWork = True

		' Optional arguments that are left out arrive as 0. The insert-select then covers the
		' whole patient, one admission, or one CH_NO.
		Me.pPatientNo = pPatientNo
		Me.pHspNo = pHspNo
		Me.pChNo = pChNo
	End Sub
#End Region

	''' <summary>
	''' 帳票処理実行
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable Function exeReport() As Boolean
		Call clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "exeReport", "診療情報管理", CST_LOG_CLASS, "印刷・プレビュー処理")

		Dim ACXTM_PRINTSETTING_ACCESS As clsXTM_PRINTSETTING_ACCESS
		Dim ACCom As clsCom
		Dim ACCESSDATA As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
		Dim sFileName As String = Nothing
		Try
			ACXTM_PRINTSETTING_ACCESS = New clsXTM_PRINTSETTING_ACCESS
			' The lookup uses the form's Name and the runtime class name, so each subclass reads
			' its own settings row. When no row is found, nothing is written or printed and the
			' method returns False.
			ACCESSDATA = ACXTM_PRINTSETTING_ACCESS.getAccessSettingOneRec(pForm.Name, Me.GetType().Name)
			'===========================================================================
			'DBから印刷対象データ取得
			'===========================================================================
			If ACCESSDATA Is Nothing Then Return False

			'===========================================================================
			'ファイル出力先作成
			'===========================================================================
			ACCom = New clsCom
			' The output path is built from the FILE_NM setting.
			sFileName = ACCom.setReportPath(ACCESSDATA.FILE_NM)

			'===========================================================================
			'ファイル名設定
			'===========================================================================
			'出力
			Using ACReportFunc As New clsReportFunc(pForm, sFileName, ACCESSDATA.REPORT_NM, pPrint)
				' All header and work writes happen inside this connection block. Printing starts
				' only after the block has disposed the connection.
				Using db As New clsDB(clsSysMst.ctlConfigData, False)
					'ヘッダー、ワークデータの削除
					ACReportFunc.exeHeaderDel(db, Me.GetType().Name, True)

					' Each statement is run with @HOST_NM, so only this host's work rows are
					' removed before the new ones are written.
					Dim delSql() As String = getDelSql()
					For i As Integer = 0 To delSql.Length - 1
						Dim sql As String = delSql(i)
						ACReportFunc.exeWorkDel(db, sql, "@HOST_NM", True)
					Next

					'ヘッダー情報追加
					Dim sFromHead As datHeader = getHeaderData()
					' The header row is written before the work rows, and setWorkData does not
					' change it.
					ACReportFunc.exeHeaderIns(db, sFromHead, True)
					'ワーク追加

					setWorkData(db)
				End Using

				' The copy count comes from NUMBERPRINTED. If printing fails, the method returns
				' False after both Using blocks have been disposed.
				If Not ACReportFunc.AcPrint(ACCESSDATA.NUMBERPRINTED) Then Return False
			End Using
			Return True
		Catch ex As Exception
			' Exceptions pass up unchanged. The Finally block only clears local references.
			Throw
		Finally
			ACXTM_PRINTSETTING_ACCESS = Nothing
			ACCESSDATA = Nothing
			ACCom = Nothing
		End Try
	End Function

	''' <summary>
	''' ワークデータを削除するSQLを取得する
	''' </summary>
	''' <remarks></remarks>
	Protected Overridable Function getDelSql() As String()
		Call clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getDelSql", "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")

		Try
			' Only MTW_SEARCH_CH is cleared here. An override can return more statements, and
			' exeReport runs each one with @HOST_NM.
			Dim ArrSql() As String = {"DELETE FROM MTW_SEARCH_CH WHERE HOST_NM=@HOST_NM"}
			If Me.pMakeWork Then
				Return ArrSql
			Else
				Return New String() {}
			End If
		Catch ex As Exception
			Throw
		End Try
	End Function

	''' <summary>
	''' ヘッダー情報を取得する。
	''' </summary>
	''' <remarks></remarks>
	Protected Overridable Function getHeaderData() As datHeader
		Call clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "getHeaderData", "診療情報管理", CST_LOG_CLASS, "ヘッダ情報編集")

		Try
			Dim sHeader As New datHeader

			'ヘッダ情報編集
			With sHeader
				'それぞれ任意の個所に代入、計算または何らかの操作をしてデータを表示する
				.PRT_ID = Me.GetType().Name
				.TITLE_NM = Me.pTitle
				' In VB, CType(True, Integer) is -1, so Math.Abs gives 1; False gives 0.
				.STR1 = Math.Abs(CType(Me.pPrivacy, Integer)).ToString
				' STR2 to STR4 copy environment settings. The ENV_00050 value put into STR4 is
				' also what the UPD statement uses to choose between start and end ages.
				.STR2 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00030)
				'キーワードモード
				.STR3 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00190)
				'履歴時用年齢モード
				.STR4 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00050)
			End With
			Return sHeader
		Catch ex As Exception
			Throw
		End Try
	End Function

	''' <summary>
	''' ワークへの追加
	''' </summary>
	''' <remarks></remarks>
	Protected Overridable Function setWorkData(db As clsDB) As Boolean
		Call clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "setWorkData", "診療情報管理", CST_LOG_CLASS, "ワークデータ作成")

		Dim dtrow As DataRow = Nothing
		Try
			' Nothing is written when pMakeWork is False, but the method still returns True.
			If Not pMakeWork Then Return True

			With db
				' GetValues returns the values in ascending order, 0 to 7. Rows are therefore
				' inserted before any UPDATE needs them, and the numeric value of a new enum
				' member decides where its step runs.
				For Each SqlType As Byte In [Enum].GetValues(GetType(ENUM_SQLTYPE))
					Select Case SqlType
						Case ENUM_SQLTYPE.INS
							setSql(db, ENUM_SQLTYPE.INS)
							' With a grid, setSql only prepares the statement and the parameter
							' types. The statement is then executed once for each selected row.
							If Not pDgv Is Nothing Then
								Dim row As DataGridViewRow
								Dim iRow As Integer = 0
								For Each row In pDgv.Rows
									dtrow = CType(CType(row.DataBoundItem, DataRowView).Row, DataRow)
									' Only rows whose SELECTED value equals "1" are written, and
									' each must be bound to a DataRowView. iRow counts only these
									' rows, so for rows flagged 1, 0, 1 the DSPORDER values are 1
									' and 2.
									If dtrow.Item("SELECTED") = CType(1, String) Then
										With db
											iRow += 1
											.setVal("@DSPORDER", iRow)
											.setVal("@PATIENT_NO", dtrow.Item("PATIENT_NO").ToString)
											.setVal("@HSP_HISTORY_NO", dtrow.Item("HSP_HISTORY_NO").ToString)
											.setVal("@CH_NO", dtrow.Item("CH_NO").ToString)
											.setVal("@HSP_DAYS", dtrow.Item("HSP_DAYS").ToString)
											.execNonQuery()
										End With
									End If
								Next
							Else
								' With no grid, the insert-select runs once and numbers its own
								' rows with ROW_NUMBER.
								.execNonQuery()
							End If
						Case ENUM_SQLTYPE.UPD_REC_Pat
							' The lending unit decides which join setSql builds: 2 gives the
							' patient-level join, 1 the admission-level join, 0 the CH-level join.
							' Any other value skips the update and leaves RECORD_MNGSTATUS_CD as
							' inserted.
							Dim LiExist As String = clsMRPCOMMON.getLendItemUnitCd(clsConst.Enum_Lenditem.MedicalRecord)
							If LiExist = CStr(2) Then
								setSql(db, ENUM_SQLTYPE.UPD_REC_Pat)
							ElseIf LiExist = CStr(1) Then
								setSql(db, ENUM_SQLTYPE.UPD_REC_Hsp)
							ElseIf LiExist = CStr(0) Then
								setSql(db, ENUM_SQLTYPE.UPD_REC_Ch)
							Else
								Exit Select
							End If
							.execNonQuery()
						' These two values are already covered by the UPD_REC_Pat case, so they do
						' nothing here.
						Case ENUM_SQLTYPE.UPD_REC_Hsp
						Case ENUM_SQLTYPE.UPD_REC_Ch
						' These four steps need no input from this method, because setSql supplies
						' every parameter.
						Case ENUM_SQLTYPE.UPD, ENUM_SQLTYPE.UPD_SUM, ENUM_SQLTYPE.UPD_FROM, ENUM_SQLTYPE.UPD_TO
							setSql(db, SqlType)
							.execNonQuery()
					End Select
				Next
			End With

			Return True
		Catch ex As Exception
			Throw
		Finally
			dtrow = Nothing
		End Try
	End Function

	''' <summary>
	''' オーダーごとSQL文、パラメタ設定
	''' </summary>
	''' <remarks></remarks>
	Protected Overridable Sub setSql(ByVal db As clsDB, ByRef type As ENUM_SQLTYPE)
		Call clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName.Name, Me.GetType().Name, "setSql", "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定")

		Try
			With db
				Select Case type
					Case ENUM_SQLTYPE.INS
						' Only the parameter types are declared here; setWorkData sets the values
						' for each row. HOST_NM, user and timestamp are set once at the end, so
						' every row of one run shares the same LASTUPD_DT.
						If Not pDgv Is Nothing Then
							.setSQL("INSERT INTO MTW_SEARCH_CH ( " & _
									"HOST_NM" & _
									",DSPORDER" & _
									",PATIENT_NO" & _
									",HSP_HISTORY_NO" & _
									",CH_NO" & _
									",HSP_DAYS" & _
									",LASTUPDUSER_CD" & _
									",LASTUPD_DT" & _
									") VALUES ( " & _
									"@HOST_NM" & _
									",@DSPORDER" & _
									",@PATIENT_NO" & _
									",@HSP_HISTORY_NO" & _
									",@CH_NO" & _
									",@HSP_DAYS" & _
									",@LASTUPDUSER_CD" & _
									",@LASTUPD_DT" & _
									")" _
									, False)
							.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
							.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
							.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbNVarChar)
							.setParam("@CH_NO", clsDB.Enum_dbType.dbNVarChar)
							.setParam("@HSP_DAYS", clsDB.Enum_dbType.dbNVarChar)
						Else
							' There are three filters. Both keys 0 takes all of the patient's
							' rows; pHspNo > 0 with pChNo 0 takes one admission; both > 0 takes
							' one CH_NO.
							If pHspNo = 0 AndAlso pChNo = 0 Then
								' DSPORDER numbers rows by patient, with the newest admission and
								' CH_NO first. HSP_DAYS keeps the stored value when it is nonzero
								' or END_DT is set. A stay that starts today gets @NISUU_INIT; any
								' other stay gets the days since START_DT plus @NISUU_PLUS.
								.setSQL("INSERT INTO MTW_SEARCH_CH ( " & _
										"HOST_NM" & _
										",DSPORDER" & _
										",PATIENT_NO" & _
										",HSP_HISTORY_NO" & _
										",CH_NO" & _
										",HSP_DAYS" & _
										",LASTUPDUSER_CD" & _
										",LASTUPD_DT" & _
										") " & _
										"SELECT @HOST_NM" & _
										",ROW_NUMBER() OVER(ORDER BY PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC) AS DSPORDER" & _
										",PATIENT_NO" & _
										",HSP_HISTORY_NO" & _
										",CH_NO" & _
										",CASE WHEN HSP_DAYS <> 0 OR NOT END_DT IS NULL THEN HSP_DAYS" & _
										"      WHEN START_DT = @SYSDATE THEN @NISUU_INIT" & _
										"      ELSE DATEDIFF(day,START_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" & _
										",@LASTUPDUSER_CD" & _
										",@LASTUPD_DT " & _
										" FROM LORRIRIA_CH " & _
										"WHERE PATIENT_NO = @PATIENT_NO" _
										, False)
							ElseIf pHspNo > 0 AndAlso pChNo = 0 Then
								.setSQL("INSERT INTO MTW_SEARCH_CH ( " & _
										"HOST_NM" & _
										",DSPORDER" & _
										",PATIENT_NO" & _
										",HSP_HISTORY_NO" & _
										",CH_NO" & _
										",HSP_DAYS" & _
										",LASTUPDUSER_CD" & _
										",LASTUPD_DT" & _
										") " & _
										"SELECT @HOST_NM" & _
										",ROW_NUMBER() OVER(ORDER BY PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC) AS DSPORDER" & _
										",PATIENT_NO" & _
										",HSP_HISTORY_NO" & _
										",CH_NO" & _
										",CASE WHEN HSP_DAYS <> 0 OR NOT END_DT IS NULL THEN HSP_DAYS" & _
										"      WHEN START_DT = @SYSDATE THEN @NISUU_INIT" & _
										"      ELSE DATEDIFF(day,START_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" & _
										",@LASTUPDUSER_CD" & _
										",@LASTUPD_DT " & _
										" FROM LORRIRIA_CH " & _
										"WHERE PATIENT_NO = @PATIENT_NO " & _
										" AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
										, False)
								.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
								.setVal("@HSP_HISTORY_NO", Me.pHspNo, False)
							ElseIf pHspNo > 0 AndAlso pChNo > 0 Then
								.setSQL("INSERT INTO MTW_SEARCH_CH ( " & _
										"HOST_NM" & _
										",DSPORDER" & _
										",PATIENT_NO" & _
										",HSP_HISTORY_NO" & _
										",CH_NO" & _
										",HSP_DAYS" & _
										",LASTUPDUSER_CD" & _
										",LASTUPD_DT" & _
										") " & _
										"SELECT @HOST_NM" & _
										",ROW_NUMBER() OVER(ORDER BY PATIENT_NO,HSP_HISTORY_NO DESC,CH_NO DESC) AS DSPORDER" & _
										",PATIENT_NO" & _
										",HSP_HISTORY_NO" & _
										",CH_NO" & _
										",CASE WHEN HSP_DAYS <> 0 OR NOT END_DT IS NULL THEN HSP_DAYS" & _
										"      WHEN START_DT = @SYSDATE THEN @NISUU_INIT" & _
										"      ELSE DATEDIFF(day,START_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" & _
										",@LASTUPDUSER_CD" & _
										",@LASTUPD_DT " & _
										" FROM LORRIRIA_CH " & _
										"WHERE PATIENT_NO = @PATIENT_NO " & _
										" AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
										" AND CH_NO          = @CH_NO" _
										, False)
								.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
								.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
								.setVal("@HSP_HISTORY_NO", Me.pHspNo, False)
								.setVal("@CH_NO", Me.pChNo, False)
							End If

							.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
							.setVal("@PATIENT_NO", Me.pPatientNo, False)
							.setParam("@SYSDATE", clsDB.Enum_dbType.dbDateTime)
							.setParam("@NISUU_INIT", clsDB.Enum_dbType.dbInt)
							.setParam("@NISUU_PLUS", clsDB.Enum_dbType.dbInt)
							' This is today's date with the time part dropped, and it is compared
							' with START_DT in the HSP_DAYS CASE.
							.setVal("@SYSDATE", Now().ToString("yyyy/MM/dd"))
							.setVal("@NISUU_INIT", clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00006), False)
							Dim iNisuu As Integer = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00004)
							' When ENV_00004 is 2, nothing is added; any other value is added as
							' is. For example, a START_DT three days ago gives HSP_DAYS 4 with 1,
							' and 3 with 2.
							If iNisuu = 2 Then iNisuu = 0
							.setVal("@NISUU_PLUS", iNisuu, False)
						End If

					Case ENUM_SQLTYPE.UPD
						' The LEFT JOINs keep every work row for this host even when no patient or
						' CH row matches; the copied columns then become NULL.
						.setSQL("UPDATE w " & _
								"SET " & _
								"PATIENT_NM" & vbTab & vbTab & vbTab & vbTab & vbTab & "= b.PATIENT_NM," & _
								"GENDER_CD" & vbTab & vbTab & vbTab & vbTab & vbTab & "= b.GENDER_CD," & _
								"BYOREKI_NO" & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.BYOREKI_NO," & _
								"DEPT_CD" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.DEPT_CD," & _
								"WARD_CD" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.WARD_CD," & _
								"START_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.START_DT," & _
								"END_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.END_DT," & _
								"DOCTOR_CD" & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.DOCTOR_CD," & _
								"PATIENT_KNM" & vbTab & vbTab & vbTab & vbTab & vbTab & "= b.PATIENT_KNM," & _
								"BIRTH_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "= b.BIRTH_DT," & _
								"PATIENT_AGE" & vbTab & vbTab & vbTab & "= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)," & _
								"PATIENT_MONTH_AGE" & vbTab & "= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)," & _
								"PATIENT_DAY_AGE" & vbTab & vbTab & "= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)," & _
								"START_CNL_CD" & vbTab & vbTab & vbTab & vbTab & "= c.START_CNL_CD," & _
								"END_CNL_CD" & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.END_CNL_CD," & _
								"END_OUTCOME_CD" & vbTab & vbTab & vbTab & vbTab & "= c.END_OUTCOME_CD," & _
								"OPE_CHK_CD" & vbTab & vbTab & "            = c.OPE_CHK," & _
								"OTHER_DEPT_CHK" & vbTab & vbTab & "        = c.OTHER_DEPT_CHK," & _
								"BLOOD_TRAN_CHK" & vbTab & vbTab & "        = c.BLOOD_TRAN_CHK," & _
								"TOTAL_MED_COST" & vbTab & vbTab & vbTab & "    = c.TOTAL_MED_COST," & _
								"FIRST_DIAGNOSIS_DT" & vbTab & vbTab & vbTab & "= c.FIRST_DIAGNOSIS_DT," & _
								"START_AGE" & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.START_AGE," & _
								"START_MONTH_AGE" & vbTab & vbTab & vbTab & vbTab & "= c.START_MONTH_AGE," & _
								"START_DAY_AGE" & vbTab & vbTab & vbTab & vbTab & "= c.START_DAY_AGE," & _
								"END_AGE" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.END_AGE," & _
								"END_MONTH_AGE" & vbTab & vbTab & vbTab & vbTab & "= c.END_MONTH_AGE," & _
								"END_DAY_AGE" & vbTab & vbTab & vbTab & vbTab & vbTab & "= c.END_DAY_AGE," & _
								"HSP_AREA_CD" & vbTab & "                = c.AREA_CD," & _
								"LASTUPDUSER_CD" & vbTab & vbTab & vbTab & vbTab & "= @LASTUPDUSER_CD," & _
								"LASTUPD_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "= @LASTUPD_DT " & _
								"FROM MTW_SEARCH_CH AS w " & _
								"      LEFT JOIN QUAVOTEC_BASICINFO AS B " & _
								"                ON w.PATIENT_NO         = B.PATIENT_NO " & _
								"     LEFT JOIN LORRIRIA_CH AS c " & _
								"                ON w.PATIENT_NO         = c.PATIENT_NO " & _
								"               AND w.HSP_HISTORY_NO     = c.HSP_HISTORY_NO " & _
								"               AND w.CH_NO = c.CH_NO " & _
								"WHERE w.HOST_NM=@HOST_NM", False)
						' When ENV_00050 is '1', the start ages go into PATIENT_AGE,
						' PATIENT_MONTH_AGE and PATIENT_DAY_AGE. Any other value uses the end
						' ages.
						.setParam("@ENV_AGE", clsDB.Enum_dbType.dbNVarChar)
						.setVal("@ENV_AGE", clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00050))
					Case ENUM_SQLTYPE.UPD_REC_Pat		'患者別
						' The {0} slot adds the key match; patient-level lending rows carry 0 in
						' HSP_HISTORY_NO and CH_NO. Because this is an INNER JOIN, work rows with
						' no lending row are left unchanged.
						.setSQL(String.Format("UPDATE w " & _
								"SET " & _
								"RECORD_MNGSTATUS_CD         = m.RECORD_MNGSTATUS_CD," & _
								"LASTUPDUSER_CD" & vbTab & vbTab & vbTab & vbTab & "= @LASTUPDUSER_CD," & _
								"LASTUPD_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "= @LASTUPD_DT " & _
								"FROM MTW_SEARCH_CH AS w " & _
								"      INNER JOIN LORRIRIA_LENDITM AS m " & _
								"                ON w.PATIENT_NO         = m.PATIENT_NO " & _
								"{0} " & _
								"WHERE w.HOST_NM=@HOST_NM", _
												"                AND 0" & vbTab & vbTab & vbTab & vbTab & vbTab & "= m.HSP_HISTORY_NO" & _
												"                AND 0" & vbTab & vbTab & vbTab & vbTab & vbTab & "= m.CH_NO") _
								, False)
					' At admission level, the join matches HSP_HISTORY_NO and requires CH_NO to be
					' 0.
					Case ENUM_SQLTYPE.UPD_REC_Hsp		'入院別
						.setSQL(String.Format("UPDATE w " & _
								"SET " & _
								"RECORD_MNGSTATUS_CD         = m.RECORD_MNGSTATUS_CD," & _
								"LASTUPDUSER_CD" & vbTab & vbTab & vbTab & vbTab & "= @LASTUPDUSER_CD," & _
								"LASTUPD_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "= @LASTUPD_DT " & _
								"FROM MTW_SEARCH_CH AS w " & _
								"      INNER JOIN LORRIRIA_LENDITM AS m " & _
								"                ON w.PATIENT_NO         = m.PATIENT_NO " & _
								"{0} " & _
								"WHERE w.HOST_NM=@HOST_NM", _
												"                AND w.HSP_HISTORY_NO     = m.HSP_HISTORY_NO" & _
												"                AND 0" & vbTab & vbTab & vbTab & vbTab & vbTab & "= m.CH_NO") _
								, False)
					' At CH level, the join matches all three keys.
					Case ENUM_SQLTYPE.UPD_REC_Ch			'科別
						.setSQL(String.Format("UPDATE w " & _
								"SET " & _
								"RECORD_MNGSTATUS_CD         = m.RECORD_MNGSTATUS_CD," & _
								"LASTUPDUSER_CD" & vbTab & vbTab & vbTab & vbTab & "= @LASTUPDUSER_CD," & _
								"LASTUPD_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "= @LASTUPD_DT " & _
								"FROM MTW_SEARCH_CH AS w " & _
								"      INNER JOIN LORRIRIA_LENDITM AS m " & _
								"                ON w.PATIENT_NO         = m.PATIENT_NO " & _
								"{0} " & _
								"WHERE w.HOST_NM=@HOST_NM", _
												"                AND w.HSP_HISTORY_NO     = m.HSP_HISTORY_NO" & _
												"                AND w.CH_NO              = m.CH_NO") _
								, False)
					' Summary status always matches on all three keys, whatever the lending unit.
					Case ENUM_SQLTYPE.UPD_SUM			'サマリマスタより取得
						.setSQL("UPDATE w " & _
								"SET " & _
								"SUMMARY_MNGSTATUS_CD        = m.SUMMARY_MNGSTATUS_CD " & "," & _
								"LASTUPDUSER_CD" & vbTab & vbTab & vbTab & vbTab & "= @LASTUPDUSER_CD " & "," & _
								"LASTUPD_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "= @LASTUPD_DT " & _
								"FROM MTW_SEARCH_CH AS w " & _
								"      INNER JOIN LORRIRIA_LENDITM AS m " & _
								"                ON w.PATIENT_NO         = m.PATIENT_NO " & _
								"               AND w.HSP_HISTORY_NO     = m.HSP_HISTORY_NO " & _
								"               AND w.CH_NO              = m.CH_NO " & _
								"WHERE w.HOST_NM=@HOST_NM", False)
					' For each work row, this looks at earlier CH_NO rows in the same admission
					' whose END_CNL_CD maps to FIXED_CD 1 in MTM_OUT_HSP_CNL. Sorting CH_NO DESC
					' and keeping CNT = 1 picks the nearest one: a work row with CH_NO 3 and
					' qualifying rows 1 and 2 gets the DEPT_CD of row 2. Rows with no match keep
					' their FROM_DEPT_CD.
					Case ENUM_SQLTYPE.UPD_FROM			'転科元
						.setSQL(" UPDATE W " & _
								"SET " & _
								"  W.FROM_DEPT_CD                = IN_W.DEPT_CD " & _
								" ,W.LASTUPDUSER_CD" & vbTab & vbTab & vbTab & vbTab & "= @LASTUPDUSER_CD " & _
								" ,W.LASTUPD_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "= @LASTUPD_DT " & _
								"FROM MTW_SEARCH_CH AS W " & _
								"      INNER JOIN   " & vbTab & _
								"    (SELECT W1.PATIENT_NO,W1.HSP_HISTORY_NO,W1.CH_NO,C1.DEPT_CD," & vbTab & _
								"             ROW_NUMBER() OVER(PARTITION BY W1.PATIENT_NO,W1.HSP_HISTORY_NO,W1.CH_NO ORDER BY C1.CH_NO DESC) AS CNT" & vbTab & _
								"            FROM MTW_SEARCH_CH AS W1" & vbTab & _
								"                 INNER JOIN  LORRIRIA_CH AS C1" & vbTab & _
								"                    ON W1.PATIENT_NO = C1.PATIENT_NO" & vbTab & _
								"                   AND W1.HSP_HISTORY_NO = C1.HSP_HISTORY_NO" & vbTab & _
								"                 INNER JOIN MTM_OUT_HSP_CNL" & vbTab & _
								"                    ON C1.END_CNL_CD             = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & vbTab & _
								"           WHERE W1.CH_NO > C1.CH_NO" & vbTab & _
								"             AND MTM_OUT_HSP_CNL.FIXED_CD  = @FIXED_CD " & _
								"             AND W1.HOST_NM        =@HOST_NM " & _
								"         ) AS IN_W " & _
								"   ON W.PATIENT_NO     = IN_W.PATIENT_NO " & _
								"  AND W.HSP_HISTORY_NO = IN_W.HSP_HISTORY_NO " & _
								"  AND W.CH_NO          = IN_W.CH_NO " & _
								"WHERE IN_W.CNT = 1 " & _
								"  AND w.HOST_NM        =@HOST_NM" _
								, False)
						.setParam("@FIXED_CD", clsDB.Enum_dbType.dbNVarChar)
						.setVal("@FIXED_CD", 1)
					' This mirrors UPD_FROM. It looks at later CH_NO rows whose START_CNL_CD maps
					' to FIXED_CD 1 in MTM_HSP_CNL, sorted ascending, so CH_NO 1 with qualifying
					' rows 2 and 3 takes row 2.
					Case ENUM_SQLTYPE.UPD_TO			'転科先
						.setSQL(" UPDATE W " & _
								"SET " & _
								"  W.TO_DEPT_CD                  = OUT_W.DEPT_CD " & _
								" ,W.LASTUPDUSER_CD" & vbTab & vbTab & vbTab & vbTab & "= @LASTUPDUSER_CD " & _
								" ,W.LASTUPD_DT" & vbTab & vbTab & vbTab & vbTab & vbTab & "= @LASTUPD_DT " & _
								"FROM MTW_SEARCH_CH AS W " & _
								"     INNER JOIN " & vbTab & _
								"    (SELECT W1.PATIENT_NO,W1.HSP_HISTORY_NO,W1.CH_NO,C1.DEPT_CD," & _
								"            ROW_NUMBER() OVER(PARTITION BY W1.PATIENT_NO,W1.HSP_HISTORY_NO,W1.CH_NO ORDER BY C1.CH_NO) AS CNT" & _
								"           FROM MTW_SEARCH_CH AS W1" & _
								"                INNER JOIN  LORRIRIA_CH AS C1" & _
								"                   ON W1.PATIENT_NO     = C1.PATIENT_NO" & _
								"                  AND W1.HSP_HISTORY_NO = C1.HSP_HISTORY_NO" & _
								"                INNER JOIN MTM_HSP_CNL" & _
								"                   ON C1.START_CNL_CD   = MTM_HSP_CNL.HSP_CNL_CD" & _
								"          WHERE W1.CH_NO < C1.CH_NO" & _
								"            AND MTM_HSP_CNL.FIXED_CD    =@FIXED_CD" & _
								"            AND W1.HOST_NM              =@HOST_NM" & _
								"        ) AS OUT_W" & _
								"  ON W.PATIENT_NO     = OUT_W.PATIENT_NO" & _
								" AND W.HSP_HISTORY_NO = OUT_W.HSP_HISTORY_NO" & _
								" AND W.CH_NO          = OUT_W.CH_NO" & _
								" WHERE OUT_W.CNT = 1" & _
								"   AND W.HOST_NM        =@HOST_NM" _
								, False)
						.setParam("@FIXED_CD", clsDB.Enum_dbType.dbNVarChar)
						.setVal("@FIXED_CD", 1)
					' An unknown type returns before the shared parameters are added.
					Case Else
						Exit Sub
				End Select
				' Every statement above uses these three parameters. HOST_NM keeps each host's
				' work rows separate in the shared work table.
				.setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
				.setVal("@HOST_NM", clsConst.CST_HOST_NM)
				.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
				.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
				.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
				.setVal("@LASTUPD_DT", System.DateTime.Now)
			End With
		Catch ex As Exception
			Throw
		End Try
	End Sub
	''' <summary>
	''' These values set both the step order in setWorkData and the SQL chosen in setSql. Counting
	''' on from UPD = 1, UPD_REC_Pat through UPD_TO take the values 2 to 7.
	''' </summary>
	Protected Enum ENUM_SQLTYPE As Byte
		INS = 0					'追加SQL
		UPD = 1
		UPD_REC_Pat				'貸出アイテムを参照し、どのレベルで貸出を行っているか。
		UPD_REC_Hsp
		UPD_REC_Ch
		UPD_SUM
		UPD_FROM
		UPD_TO
	End Enum
End Class
