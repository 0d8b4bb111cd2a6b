' Builds and runs SQL on the QUAVOTEC_STARTSTATUS table through the clsDB that each caller passes
' in. Every method keeps the same order on that shared object: set the statement, declare typed
' parameters, bind values, then execute. A later step depends on the earlier ones, so that order
' has to be kept when a method is changed. The deletes, the insert and the update return the
' affected row count. The list query returns copied rows or Nothing, and the locked lookup only
' takes an update lock and keeps no rows. Every error is rethrown unchanged to the caller.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient

''' <summary>
''' Data access for the QUAVOTEC_STARTSTATUS table, where each row records one function started on a
''' workstation. Every method sets SQL and parameters on the clsDB passed in and runs it there.
''' Any transaction is the one already open on that db.
''' </summary>
Public Class clsQUAVOTEC_STARTSTATUS

       ''' <summary>
       ''' Japanese label texts for computer name, user and patient number. updStartStatus binds
       ''' clsConst.CST_HOST_NM, which is a different constant from this class's CST_HOST_NM.
       ''' </summary>
       Const CST_HOST_NM As String = "コンピュータ名："
       Const CST_USER_NM As String = "使用者："
       Const CST_PATIENT_NO As String = "患者番号："

	'-------------------------------------------------------------------------------
	' 機能      : QUAVOTEC_STARTSTATUSデータ削除
	'
	' 返り値    : 影響をうけたレコード数
	'
	' 機能説明  : QUAVOTEC_STARTSTATUSデータ削除する
	'-------------------------------------------------------------------------------
	Public Function delStartStatus(ByVal db As clsDB, ByVal pHostNm As String, ByVal pFncCd As String) As Integer

		' Zero is only the starting value. Any failure rethrows, so a value that reaches the
		' caller is always the count from execNonQuery.
		delStartStatus = 0

		Try

			'------------------------------------------------
			'   SQL文の設定
			'------------------------------------------------
               db.setSQL("DELETE FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM=@HOST_NM AND FNC_CD=@FNC_CD", False)

			'パラメーターの設定
               db.setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
			' Every placeholder in the statement must be declared here and then given a value
			' below, with names that match the @ names in the SQL exactly.
			db.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar)

			'-----------------------------------------------
			'   各パラメータに値を設定
			'-----------------------------------------------
			db.setVal("@HOST_NM", pHostNm)
			' This overload deletes every row for this host and function code, whatever the
			' patient number. With rows for patients P1 and P2 under the same host and function,
			' it returns 2.
			db.setVal("@FNC_CD", pFncCd)

			'-----------------------------------------------
			'   SQL実行
			'-----------------------------------------------
               delStartStatus = db.execNonQuery(False)

		Catch ex As Exception

               ' Throw with no argument rethrows the same exception with its original stack trace.
               ' Nothing here rolls back the transaction open on db; that is left to the caller.
               Throw

		End Try

	End Function

	'-------------------------------------------------------------------------------
	' 機能      : QUAVOTEC_STARTSTATUSデータ削除
	'
	' 返り値    : 影響をうけたレコード数
	'
	' 機能説明  : QUAVOTEC_STARTSTATUSデータ削除する
	'-------------------------------------------------------------------------------
	Public Function delStartStatus(ByVal db As clsDB, ByVal pHostNm As String, ByVal pFncCd As String, ByVal pPatientNo As String) As Integer

		delStartStatus = 0

		Try

			'------------------------------------------------
			'   SQL文の設定
			'------------------------------------------------
               db.setSQL("DELETE FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM=@HOST_NM AND FNC_CD=@FNC_CD AND PATIENT_NO=@PATIENT_NO", False)

			'パラメーターの設定
               db.setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
			db.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar)
			db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

			'-----------------------------------------------
			'   各パラメータに値を設定
			'-----------------------------------------------
			db.setVal("@HOST_NM", pHostNm)
			db.setVal("@FNC_CD", pFncCd)
			' The patient number narrows the delete: for the same two rows, passing P1 removes one
			' row and returns 1. A patient number with no row returns 0 without error. A row whose
			' PATIENT_NO is NULL never matches = in SQL, so this overload cannot delete it.
			db.setVal("@PATIENT_NO", pPatientNo)

			'-----------------------------------------------
			'   SQL実行
			'-----------------------------------------------
               delStartStatus = db.execNonQuery(False)

		Catch ex As Exception

               Throw

		End Try

	End Function

       '-------------------------------------------------------------------------------
       ' 機能      : QUAVOTEC_STARTSTATUSデータ登録
       '
       ' 返り値    : 影響をうけたレコード数
       '
       ' 機能説明  : QUAVOTEC_STARTSTATUSデータ登録する
       '-------------------------------------------------------------------------------
       Public Function insStartStatus(ByVal db As clsDB, ByVal pDatStartStatus As datQUAVOTEC_STARTSTATUS) As Integer

		insStartStatus = 0

		Try

			'------------------------------------------------
			'   SQL文の設定
			'------------------------------------------------
               db.setSQL(
                   "INSERT INTO QUAVOTEC_STARTSTATUS " & _
                   "( HOST_NM,START_DT,FNC_CD,FNC_NM,PRD_NO" & _
                   ",PRD_NM,PATIENT_NO,USER_CD ) " & _
                   "VALUES ( @HOST_NM, @START_DT, @FNC_CD, @FNC_NM, @PRD_NO" & _
                   ", @PRD_NM, @PATIENT_NO, @USER_CD )", False _
               )

			'パラメーターの設定
               db.setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
			' START_DT goes as datetime, PRD_NO as int and the rest as nvarchar. The column list
			' and the VALUES list must stay in the same order as each other.
			db.setParam("@START_DT", clsDB.Enum_dbType.dbDateTime)
			db.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar)
			db.setParam("@FNC_NM", clsDB.Enum_dbType.dbNVarChar)
			db.setParam("@PRD_NO", clsDB.Enum_dbType.dbInt)
			db.setParam("@PRD_NM", clsDB.Enum_dbType.dbNVarChar)
			db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
               db.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)

			'-----------------------------------------------
			'   各パラメータに値を設定
			'-----------------------------------------------
			db.setVal("@HOST_NM", pDatStartStatus.HOST_NM)
			db.setVal("@START_DT", pDatStartStatus.START_DT)
			db.setVal("@FNC_CD", pDatStartStatus.FNC_CD)
			db.setVal("@FNC_NM", pDatStartStatus.FNC_NM)
               db.setVal("@PRD_NO", pDatStartStatus.PRD_NO, False)
			db.setVal("@PRD_NM", pDatStartStatus.PRD_NM)
			db.setVal("@PATIENT_NO", pDatStartStatus.PATIENT_NO)
               ' Each value is copied one for one from the datQUAVOTEC_STARTSTATUS fields. No
               ' check for an existing row with the same host and function is made before the
               ' insert.
               db.setVal("@USER_CD", pDatStartStatus.USER_CD)

			'-----------------------------------------------
			'   SQL実行
			'-----------------------------------------------
               insStartStatus = db.execNonQuery(False)

           Catch ex As Exception
               Throw
           End Try

       End Function

	'-------------------------------------------------------------------------------
	' 機能      : 起動状況取得
	'
	' 返り値    : 起動状況データを格納した配列 
	'
	' 機能説明  : QUAVOTEC_STARTSTATUSテーブルから保守機能を除いた起動状況を
	'             取得し、配列に格納し返します
	'-------------------------------------------------------------------------------
       Public Function selStartStatus(ByVal db As clsDB) As ArrayList

		Dim startStatusList As ArrayList = Nothing
		selStartStatus = Nothing

		' Lists the rows of other hosts. Rows whose HOST_NM equals
		' clsConst.CST_STARTSTATUS_MANEGEMENT and rows with FNC_CD 'BT4Menu' are dropped. Rows
		' with NULL in either column are dropped too, because <> against NULL is never true in
		' SQL.
		Try
			'パラメーターArrayList作成
               startStatusList = New ArrayList

			'------------------------------------------------
			'   SQL文の設定
			'------------------------------------------------
               db.setSQL("SELECT HOST_NM,START_DT,FNC_CD,FNC_NM,PRD_NO,PRD_NM,PATIENT_NO,USER_CD FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM<>@HOST_NM AND FNC_CD<>'BT4Menu'", False)

			'パラメーターの設定
               db.setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)

			'-----------------------------------------------
			'   各パラメータに値を設定
			'-----------------------------------------------
               db.setVal("@HOST_NM", clsConst.CST_STARTSTATUS_MANEGEMENT)

			'検索実行
			If 0 < db.execQuery(GetType(datQUAVOTEC_STARTSTATUS), startStatusList, False) Then
				' Clone hands the caller a new ArrayList holding the same row objects, a shallow
				' copy. The Finally block only clears the local reference, so the returned copy is
				' unaffected.
				Return CType(startStatusList.Clone, ArrayList)
			End If

		Catch ex As Exception
			Throw
		Finally
			'パラメーターArrayList解放
			startStatusList = Nothing
		End Try

		' Reached when execQuery reports zero rows or fewer. Callers get Nothing, not an empty
		' list, and must test for Nothing before iterating.
		Return Nothing
	End Function

	'-------------------------------------------------------------------------------
	' 機能      : 排他チェック付きで起動状況取得
	'
	' 返り値    : None
	'
	' 機能説明  : QUAVOTEC_STARTSTATUSテーブルから保守機能の起動状況を
	'             排他チェック付きで取得します
	'-------------------------------------------------------------------------------
	Public Sub selStartStatusMng(ByVal db As clsDB)
		Dim startStatusList As ArrayList = Nothing

		Try
			'パラメーターArrayList作成
			startStatusList = New ArrayList
			' The WITH hints take an update lock on the matching rows. NOWAIT makes SQL Server
			' raise an error at once if another session already holds a conflicting lock, instead
			' of waiting, and that error reaches the caller through the rethrow. The lock lasts
			' only until the transaction on db ends, so without an open transaction it is released
			' as soon as the statement finishes.
			With db
                   '------------------------------------------------
                   '   SQL文の設定
                   '------------------------------------------------
                   .setSQL("SELECT HOST_NM,START_DT,FNC_CD,FNC_NM,PRD_NO,PRD_NM,PATIENT_NO,USER_CD FROM QUAVOTEC_STARTSTATUS " & _
                             " WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                             " WHERE HOST_NM=@HOST_NM AND FNC_CD=@FNC_CD", False)

				'パラメーターの設定
				.setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                   .setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar)

				'-----------------------------------------------
				'   各パラメータに値を設定
				'-----------------------------------------------
                   .setVal("@HOST_NM", clsConst.CST_STARTSTATUS_MANEGEMENT)
                   ' Host and function code are both bound to the same constant, so only rows
                   ' whose HOST_NM and FNC_CD both equal clsConst.CST_STARTSTATUS_MANEGEMENT are
                   ' locked.
                   .setVal("@FNC_CD", clsConst.CST_STARTSTATUS_MANEGEMENT)

				'検索実行
                   .execQuery(GetType(datQUAVOTEC_STARTSTATUS), startStatusList, clsDB.Enum_Retry.Retry, True)
			End With
		Catch ex As Exception
			Throw
		Finally
			' The rows read are thrown away. The result of this method is the lock it takes or the
			' error it raises, not the data.
			If startStatusList IsNot Nothing Then
				startStatusList.Clear()
			End If

			'パラメーターArrayList解放
			startStatusList = Nothing
		End Try
	End Sub

	'-------------------------------------------------------------------------------
	' 機能      : QUAVOTEC_STARTSTATUS患者番号更新
	'
	' 返り値    : 影響をうけたレコード数
	'
	' 機能説明  : QUAVOTEC_STARTSTATUSの患者番号を更新する
	'-------------------------------------------------------------------------------
       Public Function updStartStatus(ByVal db As clsDB, ByVal pFncCd As String, ByVal pPatientNo As String) As Integer

		' The host is not a parameter: it is bound from clsConst.CST_HOST_NM, so only that host's
		' rows with the given function code get the new patient number. A function code with no
		' such row returns 0, and every matching row is changed, not just one.
		updStartStatus = 0

		Try
			'------------------------------------------------
			'   SQL文の設定
			'------------------------------------------------
               db.setSQL("UPDATE QUAVOTEC_STARTSTATUS SET PATIENT_NO=@PATIENT_NO " & _
                         " WHERE HOST_NM=@HOST_NM AND FNC_CD=@FNC_CD", False)

			'パラメーターの設定
               db.setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
               db.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar)
               db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)


			'-----------------------------------------------
			'   各パラメータに値を設定
			'-----------------------------------------------
               db.setVal("@HOST_NM", clsConst.CST_HOST_NM)
               db.setVal("@FNC_CD", pFncCd)
               db.setVal("@PATIENT_NO", pPatientNo)

			'-----------------------------------------------
			'   SQL実行
			'-----------------------------------------------
               updStartStatus = db.execNonQuery(False)

           Catch ex As Exception

               Throw

		End Try

	End Function

End Class
