Imports TELREMEX

''' <summary>
''' 印刷基底クラス
''' [機能] 
'''		AC印刷処理を統括する基底クラス
''' </summary>
Public Class MRP030R000
	Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
	Implements IDisposable

	'共通定数
	Private Const CST_LOG_CLASS As String = "基本一覧（Report）"

	''' <summary>SQL操作区分</summary>
	Protected Enum ENUM_SQLTYPE As Byte
		''' <summary>
		''' setSql builds statements only for INS and UPD. DEL reaches Case Else and returns
		''' with no SQL or parameters set.
		''' </summary>
		INS		'登録
		UPD		'更新
		DEL		'削除
	End Enum

	'引数格納
	Private pForm As TELREMEX.frmBase = Nothing
	Private pPrint As Boolean = False
	Private pDgv As DataGridView = Nothing
	Private pTitle As String = Nothing
	Private pPrivacy As Boolean = False
	''' <summary>
	''' When False, no work rows are written and getDelSql returns Nothing.
	''' </summary>
	Private pMakeWork As Boolean = False

	'===============================================================================
	'	初期化／破棄
	'===============================================================================
	''' <summary>
	''' オブジェクトの開放
	''' </summary>
	''' <remarks>Dispose メソッドで開放した場合呼ばれる</remarks>
	Protected Overridable Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			pForm = Nothing
			pPrint = Nothing
			pDgv = Nothing
			pTitle = Nothing
			pPrivacy = Nothing
			pMakeWork = Nothing
		End If
	End Sub

	''' <summary>
	''' オブジェクトが破棄された場合呼ばれる
	''' </summary>
	Public Sub Dispose() Implements IDisposable.Dispose
		'このオブジェクトでは、オブジェクトを破棄する処理は、
		'Dispose(disposing As Boolean)に記述します。
		Dispose(True)

		MyBase.Finalize()

		'Dispose(disposing As Boolean)内でリソースを開放しているため、
		'ガベージコレクタによるオブジェクトのファイナライズを抑制します
		GC.SuppressFinalize(Me)
	End Sub

	''' <summary>
	''' コンストラクタ
	''' </summary>
	''' <param name="pForm">呼出画面</param>
	Public Sub New( _
					 ByVal pForm As frmBase _
					, ByVal pPrint As Boolean _
					, ByVal pDgv As DataGridView _
					, ByVal pTitle As String _
					, ByVal pPrivacy As Boolean _
					, ByVal pMakeWork As Boolean _
					)
		Me.pForm = pForm
		Me.pPrint = pPrint
		Me.pDgv = pDgv
		Me.pTitle = pTitle
		Me.pPrivacy = pPrivacy
		Me.pMakeWork = pMakeWork
	End Sub

	'===============================================================================
	'	サブ処理
	'===============================================================================
	''' <summary>
	''' 印刷・プレビュー処理実行
	''' </summary>
	''' <returns>Boolean :正常終了（True）／異常終了（False）</returns>
	Public Overridable Function exeReport() As Boolean
		' Order: clear the header and work rows, insert the header, fill the work table, close
		' the connection, then print. Clearing first keeps rows from an earlier run under the
		' same host out of this report. Returns False when no print setting exists for this
		' form and class name, when no work row is written, or when printing fails.
		clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "exeReport", "診療情報管理", CST_LOG_CLASS, "印刷・プレビュー処理 START")

		'諸変数定義
		Dim clsXTM_Mst As BRIVIVEL.clsXTM_PRINTSETTING_ACCESS = Nothing
		Dim datXTM_Mst As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
		Dim clsCom As BRIVIVEL.clsCom = Nothing
		Dim strFilePath As String = Nothing		'帳票テンプレートパス

		Try
			clsXTM_Mst = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS()

			'帳票出力設定取得
			datXTM_Mst = clsXTM_Mst.getAccessSettingOneRec(pForm.Name, Me.GetType().Name)

			' Nothing has been deleted or written yet.
			If datXTM_Mst Is Nothing Then
				Return False
			End If

			'テンプレートパス取得
			clsCom = New BRIVIVEL.clsCom()
			strFilePath = clsCom.setReportPath(datXTM_Mst.FILE_NM)

			'帳票制御クラスインスタンス生成（AC帳票制御／帳票共通関数／マクロテンプレート版）
			Using clsReportFunc As New BRIVIVEL.clsReportFunc(pForm, strFilePath, datXTM_Mst.REPORT_NM, pPrint)

				'DB接続
				Using db As New clsDB(clsSysMst.ctlConfigData, False)

					'ヘッダレコード削除
					clsReportFunc.exeHeaderDel(db, Me.GetType().Name, True)

					'ワークレコード削除
					clsReportFunc.exeWorkDel(db, getDelSql(), "@HOST_NM", True)

					'ヘッダレコード設定
					clsReportFunc.exeHeaderIns(db, getHeaderData(), True)

					'ワークレコード設定
					If Not setWorkData(db) Then Return False
				End Using

				'印刷部数分、印刷を行う
				If Not clsReportFunc.AcPrint(datXTM_Mst.NUMBERPRINTED) Then
					Return False
				End If
			End Using

			Return True
		Catch ex As Exception
			Throw
		Finally
			clsXTM_Mst = Nothing
			datXTM_Mst = Nothing
			clsCom = Nothing
		End Try
	End Function

	''' <summary>
	''' ワーク削除SQL文を取得
	''' </summary>
	''' <returns>String : ワーク削除SQL文</returns>
	Protected Overridable Function getDelSql() As String
		clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getDelSql", "診療情報管理", CST_LOG_CLASS, "ワーク削除SQL取得 START")

		Try
			If Me.pMakeWork Then
				Return "DELETE FROM MTW_SEARCH_BASIC WHERE HOST_NM=@HOST_NM"
			Else
				Return Nothing
			End If
		Catch ex As Exception
			Throw
		End Try
	End Function

	''' <summary>
	''' ヘッダーレコード編集
	''' </summary>
	''' <returns>BRIVIVEL.datHeader : ヘッダーデータクラス</returns>
	Protected Overridable Function getHeaderData() As BRIVIVEL.datHeader
		clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeaderData", "診療情報管理", CST_LOG_CLASS, "ヘッダ情報編集 START")

		Dim datHeader As BRIVIVEL.datHeader
		Try
			datHeader = New BRIVIVEL.datHeader()
			With datHeader
				.PRT_ID = Me.GetType().Name
				.TITLE_NM = Me.pTitle
				' VB converts True to -1, so Abs gives "1" for privacy on and "0" for off.
				.STR1 = Math.Abs(CInt(Me.pPrivacy)).ToString()
				.STR3 = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00147)
			End With
			Return datHeader
		Catch ex As Exception
			Throw
		End Try
	End Function

	''' <summary>
	''' ワークデータ作成
	''' </summary>
	''' <returns>Boolean :正常終了（True）／異常終了（False）</returns>
	Protected Overridable Function setWorkData(ByVal db As TELREMEX.clsDB) As Boolean
		'諸変数定義
		Dim i As Integer
		clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setWorkData", "診療情報管理", CST_LOG_CLASS, "ワークデータ作成 START")

		Dim dr As DataRow = Nothing		'データ行
		Dim rowdgv As DataGridViewRow	'対象行
		Try
			If Me.pMakeWork = False Then
				'ワークデータ登録なし
				Return True
			End If

			' The INSERT is prepared once and run per row. Host, user and time are bound once,
			' so every row gets the same LASTUPD_DT.
			With db
				'SQL文/パラメータ設定
				setSql(db, ENUM_SQLTYPE.INS)

				'登録処理
				For Each rowdgv In pDgv.Rows
					' Each grid row must be bound to a DataRowView. A row with no bound item
					' fails here.
					dr = CType(rowdgv.DataBoundItem, DataRowView).Row
					' i counts only selected rows, so DSPORDER runs 1..n in grid order. For
					' example, if grid rows 2 and 5 are selected, they get 1 and 2.
					If dr("SELECTED") = CStr(1) Then
						With db
							i += 1
							.setVal("@DSPORDER", i)				'表示順（列挙順）
							.setVal("@PATIENT_NO", dr("PATIENT_NO").ToString)
							'SQLクエリー実行
							.execNonQuery()
						End With
					End If
				Next

				'SQL文/パラメータ設定
				setSql(db, ENUM_SQLTYPE.UPD)

				'SQLクエリー実行
				If db.execNonQuery() = 0 Then
					' Zero rows updated means no work row for this host matched QUAVOTEC_BASICINFO,
					' which includes the case where nothing was selected.
					Return False
				End If
			End With

			Return True
		Catch ex As Exception
			Throw
		Finally
			dr = Nothing
		End Try
	End Function

	''' <summary>
	''' SQL文/パラメータ設定
	''' </summary>
	''' <param name="db">DBインスタンス</param>
	''' <param name="type">SQL操作区分</param>
	Protected Overridable Sub setSql(ByVal db As TELREMEX.clsDB, ByRef type As ENUM_SQLTYPE)
		clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setSql", "診療情報管理", CST_LOG_CLASS, "SQL文/パラメータ設定 START")

		Try
			With db
				Select Case type
					Case ENUM_SQLTYPE.INS
						'ワークテーブル登録処理
						.setSQL("INSERT INTO MTW_SEARCH_BASIC (" + _
								" HOST_NM," + _
								"DSPORDER," + _
								"PATIENT_NO," + _
								"LASTUPDUSER_CD," + _
								"LASTUPD_DT" + _
								") VALUES (" + _
								" @HOST_NM," + _
								"@DSPORDER," + _
								"@PATIENT_NO," + _
								"@LASTUPDUSER_CD," + _
								"@LASTUPD_DT" + _
								")", False)
						'パラメータ設定
						.setParam("@DSPORDER", clsDB.Enum_dbType.dbInt)
						.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
					Case ENUM_SQLTYPE.UPD
						'ワークテーブル更新処理
						.setSQL("" + _
								"UPDATE MTW_SEARCH_BASIC SET" + _
								" PATIENT_KNM         = b.PATIENT_KNM" + _
								",PATIENT_NM          = b.PATIENT_NM" + _
								",GENDER_CD           = b.GENDER_CD" + _
								",BLOODTYPE_CD        = b.BLOODTYPE_CD" + _
								",RH_CD               = b.RH_CD" + _
								",BIRTH_DT            = b.BIRTH_DT" + _
								",RELATION_PATIENT_NO = b.RELATION_PATIENT_NO" + _
								",LASTUPDUSER_CD      = @LASTUPDUSER_CD" + _
								",LASTUPD_DT          = @LASTUPD_DT " + _
								" FROM MTW_SEARCH_BASIC AS w" + _
								" INNER JOIN QUAVOTEC_BASICINFO AS b ON w.PATIENT_NO = b.PATIENT_NO" + _
								" WHERE w.HOST_NM=@HOST_NM", False)

					Case Else
						Exit Sub
				End Select

				'パラメータ設定
				.setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
				' Every work statement is scoped by this host name, which keeps one machine's
				' work rows apart from another's.
				.setVal("@HOST_NM", clsConst.CST_HOST_NM)
				.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
				.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
				.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
				.setVal("@LASTUPD_DT", Date.Now)
			End With
		Catch ex As Exception
			Throw
		End Try
	End Sub

End Class
