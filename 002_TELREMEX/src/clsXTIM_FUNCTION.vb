' Runs the insert, the filtered list, the locked management lookup and the patient-number update
' on QUAVOTEC_STARTSTATUS through a clsDB the caller supplies. Each method sets the SQL, declares
' typed parameters, binds values and executes, in that order, then rethrows any error unchanged.
' The insert and the update return row counts. The list returns copied rows or Nothing, and the
' locked lookup yields only a held lock or an error.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient

''' <summary>
''' Holds the same insert, list, locked lookup and patient update on QUAVOTEC_STARTSTATUS as
''' clsQUAVOTEC_STARTSTATUS, with the same SQL, and has no delete. A change to one of these queries
''' has to be made in both classes.
''' </summary>
Public Class clsXTIM_FUNCTION

	'-------------------------------------------------------------------------------
	' 機能      : QUAVOTEC_STARTSTATUSデータ登録
	'
	' 返り値    : 影響をうけたレコード数
	'
	' 機能説明  : QUAVOTEC_STARTSTATUSデータ登録する
	'-------------------------------------------------------------------------------
	Public Function insStartStatus(ByVal db As clsDB, ByVal pDatStartStatus As datQUAVOTEC_STARTSTATUS) As Integer

		' The 0 is a default that is never returned: a failure rethrows, so a returned value
		' always comes from execNonQuery. For this single VALUES row it is the count of one
		' inserted row.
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
			db.setParam("@START_DT", clsDB.Enum_dbType.dbDateTime)
			db.setParam("@FNC_CD", clsDB.Enum_dbType.dbNVarChar)
			db.setParam("@FNC_NM", clsDB.Enum_dbType.dbNVarChar)
			' PRD_NO is declared int, START_DT datetime and the other fields nvarchar. A column
			' type change in the table needs the matching declaration change here.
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
               ' Each @ name bound here must match a setParam above and a placeholder in the
               ' INSERT.
               db.setVal("@USER_CD", pDatStartStatus.USER_CD)

               '-----------------------------------------------
               '   SQL実行
               '-----------------------------------------------
               insStartStatus = db.execNonQuery(False)

           Catch ex As Exception
               ' The bare Throw passes the original exception and stack trace upward. Any rollback
               ' of the transaction on db is left to the caller.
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

           ' Excludes the management host and the 'BT4Menu' function. Because <> is not true for
           ' NULL in SQL, rows with a NULL HOST_NM or FNC_CD are left out as well.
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
                   ' Returns a shallow copy of the list. With no rows the method returns Nothing
                   ' rather than an empty list; for example, a table holding only management-host
                   ' rows gives Nothing.
                   Return CType(startStatusList.Clone, ArrayList)
               End If

           Catch ex As Exception
               Throw
           Finally
               'パラメーターArrayList解放
               startStatusList = Nothing
           End Try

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
               ' UPDLOCK with ROWLOCK locks the matching rows until the transaction on db ends.
               ' NOWAIT turns a conflicting lock held by another session into an immediate error,
               ' which is rethrown to the caller.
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
                   ' Both host and function code are bound to clsConst.CST_STARTSTATUS_MANEGEMENT,
                   ' so only rows carrying that value in both columns are locked.
                   .setVal("@FNC_CD", clsConst.CST_STARTSTATUS_MANEGEMENT)

                   '検索実行
                   .execQuery(GetType(datQUAVOTEC_STARTSTATUS), startStatusList, clsDB.Enum_Retry.Retry, True)
               End With
           Catch ex As Exception
               Throw
           Finally
               ' The rows fetched are discarded. What matters to the caller is that the lock is
               ' now held, or that the NOWAIT error was raised.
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

           ' The host comes from clsConst.CST_HOST_NM rather than from an argument, so only that
           ' host's rows for pFncCd are updated. The result is the number of rows changed, 0 when
           ' none match.
           updStartStatus = 0

           Try
               '------------------------------------------------
               '   SQL文の設定
               '------------------------------------------------
               db.setSQL("UPDATE QUAVOTEC_STARTSTATUS SET PATIENT_NO=@PATIENT_NO " & _
                         " WHERE HOST_NM=@HOST_NM AND FNC_CD=@FNC_CD", False)

               '-----------------------------------------------
               '   パラメーター作成
               '-----------------------------------------------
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
