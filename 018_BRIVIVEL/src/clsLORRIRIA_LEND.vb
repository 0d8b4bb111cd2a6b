' Reads and writes lend records in the LORRIRIA_LEND table, with a few helpers for the
' LORRIRIA_LENDPREPARE table: lookups by full or partial key, a check for items still out, an
' expected-return-date calculation, monthly slip codes, next serial numbers, inserts, targeted
' updates and deletes by patient, hospital history or CH number. Methods without a clsDB argument
' open their own clsDB from clsSysMst.ctlConfigData, and most of them hand it to the overload that
' takes one. The overloads that take a db run their statement on the caller's connection. Every
' statement follows the same order on the db: setSQL, then setParam and setVal for each parameter,
' then execQuery or execNonQuery. Calls that share one db must therefore build and run one
' statement at a time.
Option Explicit On

Imports System.Data
Imports TELREMEX
Imports XCM.ClsCommon
Imports XCM.ClsCommonMT
Imports TELREMEX.clsConst
Imports XCM.ClsMedical

''' <summary>
''' Keeps no state apart from the disposed flag, so one instance can serve any number of calls in
''' turn; all data comes from the arguments and the database.
''' </summary>
Public NotInheritable Class clsLORRIRIA_LEND
	Implements IDisposable

	''' <summary>
	''' Set to True on the first Dispose call and never reset; only Dispose reads it, and no data
	''' method checks it, so the methods still work after disposal.
	''' </summary>
	Protected disposed As Boolean = False

	''' <summary>
	''' Both branches are empty because the class holds no connections or handles, so a call only
	''' records that disposal happened; repeated calls leave the flag True.
	''' </summary>
	Protected Sub Dispose(disposing As Boolean)
		If Not Me.disposed Then
			If disposing Then
			End If
		End If
		Me.disposed = True
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		' このコードを変更しないでください。Cleanup コードを上の Dispose(disposing As Boolean) に記述します。
		Dispose(True)
		' Tells the runtime not to queue this instance for finalization once it has been disposed
		' explicitly.
		GC.SuppressFinalize(Me)
	End Sub
	''' <summary>
	''' データクラス取得(Parameterオブジェクトを引数に受け取る版)
	''' </summary>
	''' <param name="strPatient_No"></param>
	''' <param name="iHsp_History_No"></param>
	''' <param name="iCh_No"></param>
       ''' <param name="eLendItem_Cd"></param>
       ''' <param name="iLendSerial_No"></param>
       ''' <returns></returns>
       ''' <remarks></remarks>
       Public Function getDataFromPrimaryKey(strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer, eLendItem_Cd As clsConst.Enum_Lenditem, iLendSerial_No As Integer) As datLORRIRIA_LEND

		Try
			' Opens a clsDB just for this one lookup and disposes it when the Using block ends,
			' even if the query throws; callers that already hold a clsDB use the overload below
			' so the query runs on their connection.
			Using db As New clsDB(clsSysMst.ctlConfigData, False)
				' The Return inside Using still disposes db before control reaches the caller.
				Return getDataFromPrimaryKey(db, strPatient_No, iHsp_History_No, iCh_No, eLendItem_Cd, iLendSerial_No)
			End Using
		Catch ex As Exception
			Throw
		End Try
	End Function
	''' <summary>
	''' データクラス取得(Parameterオブジェクトを引数に受け取る版)
	''' </summary>
	''' <param name="db">clsDB</param>
	''' <param name="strPatient_No"></param>
	''' <param name="iHsp_History_No"></param>
	''' <param name="iCh_No"></param>
       ''' <param name="eLendItem_Cd"></param>
       ''' <param name="iLendSerial_No"></param>
       ''' <returns></returns>
       ''' <remarks></remarks>
       Public Function getDataFromPrimaryKey(db As clsDB, strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer, eLendItem_Cd As clsConst.Enum_Lenditem, iLendSerial_No As Integer) As datLORRIRIA_LEND

		' execQuery fills this list with one mapped object per result row.
		Dim aryData As ArrayList = Nothing
		Dim iRec As Integer

		Try
			aryData = New ArrayList
			With db
				' Each date column comes back as text in SQL Server style 111 (yyyy/mm/dd), with
				' an empty string in place of NULL, so the data class sees dates without a time of
				' day, and an absent date is "" rather than a null. LASTUPD_DT is cut to its date
				' the same way.
				.setSQL("SELECT  PATIENT_NO," & _
						"  HSP_HISTORY_NO," & _
						"  CH_NO," & _
						"  LENDITEM_CD," & _
						"  LENDSERIAL_NO," & _
						"  SLIP_CD," & _
						"  LENDAIM_CD," & _
						"  LCT_CD," & _
						"  CASE WHEN ISSUE_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, ISSUE_DT, 111)" & _
						"  END AS ISSUE_DT," & _
						"  CASE WHEN EXPECTBACK_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, EXPECTBACK_DT, 111)" & _
						"  END AS EXPECTBACK_DT," & _
						"  CASE WHEN URGEDBACK_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, URGEDBACK_DT, 111)" & _
						"  END AS URGEDBACK_DT," & _
						"  CASE WHEN BACK_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, BACK_DT, 111)" & _
						"  END AS BACK_DT," & _
						"  BORROWER_DIV," & _
						"  BORROWER_CD," & _
						"  BORROWER_NM," & _
						"  TAKER_DIV," & _
						"  TAKER_CD," & _
						"  TAKER_NM," & _
						"  LENDCLERK_CD," & _
						"  BACKCLERK_CD," & _
						"  REMARKS," & _
						"  IN_OUT_HSP_DIV," & _
						"  LASTUPDUSER_CD," & _
						"  CASE WHEN LASTUPD_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, LASTUPD_DT, 111)" & _
						"  END AS LASTUPD_DT" & _
						" FROM LORRIRIA_LEND L" & _
						" WHERE PATIENT_NO = @PATIENT_NO" & _
						"   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
						"   AND CH_NO = @CH_NO" & _
						"   AND LENDITEM_CD = @LENDITEM_CD" & _
						"   AND LENDSERIAL_NO = @LENDSERIAL_NO", FALSE)
				' Each parameter is declared with setParam before setVal gives it a value; integer
				' keys are passed as strings through ToString, and turning them back into Int is
				' left to clsDB.
				.setParam("@PATIENT_NO", SqlDbType.VarChar)
				.setVal("@PATIENT_NO", strPatient_No)
				.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
				.setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
				.setParam("@CH_NO", SqlDbType.Int)
				.setVal("@CH_NO", iCh_No.ToString)
				.setParam("@LENDITEM_CD", SqlDbType.VarChar)
				' The enum value is handed to setVal as is, for a VarChar parameter; how it
				' becomes text is decided inside clsDB.
				.setVal("@LENDITEM_CD", eLendItem_Cd)
				.setParam("@LENDSERIAL_NO", SqlDbType.Int)
				.setVal("@LENDSERIAL_NO", iLendSerial_NO.ToString)

				' execQuery returns the number of rows it mapped into aryData as datLORRIRIA_LEND
				' objects; the five key columns in the WHERE clause are expected to pick out at
				' most one row.
				iRec = .execQuery(GetType(datLORRIRIA_LEND), aryData, True)
			End With

			' With no match the caller gets Nothing instead of an empty object, so callers must
			' test for Nothing; if several rows ever matched, only the first one is returned.
			If iRec = 0 Then
				' データなし
				Return Nothing
			Else
				' データあり
				Return DirectCast(aryData(0), datLORRIRIA_LEND)
			End If

		Catch ex As Exception
			Throw
		Finally
			' Only the local list reference is cleared; the object already returned stays valid
			' because it was taken out of the list before the Finally block ran.
			aryData = Nothing
		End Try

	End Function
	''' <summary>
	''' データクラス取得(Parameterオブジェクトを引数に受け取る版)
	''' </summary>
	''' <param name="strPatient_No"></param>
	''' <param name="iHsp_History_No"></param>
       ''' <param name="iCh_No"></param>
       ''' <returns></returns>
       ''' <remarks></remarks>
       Public Function getDataFromChKey(strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer) As System.Collections.ArrayList

		Try
			' Same pattern as the single-row lookup: a private clsDB for one query, disposed on
			' return.
			Using db As New clsDB(clsSysMst.ctlConfigData, False)
				Return getDataFromChKey(db, strPatient_No, iHsp_History_No, iCh_No)
			End Using
		Catch ex As Exception
			Throw
		End Try
	End Function
	''' <summary>
	''' データクラス取得(Parameterオブジェクトを引数に受け取る版)
	''' </summary>
	''' <param name="db">clsDB</param>
	''' <param name="strPatient_No"></param>
	''' <param name="iHsp_History_No"></param>
       ''' <param name="iCh_No"></param>
       ''' <returns></returns>
       ''' <remarks></remarks>
       Public Function getDataFromChKey(db As clsDB, strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer) As System.Collections.ArrayList

		Dim aryData As ArrayList = Nothing
		Dim iRec As Integer

		Try
               ' Created before the query so that a search with no rows still returns an empty
               ' list, never Nothing.
               aryData = New ArrayList()
               With db
                   ' Same columns and date formatting as the full-key lookup, but only the first
                   ' three key columns are matched, so every lend item and serial for that CH
                   ' number is returned, ordered by item code and then serial.
                   .setSQL("SELECT  PATIENT_NO," & _
                           "  HSP_HISTORY_NO," & _
                           "  CH_NO," & _
                           "  LENDITEM_CD," & _
                           "  LENDSERIAL_NO," & _
                           "  SLIP_CD," & _
                           "  LENDAIM_CD," & _
                           "  LCT_CD," & _
                           "  CASE WHEN ISSUE_DT IS NULL" & _
                           "   THEN ''" & _
                           "   ELSE CONVERT(varchar, ISSUE_DT, 111)" & _
                           "  END AS ISSUE_DT," & _
                           "  CASE WHEN EXPECTBACK_DT IS NULL" & _
                           "   THEN ''" & _
                           "   ELSE CONVERT(varchar, EXPECTBACK_DT, 111)" & _
                           "  END AS EXPECTBACK_DT," & _
                           "  CASE WHEN URGEDBACK_DT IS NULL" & _
                           "   THEN ''" & _
                           "   ELSE CONVERT(varchar, URGEDBACK_DT, 111)" & _
                           "  END AS URGEDBACK_DT," & _
                           "  CASE WHEN BACK_DT IS NULL" & _
                           "   THEN ''" & _
                           "   ELSE CONVERT(varchar, BACK_DT, 111)" & _
                           "  END AS BACK_DT," & _
                           "  BORROWER_DIV," & _
                           "  BORROWER_CD," & _
                           "  BORROWER_NM," & _
                           "  TAKER_DIV," & _
                           "  TAKER_CD," & _
                           "  TAKER_NM," & _
                           "  LENDCLERK_CD," & _
                           "  BACKCLERK_CD," & _
                           "  REMARKS," & _
                           "  IN_OUT_HSP_DIV," & _
                           "  LASTUPDUSER_CD," & _
                           "  CASE WHEN LASTUPD_DT IS NULL" & _
                           "   THEN ''" & _
                           "   ELSE CONVERT(varchar, LASTUPD_DT, 111)" & _
                           "  END AS LASTUPD_DT" & _
                           " FROM LORRIRIA_LEND L" & _
                           " WHERE PATIENT_NO = @PATIENT_NO" & _
                           "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                           "   AND CH_NO = @CH_NO " & _
                           "ORDER BY LENDITEM_CD, LENDSERIAL_NO", False)
                   .setParam("@PATIENT_NO", SqlDbType.VarChar)
                   .setVal("@PATIENT_NO", strPatient_No)
                   .setParam("@HSP_HISTORY_NO", SqlDbType.Int)
                   .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                   .setParam("@CH_NO", SqlDbType.Int)
                   .setVal("@CH_NO", iCh_No.ToString)

                   iRec = .execQuery(GetType(datLORRIRIA_LEND), aryData, True)
               End With

               ' The list holds datLORRIRIA_LEND objects in the ORDER BY sequence; callers check
               ' Count rather than comparing with Nothing.
               Return aryData

           Catch ex As Exception
               Throw
           End Try

       End Function

	''' <summary>
	''' データクラス取得(Parameterオブジェクトを引数に受け取る版)
	''' </summary>
	''' <param name="db">clsDB</param>
	''' <param name="strPatientNo"></param>
	''' <param name="iHspHistoryNo"></param>
	''' <param name="iSpHistoryNo"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function getDataFromSpHistoryNo(db As clsDB, strPatientNo As String, iHspHistoryNo As Integer, iSpHistoryNo As Integer) As System.Collections.ArrayList

		' Needs a clsDB from the caller. The query text is the same as the CH-key lookup, so the
		' call behaves like getDataFromChKey(db, strPatientNo, iHspHistoryNo, iSpHistoryNo).
		Dim aryData As ArrayList = Nothing
		Dim iRec As Integer

		Try
			aryData = New ArrayList

			With db
				.setSQL("SELECT  PATIENT_NO," & _
						"  HSP_HISTORY_NO," & _
						"  CH_NO," & _
						"  LENDITEM_CD," & _
						"  LENDSERIAL_NO," & _
						"  SLIP_CD," & _
						"  LENDAIM_CD," & _
						"  LCT_CD," & _
						"  CASE WHEN ISSUE_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, ISSUE_DT, 111)" & _
						"  END AS ISSUE_DT," & _
						"  CASE WHEN EXPECTBACK_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, EXPECTBACK_DT, 111)" & _
						"  END AS EXPECTBACK_DT," & _
						"  CASE WHEN URGEDBACK_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, URGEDBACK_DT, 111)" & _
						"  END AS URGEDBACK_DT," & _
						"  CASE WHEN BACK_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, BACK_DT, 111)" & _
						"  END AS BACK_DT," & _
						"  BORROWER_DIV," & _
						"  BORROWER_CD," & _
						"  BORROWER_NM," & _
						"  TAKER_DIV," & _
						"  TAKER_CD," & _
						"  TAKER_NM," & _
						"  LENDCLERK_CD," & _
						"  BACKCLERK_CD," & _
						"  REMARKS," & _
						"  IN_OUT_HSP_DIV," & _
						"  LASTUPDUSER_CD," & _
						"  CASE WHEN LASTUPD_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, LASTUPD_DT, 111)" & _
						"  END AS LASTUPD_DT" & _
						" FROM LORRIRIA_LEND L" & _
						" WHERE PATIENT_NO = @PATIENT_NO" & _
						"   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
						"   AND CH_NO = @CH_NO " & _
						"ORDER BY LENDITEM_CD, LENDSERIAL_NO", False)
				.setParam("@PATIENT_NO", SqlDbType.VarChar)
				.setVal("@PATIENT_NO", strPatientNo)
				.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
				.setVal("@HSP_HISTORY_NO", iHspHistoryNo.ToString)
				.setParam("@CH_NO", SqlDbType.Int)
				' iSpHistoryNo is what gets compared with the CH_NO column.
				.setVal("@CH_NO", iSpHistoryNo.ToString)

				iRec = .execQuery(GetType(datLORRIRIA_LEND), aryData, True)
			End With

			Return aryData

		Catch ex As Exception
			Throw
		End Try

	End Function
	''' <summary>
	''' 貸出中判定
	''' </summary>
	''' <param name="strPatient_No"></param>
	''' <param name="iHsp_History_No"></param>
	''' <param name="iCh_No"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function chkLending(strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer, eLendItem_Cd As clsConst.Enum_Lenditem) As Boolean

		' The list is filled only so that execQuery can map the rows; the method's answer depends
		' only on the row count.
		Dim aryData As ArrayList = Nothing
		Dim iRec As Integer

		Try
			aryData = New ArrayList

			' Opens its own clsDB, so this check cannot run on a caller's connection.
			Using db As New clsDB(clsSysMst.ctlConfigData, False)
				With db
					' Only rows whose BACK_DT is still NULL count, meaning lends of this item
					' under this patient, hospital history and CH number with no return date
					' recorded; the serial number is not part of the match.
					.setSQL("SELECT  PATIENT_NO" & _
							" FROM LORRIRIA_LEND L" & _
							" WHERE PATIENT_NO = @PATIENT_NO" & _
							"   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
							"   AND CH_NO = @CH_NO" & _
							"   AND LENDITEM_CD = @LENDITEM_CD" & _
							"   AND BACK_DT IS NULL", False)

					.setParam("@PATIENT_NO", SqlDbType.VarChar)
					.setVal("@PATIENT_NO", strPatient_No)
					.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
					.setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
					.setParam("@CH_NO", SqlDbType.Int)
					.setVal("@CH_NO", iCh_No.ToString)
					.setParam("@LENDITEM_CD", SqlDbType.VarChar)
					.setVal("@LENDITEM_CD", eLendItem_Cd)

					' The rows are mapped into the small datLORRIRIA_LEND_CheckLending class
					' because only PATIENT_NO is selected.
					iRec = .execQuery(GetType(datLORRIRIA_LEND_CheckLending), aryData, True)
				End With

			End Using

			' Any positive count means an item is still out; for example, two unreturned lends of
			' the same item give a count of 2 and the result True.
			If iRec = 0 Then
				Return False
			Else
				Return True
			End If

		Catch ex As Exception
			Throw
		Finally
			aryData = Nothing
		End Try

	End Function
	''' <summary>
	''' 返却予定日取得
	''' </summary>
	''' <param name="strLendAim_Cd"></param>
	''' <param name="strIssue_Dt"></param>
	''' <param name="strLendDays"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function getExpectBack_Dt(strLendAim_Cd As String, strIssue_Dt As String, strLendDays As String) As String

		' The inputs are checked in order, and the first failed check returns at once: a missing
		' aim code, a missing or unparsable issue date, or a non-numeric day count all give an
		' empty string.
		Try
			' The aim code is only checked for presence; its value plays no other part in the date
			' that is computed.
			If String.IsNullOrEmpty(strLendAim_Cd) Then
				Return String.Empty
			End If

			If String.IsNullOrEmpty(strIssue_Dt) Then
				Return String.Empty
			End If

			' IsDate parses with the current culture, so strings like "yyyy/MM/dd" from the SELECT
			' queries pass this check.
			If Not IsDate(strIssue_Dt) Then
				Return String.Empty
			End If

			' IsNumeric also accepts fractions such as "7.5"; CInt then rounds to the nearest even
			' integer on a half, so "7.5" counts as 8 days and "2.5" as 2.
			If Not IsNumeric(strLendDays) Then
				Return String.Empty
			Else
				' A day count equal to CST_LENDDAYS_MAX returns Nothing instead of String.Empty
				' and skips the date arithmetic; VB's = operator and String.IsNullOrEmpty both
				' treat the two results alike.
				If CInt(strLendDays) = CST_LENDDAYS_MAX Then
					Return Nothing
				End If
			End If

               ' The Date result is turned into a String by implicit conversion. Because CDate of
               ' a date-only string gives midnight, the text has no time part: an issue date plus
               ' "14" gives the date 14 days later as text, and a negative count gives an earlier
               ' date.
               Return CDate(strIssue_Dt).AddDays(CInt(strLendDays))

		Catch ex As Exception
			Throw
		End Try

	End Function
	''' <summary>
	''' 伝票番号取得
	''' </summary>
	''' <param name="db"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function getSlip_Cd(db As clsDB) As String

		Dim rtnSlip_Cd As String = ""
		Dim iNumber As Integer = 0
		' Formatting Now as text and converting it back to Date gives today at midnight; only its
		' yyMM part is used below.
		Dim dtDate As Date = Now.ToString("yyyy/MM/dd")
		Dim aryData As ArrayList = Nothing
		Dim datSlip_Cd As datSlip_Cd

		Try
			aryData = New ArrayList()

			With db
				Try
					' MAX over text works as a numeric maximum only because every code has the
					' fixed layout D + yyMM + "-" + four zero-padded digits. MAX without GROUP BY
					' always returns exactly one row, and ISNULL gives 'D0000' when no code exists
					' for the month.
					.setSQL("SELECT ISNULL(MAX(SLIP_CD), 'D0000') AS SLIP_CD" & _
							" FROM LORRIRIA_LEND" & _
							" WHERE SLIP_CD LIKE @SLIP_CD_YYMM", False)
					.setParam("@SLIP_CD_YYMM", SqlDbType.VarChar)
					' The LIKE pattern limits the search to codes of the current month, for
					' example DYYMM%, so an earlier month's codes never count toward the new
					' number.
					.setVal("@SLIP_CD_YYMM", "D" & dtDate.ToString("yyMM") & "%")
					.execQuery(GetType(datSlip_Cd), aryData, True)

				Catch ex As Exception
					Throw
				End Try

			End With

			' aryData(0) always exists because the aggregate query above always yields one row.
			datSlip_Cd = DirectCast(aryData(0), datSlip_Cd)

			' Characters 1 to 4 of the code are compared with this month's yyMM. The fallback
			' 'D0000' has "0000" there, which no real month produces, so it always takes the Else
			' branch.
			If datSlip_Cd.SLIP_CD.Substring(1, 4) = dtDate.ToString("yyMM") Then
				' Characters 6 to 9 are the sequence digits. At 9999 no higher number fits the
				' four-digit field, so the fixed text DXXXX-XXXX is returned in place of a new
				' code.
				If CInt(datSlip_Cd.SLIP_CD.Substring(6, 4)) = 9999 Then
					rtnSlip_Cd = "DXXXX-XXXX"
				Else
					iNumber = CInt(datSlip_Cd.SLIP_CD.Substring(6, 4)) + 1
					' Keeps "DYYMM-" and appends the incremented, zero-padded number: a maximum of
					' DYYMM-0041 gives 41 + 1 = 42 and the code DYYMM-0042.
					rtnSlip_Cd = datSlip_Cd.SLIP_CD.Substring(0, 6) & Format(iNumber, "0000")
				End If
			Else
				' First code of the month: the prefix letter, the current yyMM and "-0001", so an
				' empty month starts at DYYMM-0001.
				rtnSlip_Cd = datSlip_Cd.SLIP_CD.Substring(0, 1) & dtDate.ToString("yyMM") & "-0001"
			End If

		Catch ex As Exception
			Throw
		Finally
			aryData = Nothing
		End Try

		Return rtnSlip_Cd

	End Function
	''' <summary>
	''' 伝票番号取得
	''' </summary>
	''' <param name="db"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function getRSlip_Cd(db As clsDB) As String

		Dim rtnSlip_Cd As String = ""
		Dim iNumber As Integer = 0
		Dim dtDate As Date = Now.ToString("yyyy/MM/dd")
		Dim aryData As ArrayList = Nothing
		Dim datSlip_Cd As datSlip_Cd

		Try
			aryData = New ArrayList

			With db
				Try
					.setSQL("SELECT ISNULL(MAX(SLIP_CD), 'R0000') AS SLIP_CD" & _
							" FROM LORRIRIA_LENDPREPARE" & _
							" WHERE SLIP_CD LIKE @SLIP_CD_YYMM", False)
					.setParam("@SLIP_CD_YYMM", SqlDbType.VarChar)
					' Using the R prefix in the pattern keeps the preparation table's codes in a
					' sequence of their own.
					.setVal("@SLIP_CD_YYMM", "R" & dtDate.ToString("yyMM") & "%")
					.execQuery(GetType(datSlip_Cd), aryData, True)

				Catch ex As Exception
					Throw
				End Try

			End With

			datSlip_Cd = DirectCast(aryData(0), datSlip_Cd)

			' Same layout and rules as getSlip_Cd, but the numbers are drawn from
			' LORRIRIA_LENDPREPARE with the "R" prefix. When the sequence reaches 9999, the same
			' fixed marker as getSlip_Cd is returned.
			If datSlip_Cd.SLIP_CD.Substring(1, 4) = dtDate.ToString("yyMM") Then
				If CInt(datSlip_Cd.SLIP_CD.Substring(6, 4)) = 9999 Then
					rtnSlip_Cd = "DXXXX-XXXX"
				Else
					iNumber = CInt(datSlip_Cd.SLIP_CD.Substring(6, 4)) + 1
					rtnSlip_Cd = datSlip_Cd.SLIP_CD.Substring(0, 6) & Format(iNumber, "0000")
				End If
			Else
				rtnSlip_Cd = datSlip_Cd.SLIP_CD.Substring(0, 1) & dtDate.ToString("yyMM") & "-0001"
			End If

		Catch ex As Exception
			Throw
		Finally
			aryData = Nothing
		End Try

		Return rtnSlip_Cd

	End Function
	''' <summary>
	''' 貸出シリアル番号取得
	''' </summary>
	''' <param name="strPatient_No"></param>
	''' <param name="iHsp_History_No"></param>
	''' <param name="iCh_No"></param>
	''' <param name="strLendItem_Cd"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function getLendSerialNo(db As clsDB, strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer, strLendItem_Cd As String) As datLendSerialNo

		Dim aryData As ArrayList = Nothing
		Dim iRec As Integer
		Dim rtnLenData As datLendSerialNo = Nothing

		Try
			aryData = New ArrayList
			' This placeholder is replaced in both branches below, so the caller gets either a
			' mapped row or Nothing.
			rtnLenData = New datLendSerialNo

			With db
				Try
					' The inner query finds the highest LENDSERIAL_NO for the patient, hospital
					' history, CH number and item. The LEFT JOIN then reads back that row's
					' BACK_DT as yyyy/mm/dd text, or an empty string while the latest lend is
					' still out.
					.setSQL("SELECT  L.LENDSERIAL_NO," & _
							"  CASE WHEN LL.BACK_DT IS NULL" & _
							"   THEN ''" & _
							"   ELSE CONVERT(varchar, LL.BACK_DT, 111)" & _
							"  END AS BACK_DT" & _
							" FROM (" & _
							"  SELECT PATIENT_NO," & _
							"    HSP_HISTORY_NO," & _
							"    CH_NO," & _
							"    LENDITEM_CD," & _
							"    ISNULL(MAX(LENDSERIAL_NO), 0) AS LENDSERIAL_NO" & _
							"  FROM LORRIRIA_LEND" & _
							"  WHERE PATIENT_NO = @PATIENT_NO" & _
							"    AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
							"    AND CH_NO = @CH_NO" & _
							"    AND LENDITEM_CD = @LENDITEM_CD" & _
							"  GROUP BY PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDITEM_CD" & _
							" ) L LEFT JOIN LORRIRIA_LEND LL" & _
							"  ON L.PATIENT_NO = LL.PATIENT_NO" & _
							"  AND L.HSP_HISTORY_NO = LL.HSP_HISTORY_NO" & _
							"  AND L.CH_NO = LL.CH_NO" & _
							"  AND L.LENDITEM_CD = LL.LENDITEM_CD" & _
							"  AND L.LENDSERIAL_NO = LL.LENDSERIAL_NO ", False)
					.setParam("@PATIENT_NO", SqlDbType.VarChar)
					.setVal("@PATIENT_NO", strPatient_No)
					.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
					.setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
					.setParam("@CH_NO", SqlDbType.Int)
					.setVal("@CH_NO", iCh_No.ToString)
					.setParam("@LENDITEM_CD", SqlDbType.VarChar)
					.setVal("@LENDITEM_CD", strLendItem_Cd)

					' Rows are mapped into datLendSerialNo, which carries the highest serial and
					' its return date.
					iRec = .execQuery(GetType(datLendSerialNo), aryData, True)

				Catch ex As Exception
					Throw
				End Try

			End With

			' Because the inner query uses GROUP BY, matching no lend rows yields no group at all,
			' so ISNULL never produces 0. The count is then 0 and Nothing is returned, meaning no
			' serial has been used yet.
			If iRec = 0 Then
				rtnLenData = Nothing
			Else
				' With serials 1, 2 and 3 on file and serial 3 not yet returned, the result holds
				' LENDSERIAL_NO 3 and BACK_DT "".
				rtnLenData = DirectCast(aryData(0), datLendSerialNo)
			End If

		Catch ex As Exception
			Throw
		Finally
			aryData = Nothing
		End Try

		Return rtnLenData

	End Function
	''' <summary>
	''' 貸出シリアル番号取得
	''' </summary>
	''' <param name="strPatient_No"></param>
	''' <param name="iHsp_History_No"></param>
	''' <param name="iCh_No"></param>
	''' <param name="strLendItem_Cd"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function getLendPrepareSerialNo(db As clsDB, strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer, strLendItem_Cd As String) As datLendPrepareSerialNo

		Dim aryData As ArrayList = Nothing
		Dim iRec As Integer
		Dim rtnLenData As datLendPrepareSerialNo = Nothing

		Try
			aryData = New ArrayList
			rtnLenData = New datLendPrepareSerialNo

			With db
				Try
					' Same as getLendSerialNo, but it reads LORRIRIA_LENDPREPARE, so prepared lends
					' and actual lends keep separate serial sequences.
					.setSQL("SELECT  L.LENDSERIAL_NO," & _
							"  CASE WHEN LL.BACK_DT IS NULL" & _
							"   THEN ''" & _
							"   ELSE CONVERT(varchar, LL.BACK_DT, 111)" & _
							"  END AS BACK_DT" & _
							" FROM (" & _
							"  SELECT PATIENT_NO," & _
							"    HSP_HISTORY_NO," & _
							"    CH_NO," & _
							"    LENDITEM_CD," & _
							"    ISNULL(MAX(LENDSERIAL_NO), 0) AS LENDSERIAL_NO" & _
							"  FROM LORRIRIA_LENDPREPARE" & _
							"  WHERE PATIENT_NO = @PATIENT_NO" & _
							"    AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
							"    AND CH_NO = @CH_NO" & _
							"    AND LENDITEM_CD = @LENDITEM_CD" & _
							"  GROUP BY PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDITEM_CD" & _
							" ) L LEFT JOIN LORRIRIA_LENDPREPARE LL" & _
							"  ON L.PATIENT_NO = LL.PATIENT_NO" & _
							"  AND L.HSP_HISTORY_NO = LL.HSP_HISTORY_NO" & _
							"  AND L.CH_NO = LL.CH_NO" & _
							"  AND L.LENDITEM_CD = LL.LENDITEM_CD" & _
							"  AND L.LENDSERIAL_NO = LL.LENDSERIAL_NO ", False)
					.setParam("@PATIENT_NO", SqlDbType.VarChar)
					.setVal("@PATIENT_NO", strPatient_No)
					.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
					.setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
					.setParam("@CH_NO", SqlDbType.Int)
					.setVal("@CH_NO", iCh_No.ToString)
					.setParam("@LENDITEM_CD", SqlDbType.VarChar)
					.setVal("@LENDITEM_CD", strLendItem_Cd)

					iRec = .execQuery(GetType(datLendPrepareSerialNo), aryData, True)

				Catch ex As Exception
					Throw
				End Try

			End With

			' As in getLendSerialNo, no matching preparation rows means Nothing rather than a
			' serial of 0.
			If iRec = 0 Then
				rtnLenData = Nothing
			Else
				rtnLenData = DirectCast(aryData(0), datLendPrepareSerialNo)
			End If

		Catch ex As Exception
			Throw
		Finally
			aryData = Nothing
		End Try

		Return rtnLenData

	End Function
	''' <summary>
	''' データクラス取得(排他制約) Parameterオブジェクトを引数に受け取る版
	''' </summary>
	''' <param name="strPatient_No"></param>
	''' <param name="iHsp_History_No"></param>
	''' <param name="iCh_No"></param>
       ''' <param name="eLendItem_Cd"></param>
       ''' <param name="iLendSerial_No"></param>
       ''' <returns></returns>
       '''  <remarks></remarks>
       Public Function getDataFromPrimaryKeyLock(strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer, eLendItem_Cd As clsConst.Enum_Lenditem, iLendSerial_No As Integer) As Integer

		Dim aryData As ArrayList = Nothing
		Dim iCnt As Integer

		Try
			aryData = New ArrayList
               ' The row lock is taken on this clsDB, which is disposed at End Using, not on any
               ' connection the caller holds.
               Using db As New clsDB(clsSysMst.ctlConfigData, False)
                   With db
                       ' UPDLOCK with ROWLOCK asks for an update lock on the matching row only.
                       ' With NOWAIT, SQL Server raises a lock error at once instead of waiting
                       ' when another session holds the row, and that error reaches the caller
                       ' through the Throw below.
                       .setSQL("SELECT  PATIENT_NO" & _
                               " From LORRIRIA_LEND  WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
                               " WHERE PATIENT_NO = @PATIENT_NO" & _
                               "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                               "   AND CH_NO = @CH_NO" & _
                               "   AND LENDITEM_CD = @LENDITEM_CD" & _
                               "   AND LENDSERIAL_NO = @LENDSERIAL_NO", FALSE)
                       .setParam("@PATIENT_NO", SqlDbType.VarChar)
                       .setVal("@PATIENT_NO", strPatient_No)
                       .setParam("@HSP_HISTORY_NO", SqlDbType.Int)
                       .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                       .setParam("@CH_NO", SqlDbType.Int)
                       .setVal("@CH_NO", iCh_No.ToString)
                       .setParam("@LENDITEM_CD", SqlDbType.VarChar)
                       .setVal("@LENDITEM_CD", eLendItem_Cd)
                       .setParam("@LENDSERIAL_NO", SqlDbType.Int)
                       .setVal("@LENDSERIAL_NO", iLendSerial_NO.ToString)

                       ' The count is what the caller receives: 0 when no row has the key,
                       ' otherwise the number of rows selected and locked.
                       iCnt = .execQuery(GetType(datLORRIRIA_LEND_LOCK), aryData, True)
                   End With
               End Using
               Return iCnt

           Catch ex As Exception
               Throw
           Finally
               aryData = Nothing
           End Try

	End Function


	''' <summary>
	''' 貸出情報追加
	''' </summary>
	''' <param name="dat">datLORRIRIA_LEND</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function addLend(db As clsDB, dat As datLORRIRIA_LEND) As Integer

		Try
			' Passes True, so the stored LASTUPDUSER_CD is always the login id and LASTUPD_DT is
			' always the current date, whatever dat holds.
			Return addLend(db, dat, True)
		Catch ex As SqlClient.SqlException
			Throw
		Catch ex As Exception
			Throw
		End Try

	End Function
	''' <summary>
	''' 貸出準備情報追加
	''' </summary>
	''' <param name="dat">datLORRIRIA_LEND</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function addLendPrepare(db As clsDB, dat As datLORRIRIA_LEND) As Integer

		Try
			' Same stamping rule as addLend, but the row goes to LORRIRIA_LENDPREPARE.
			Return addLendPrepare(db, dat, True)
		Catch ex As SqlClient.SqlException
			Throw
		Catch ex As Exception
			Throw
		End Try

	End Function
	''' <summary>
	''' 貸出情報追加
	''' </summary>
	''' <param name="dat">datLORRIRIA_LEND</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function addLend(db As clsDB, dat As datLORRIRIA_LEND, bLastUpdate As Boolean) As Integer

		Dim iRet As Integer

		Try
			With db
				' URGEDBACK_DT, BACK_DT, BACKCLERK_CD and IN_OUT_HSP_DIV are not listed, so a new
				' row takes whatever the table defines for them; return details are written later
				' by updBack.
				.setSQL("INSERT INTO LORRIRIA_LEND (" & _
						 "  PATIENT_NO," & _
						 "  HSP_HISTORY_NO," & _
						 "  CH_NO," & _
						 "  LENDITEM_CD," & _
						 "  LENDSERIAL_NO," & _
						 "  SLIP_CD," & _
						 "  LENDAIM_CD," & _
						 "  LCT_CD," & _
						 "  ISSUE_DT," & _
						 "  EXPECTBACK_DT," & _
						 "  BORROWER_DIV," & _
						 "  BORROWER_CD," & _
						 "  BORROWER_NM," & _
						 "  TAKER_DIV," & _
						 "  TAKER_CD," & _
						 "  TAKER_NM," & _
						 "  LENDCLERK_CD," & _
						 "  REMARKS," & _
						 "  LASTUPDUSER_CD," & _
						 "  LASTUPD_DT" & _
						 " ) VALUES (" & _
						 "  @PATIENT_NO," & _
						 "  @HSP_HISTORY_NO," & _
						 "  @CH_NO," & _
						 "  @LENDITEM_CD," & _
						 "  @LENDSERIAL_NO," & _
						 "  @SLIP_CD," & _
						 "  @LENDAIM_CD," & _
						 "  @LCT_CD," & _
						 "  @ISSUE_DT," & _
						 "  @EXPECTBACK_DT," & _
						 "  @BORROWER_DIV," & _
						 "  @BORROWER_CD," & _
						 "  @BORROWER_NM," & _
						 "  @TAKER_DIV," & _
						 "  @TAKER_CD," & _
						 "  @TAKER_NM," & _
						 "  @LENDCLERK_CD," & _
						 "  @REMARKS," & _
						 "  @LASTUPDUSER_CD," & _
						 "  @LASTUPD_DT )", FALSE)
				.setParam("@PATIENT_NO", SqlDbType.VarChar)
				.setVal("@PATIENT_NO", dat.PATIENT_NO)
				.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
				.setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
				.setParam("@CH_NO", SqlDbType.Int)
				.setVal("@CH_NO", dat.CH_NO.ToString)
				.setParam("@LENDITEM_CD", SqlDbType.VarChar)
				.setVal("@LENDITEM_CD", dat.LENDITEM_CD)
				.setParam("@LENDSERIAL_NO", SqlDbType.Int)
				.setVal("@LENDSERIAL_NO", dat.LENDSERIAL_NO.ToString)
				.setParam("@SLIP_CD", SqlDbType.VarChar)
				.setVal("@SLIP_CD", dat.SLIP_CD)
				.setParam("@LENDAIM_CD", SqlDbType.VarChar)
				.setVal("@LENDAIM_CD", dat.LENDAIM_CD)
				.setParam("@LCT_CD", SqlDbType.VarChar)
				.setVal("@LCT_CD", dat.LCT_CD)
				' Dates are sent as SqlDbType.Date, so only the calendar date of the value in dat
				' is stored.
				.setParam("@ISSUE_DT", SqlDbType.Date)
				.setVal("@ISSUE_DT", dat.ISSUE_DT)
				.setParam("@EXPECTBACK_DT", SqlDbType.Date)
				.setVal("@EXPECTBACK_DT", dat.EXPECTBACK_DT)
				.setParam("@BORROWER_DIV", SqlDbType.VarChar)
				.setVal("@BORROWER_DIV", dat.BORROWER_DIV)
				.setParam("@BORROWER_CD", SqlDbType.VarChar)
				.setVal("@BORROWER_CD", dat.BORROWER_CD)
				.setParam("@BORROWER_NM", SqlDbType.VarChar)
				.setVal("@BORROWER_NM", dat.BORROWER_NM)
				.setParam("@TAKER_DIV", SqlDbType.VarChar)
				.setVal("@TAKER_DIV", dat.TAKER_DIV)
				.setParam("@TAKER_CD", SqlDbType.VarChar)
				.setVal("@TAKER_CD", dat.TAKER_CD)
				.setParam("@TAKER_NM", SqlDbType.VarChar)
				.setVal("@TAKER_NM", dat.TAKER_NM)
				.setParam("@LENDCLERK_CD", SqlDbType.VarChar)
				.setVal("@LENDCLERK_CD", dat.LENDCLERK_CD)
				.setParam("@REMARKS", SqlDbType.VarChar)
				.setVal("@REMARKS", dat.REMARKS)
				.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
				' With bLastUpdate False, a user code already in dat is kept, which lets copied
				' rows preserve their original author. An empty code, or bLastUpdate True, stamps
				' the current login id instead.
				If bLastUpdate = False AndAlso Not String.IsNullOrEmpty(dat.LASTUPDUSER_CD) Then
					.setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
				Else
					.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
				End If
				db.setParam("@LASTUPD_DT", SqlDbType.Date)
				' The same rule applies to the timestamp: dat's value is kept only when
				' bLastUpdate is False and LASTUPD_DT differs from its default; otherwise Now is
				' stored. The Date parameter type drops the time of day in either case.
				If bLastUpdate = False AndAlso dat.LASTUPD_DT.Equals(Nothing) = False Then
					.setVal("@LASTUPD_DT", dat.LASTUPD_DT)
				Else
					.setVal("@LASTUPD_DT", Now)
				End If

				' The method returns whatever execNonQuery reports for this INSERT; a duplicate
				' key surfaces as the SqlException that is rethrown below.
				iRet = .execNonQuery(FALSE)
			End With

			Return iRet

		Catch ex As SqlClient.SqlException
			Throw
		Catch ex As Exception
			Throw
		End Try

	End Function
	''' <summary>
	''' 貸出情報追加
	''' </summary>
	''' <param name="dat">datLORRIRIA_LEND</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function addLendPrepare(db As clsDB, dat As datLORRIRIA_LEND, bLastUpdate As Boolean) As Integer

		Dim iRet As Integer

		Try
			With db
				' Same columns and stamping rules as addLend, written to LORRIRIA_LENDPREPARE from
				' a datLORRIRIA_LEND.
				.setSQL("INSERT INTO LORRIRIA_LENDPREPARE (" & _
						 "  PATIENT_NO," & _
						 "  HSP_HISTORY_NO," & _
						 "  CH_NO," & _
						 "  LENDITEM_CD," & _
						 "  LENDSERIAL_NO," & _
						 "  SLIP_CD," & _
						 "  LENDAIM_CD," & _
						 "  LCT_CD," & _
						 "  ISSUE_DT," & _
						 "  EXPECTBACK_DT," & _
						 "  BORROWER_DIV," & _
						 "  BORROWER_CD," & _
						 "  BORROWER_NM," & _
						 "  TAKER_DIV," & _
						 "  TAKER_CD," & _
						 "  TAKER_NM," & _
						 "  LENDCLERK_CD," & _
						 "  REMARKS," & _
						 "  LASTUPDUSER_CD," & _
						 "  LASTUPD_DT" & _
						 " ) VALUES (" & _
						 "  @PATIENT_NO," & _
						 "  @HSP_HISTORY_NO," & _
						 "  @CH_NO," & _
						 "  @LENDITEM_CD," & _
						 "  @LENDSERIAL_NO," & _
						 "  @SLIP_CD," & _
						 "  @LENDAIM_CD," & _
						 "  @LCT_CD," & _
						 "  @ISSUE_DT," & _
						 "  @EXPECTBACK_DT," & _
						 "  @BORROWER_DIV," & _
						 "  @BORROWER_CD," & _
						 "  @BORROWER_NM," & _
						 "  @TAKER_DIV," & _
						 "  @TAKER_CD," & _
						 "  @TAKER_NM," & _
						 "  @LENDCLERK_CD," & _
						 "  @REMARKS," & _
						 "  @LASTUPDUSER_CD," & _
						 "  @LASTUPD_DT )", FALSE)
				.setParam("@PATIENT_NO", SqlDbType.VarChar)
				.setVal("@PATIENT_NO", dat.PATIENT_NO)
				.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
				.setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
				.setParam("@CH_NO", SqlDbType.Int)
				.setVal("@CH_NO", dat.CH_NO.ToString)
				.setParam("@LENDITEM_CD", SqlDbType.VarChar)
				.setVal("@LENDITEM_CD", dat.LENDITEM_CD)
				.setParam("@LENDSERIAL_NO", SqlDbType.Int)
				.setVal("@LENDSERIAL_NO", dat.LENDSERIAL_NO.ToString)
				.setParam("@SLIP_CD", SqlDbType.VarChar)
				.setVal("@SLIP_CD", dat.SLIP_CD)
				.setParam("@LENDAIM_CD", SqlDbType.VarChar)
				.setVal("@LENDAIM_CD", dat.LENDAIM_CD)
				.setParam("@LCT_CD", SqlDbType.VarChar)
				.setVal("@LCT_CD", dat.LCT_CD)
				.setParam("@ISSUE_DT", SqlDbType.Date)
				.setVal("@ISSUE_DT", dat.ISSUE_DT)
				.setParam("@EXPECTBACK_DT", SqlDbType.Date)
				.setVal("@EXPECTBACK_DT", dat.EXPECTBACK_DT)
				.setParam("@BORROWER_DIV", SqlDbType.VarChar)
				.setVal("@BORROWER_DIV", dat.BORROWER_DIV)
				.setParam("@BORROWER_CD", SqlDbType.VarChar)
				.setVal("@BORROWER_CD", dat.BORROWER_CD)
				.setParam("@BORROWER_NM", SqlDbType.VarChar)
				.setVal("@BORROWER_NM", dat.BORROWER_NM)
				.setParam("@TAKER_DIV", SqlDbType.VarChar)
				.setVal("@TAKER_DIV", dat.TAKER_DIV)
				.setParam("@TAKER_CD", SqlDbType.VarChar)
				.setVal("@TAKER_CD", dat.TAKER_CD)
				.setParam("@TAKER_NM", SqlDbType.VarChar)
				.setVal("@TAKER_NM", dat.TAKER_NM)
				.setParam("@LENDCLERK_CD", SqlDbType.VarChar)
				.setVal("@LENDCLERK_CD", dat.LENDCLERK_CD)
				.setParam("@REMARKS", SqlDbType.VarChar)
				.setVal("@REMARKS", dat.REMARKS)
				.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
				If bLastUpdate = False AndAlso Not String.IsNullOrEmpty(dat.LASTUPDUSER_CD) Then
					.setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
				Else
					.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
				End If
				db.setParam("@LASTUPD_DT", SqlDbType.Date)
				If bLastUpdate = False AndAlso dat.LASTUPD_DT.Equals(Nothing) = False Then
					.setVal("@LASTUPD_DT", dat.LASTUPD_DT)
				Else
					.setVal("@LASTUPD_DT", Now)
				End If

				iRet = .execNonQuery(FALSE)
			End With

			Return iRet

		Catch ex As SqlClient.SqlException
			Throw
		Catch ex As Exception
			Throw
		End Try

	End Function
	''' <summary>
	''' 返却処理
	''' </summary>
	''' <param name="dat">datLORRIRIA_LEND</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function updBack(db As clsDB, dat As datLORRIRIA_LEND) As Integer

		Dim iRet As Integer

		Try
			With db
				' Only the return date, the returning clerk and the update stamp change, on the
				' row chosen by dat's five key fields. Once BACK_DT holds a date, chkLending no
				' longer counts that lend as out.
				.setSQL("UPDATE LORRIRIA_LEND SET" & _
						 "  BACK_DT = @BACK_DT," & _
						 "  BACKCLERK_CD = @BACKCLERK_CD," & _
						 "  LASTUPDUSER_CD = @LASTUPDUSER_CD," & _
						 "  LASTUPD_DT = @LASTUPD_DT" & _
						 " WHERE PATIENT_NO = @PATIENT_NO" & _
						 "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
						 "   AND CH_NO = @CH_NO" & _
						 "   AND LENDITEM_CD = @LENDITEM_CD" & _
						 "   AND LENDSERIAL_NO = @LENDSERIAL_NO", FALSE)
				.setParam("@PATIENT_NO", SqlDbType.VarChar)
				.setVal("@PATIENT_NO", dat.PATIENT_NO)
				.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
				.setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
				.setParam("@CH_NO", SqlDbType.Int)
				.setVal("@CH_NO", dat.CH_NO.ToString)
				.setParam("@LENDITEM_CD", SqlDbType.VarChar)
				.setVal("@LENDITEM_CD", dat.LENDITEM_CD)
				.setParam("@LENDSERIAL_NO", SqlDbType.Int)
				.setVal("@LENDSERIAL_NO", dat.LENDSERIAL_NO.ToString)
				.setParam("@BACK_DT", SqlDbType.Date)
				.setVal("@BACK_DT", dat.BACK_DT)
				.setParam("@BACKCLERK_CD", SqlDbType.VarChar)
				.setVal("@BACKCLERK_CD", dat.BACKCLERK_CD)
				.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
				' Unlike addLend, the user code always comes from dat, so the caller must fill
				' LASTUPDUSER_CD before calling.
				.setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
				.setParam("@LASTUPD_DT", SqlDbType.Date)
				' The stamp is always the current date, never a value from dat.
				.setVal("@LASTUPD_DT", Now)

				iRet = .execNonQuery(FALSE)
			End With

			Return iRet

		Catch ex As SqlClient.SqlException
			Throw
		Catch ex As Exception
			Throw
		End Try

	End Function
	''' <summary>
	''' 貸出情報更新
	''' </summary>
	''' <param name="dat">datLORRIRIA_LEND</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function updLendUpd(db As clsDB, dat As datLORRIRIA_LEND) As Integer

		Dim iRet As Integer

		Try
			With db
				' Overwrites the editable lend details of one row. Key columns, SLIP_CD,
				' URGEDBACK_DT, BACK_DT, BACKCLERK_CD and IN_OUT_HSP_DIV are left as they are, so
				' this update cannot move a row to another key or undo a return.
				.setSQL("UPDATE LORRIRIA_LEND SET" & _
						 "  LENDAIM_CD = @LENDAIM_CD," & _
						 "  LCT_CD = @LCT_CD," & _
						 "  ISSUE_DT = @ISSUE_DT," & _
						 "  EXPECTBACK_DT = @EXPECTBACK_DT," & _
						 "  BORROWER_DIV = @BORROWER_DIV," & _
						 "  BORROWER_CD = @BORROWER_CD," & _
						 "  BORROWER_NM = @BORROWER_NM," & _
						 "  TAKER_DIV = @TAKER_DIV," & _
						 "  TAKER_CD = @TAKER_CD," & _
						 "  TAKER_NM = @TAKER_NM," & _
						 "  LENDCLERK_CD = @LENDCLERK_CD," & _
						 "  REMARKS = @REMARKS," & _
						 "  LASTUPDUSER_CD = @LASTUPDUSER_CD," & _
						 "  LASTUPD_DT = @LASTUPD_DT" & _
						 " WHERE PATIENT_NO = @PATIENT_NO" & _
						 "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
						 "   AND CH_NO = @CH_NO" & _
						 "   AND LENDITEM_CD = @LENDITEM_CD" & _
						 "   AND LENDSERIAL_NO = @LENDSERIAL_NO", FALSE)
				.setParam("@PATIENT_NO", SqlDbType.VarChar)
				.setVal("@PATIENT_NO", dat.PATIENT_NO)
				.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
				.setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
				.setParam("@CH_NO", SqlDbType.Int)
				.setVal("@CH_NO", dat.CH_NO.ToString)
				.setParam("@LENDITEM_CD", SqlDbType.VarChar)
				.setVal("@LENDITEM_CD", dat.LENDITEM_CD)
				.setParam("@LENDSERIAL_NO", SqlDbType.Int)
				.setVal("@LENDSERIAL_NO", dat.LENDSERIAL_NO.ToString)
				.setParam("@LENDAIM_CD", SqlDbType.VarChar)
				.setVal("@LENDAIM_CD", dat.LENDAIM_CD)
				.setParam("@LCT_CD", SqlDbType.VarChar)
				.setVal("@LCT_CD", dat.LCT_CD)
				.setParam("@ISSUE_DT", SqlDbType.Date)
				.setVal("@ISSUE_DT", dat.ISSUE_DT)
				.setParam("@EXPECTBACK_DT", SqlDbType.Date)
				.setVal("@EXPECTBACK_DT", dat.EXPECTBACK_DT)
				.setParam("@BORROWER_DIV", SqlDbType.VarChar)
				.setVal("@BORROWER_DIV", dat.BORROWER_DIV)
				.setParam("@BORROWER_CD", SqlDbType.VarChar)
				.setVal("@BORROWER_CD", dat.BORROWER_CD)
				.setParam("@BORROWER_NM", SqlDbType.VarChar)
				.setVal("@BORROWER_NM", dat.BORROWER_NM)
				.setParam("@TAKER_DIV", SqlDbType.VarChar)
				.setVal("@TAKER_DIV", dat.TAKER_DIV)
				.setParam("@TAKER_CD", SqlDbType.VarChar)
				.setVal("@TAKER_CD", dat.TAKER_CD)
				.setParam("@TAKER_NM", SqlDbType.VarChar)
				.setVal("@TAKER_NM", dat.TAKER_NM)
				.setParam("@LENDCLERK_CD", SqlDbType.VarChar)
				.setVal("@LENDCLERK_CD", dat.LENDCLERK_CD)
				.setParam("@REMARKS", SqlDbType.VarChar)
				.setVal("@REMARKS", dat.REMARKS)
				.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
				' As in updBack, the user code comes from dat and the timestamp from Now.
				.setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
				.setParam("@LASTUPD_DT", SqlDbType.Date)
				.setVal("@LASTUPD_DT", Now)

				iRet = .execNonQuery(FALSE)
			End With

			Return iRet

		Catch ex As SqlClient.SqlException
			Throw
		Catch ex As Exception
			Throw
		End Try

	End Function
	''' <summary>
	''' データクラス取得(排他制約)　Parameterオブジェクトを引数に受け取る版
	''' </summary>
	''' <param name="db"></param>
	''' <param name="strPatient_No"></param>
	''' <param name="iHsp_History_No"></param>
	''' <param name="iCh_No"></param>
       ''' <param name="eLendItem_Cd"></param>
       ''' <param name="iLendSerial_No"></param>
       ''' <returns></returns>
       ''' <remarks></remarks>
       Public Function getDataFromPrimaryKeyLock(ByRef db As clsDB, strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer, eLendItem_Cd As clsConst.Enum_Lenditem, iLendSerial_No As Integer) As datLORRIRIA_LEND

		Dim aryData As ArrayList = Nothing
		Dim iRec As Integer

		Try
			aryData = New ArrayList

			With db
				' Same columns and yyyy/mm/dd date text as getDataFromPrimaryKey, but the row is
				' read under UPDLOCK,ROWLOCK,NOWAIT on the caller's db, so whatever the caller
				' runs next on that db sees the row it locked. A row already locked elsewhere
				' raises an error at once instead of blocking.
				.setSQL("SELECT  PATIENT_NO," & _
						"  HSP_HISTORY_NO," & _
						"  CH_NO," & _
						"  LENDITEM_CD," & _
						"  LENDSERIAL_NO," & _
						"  SLIP_CD," & _
						"  LENDAIM_CD," & _
						"  LCT_CD," & _
						"  CASE WHEN ISSUE_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, ISSUE_DT, 111)" & _
						"  END AS ISSUE_DT," & _
						"  CASE WHEN EXPECTBACK_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, EXPECTBACK_DT, 111)" & _
						"  END AS EXPECTBACK_DT," & _
						"  CASE WHEN URGEDBACK_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, URGEDBACK_DT, 111)" & _
						"  END AS URGEDBACK_DT," & _
						"  CASE WHEN BACK_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, BACK_DT, 111)" & _
						"  END AS BACK_DT," & _
						"  BORROWER_DIV," & _
						"  BORROWER_CD," & _
						"  BORROWER_NM," & _
						"  TAKER_DIV," & _
						"  TAKER_CD," & _
						"  TAKER_NM," & _
						"  LENDCLERK_CD," & _
						"  BACKCLERK_CD," & _
						"  REMARKS," & _
						"  IN_OUT_HSP_DIV," & _
						"  LASTUPDUSER_CD," & _
						"  CASE WHEN LASTUPD_DT IS NULL" & _
						"   THEN ''" & _
						"   ELSE CONVERT(varchar, LASTUPD_DT, 111)" & _
						"  END AS LASTUPD_DT" & _
						" FROM LORRIRIA_LEND L WITH(UPDLOCK,ROWLOCK,NOWAIT) " & _
						" WHERE PATIENT_NO = @PATIENT_NO" & _
						"   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
						"   AND CH_NO = @CH_NO" & _
						"   AND LENDITEM_CD = @LENDITEM_CD" & _
						"   AND LENDSERIAL_NO = @LENDSERIAL_NO", FALSE)
				.setParam("@PATIENT_NO", SqlDbType.VarChar)
				.setVal("@PATIENT_NO", strPatient_No)
				.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
				.setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
				.setParam("@CH_NO", SqlDbType.Int)
				.setVal("@CH_NO", iCh_No.ToString)
				.setParam("@LENDITEM_CD", SqlDbType.VarChar)
				.setVal("@LENDITEM_CD", eLendItem_Cd)
				.setParam("@LENDSERIAL_NO", SqlDbType.Int)
				.setVal("@LENDSERIAL_NO", iLendSerial_NO.ToString)

				iRec = .execQuery(GetType(datLORRIRIA_LEND), aryData, False)
			End With

			' As with the unlocked lookup, no row gives Nothing and a match gives the first mapped
			' object.
			If iRec = 0 Then
				' データなし
				Return Nothing
			Else
				' データあり
				Return DirectCast(aryData(0), datLORRIRIA_LEND)
			End If

		Catch ex As Exception
			Throw
		Finally
			aryData = Nothing
		End Try

	End Function
	''' <summary>
	''' 緊急返却更新
	''' </summary>
	''' <param name="dat">datLORRIRIA_LEND</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function updUrgedBack(ByRef db As clsDB, dat As datLORRIRIA_LEND) As Integer

		Dim iRet As Integer

		Try
			With db
				' Sets only the urged-return date and the update stamp on one row chosen by dat's
				' five key fields; the user code comes from dat and the timestamp from Now.
				.setSQL("UPDATE LORRIRIA_LEND SET" & _
						 "  URGEDBACK_DT = @URGEDBACK_DT," & _
						 "  LASTUPDUSER_CD = @LASTUPDUSER_CD," & _
						 "  LASTUPD_DT = @LASTUPD_DT" & _
						 " WHERE PATIENT_NO = @PATIENT_NO" & _
						 "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
						 "   AND CH_NO = @CH_NO" & _
						 "   AND LENDITEM_CD = @LENDITEM_CD" & _
						 "   AND LENDSERIAL_NO = @LENDSERIAL_NO", FALSE)
				.setParam("@PATIENT_NO", SqlDbType.VarChar)
				.setVal("@PATIENT_NO", dat.PATIENT_NO)
				.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
				.setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
				.setParam("@CH_NO", SqlDbType.Int)
				.setVal("@CH_NO", dat.CH_NO.ToString)
				.setParam("@LENDITEM_CD", SqlDbType.VarChar)
				.setVal("@LENDITEM_CD", dat.LENDITEM_CD)
				.setParam("@LENDSERIAL_NO", SqlDbType.Int)
				.setVal("@LENDSERIAL_NO", dat.LENDSERIAL_NO.ToString)
				.setParam("@URGEDBACK_DT", SqlDbType.Date)
				.setVal("@URGEDBACK_DT", dat.URGEDBACK_DT)
				.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
				.setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
				.setParam("@LASTUPD_DT", SqlDbType.Date)
				.setVal("@LASTUPD_DT", Now)

				iRet = .execNonQuery(FALSE)
			End With

			Return iRet

		Catch ex As SqlClient.SqlException
			Throw
		Catch ex As Exception
			Throw
		End Try

	End Function
	''' <summary>
	''' 返却予定日更新
	''' </summary>
	''' <param name="dat">datLORRIRIA_LEND</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function updExpectBack(ByRef db As clsDB, dat As datLORRIRIA_LEND) As Integer

		Dim iRet As Integer

		Try
			With db
				' Replaces only the expected return date and the stamp. getExpectBack_Dt produces
				' a value of this kind, and an empty string from it means no date could be
				' computed.
				.setSQL("UPDATE LORRIRIA_LEND SET" & _
						 "  EXPECTBACK_DT = @EXPECTBACK_DT," & _
						 "  LASTUPDUSER_CD = @LASTUPDUSER_CD," & _
						 "  LASTUPD_DT = @LASTUPD_DT" & _
						 " WHERE PATIENT_NO = @PATIENT_NO" & _
						 "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
						 "   AND CH_NO = @CH_NO" & _
						 "   AND LENDITEM_CD = @LENDITEM_CD" & _
						 "   AND LENDSERIAL_NO = @LENDSERIAL_NO", FALSE)
				.setParam("@PATIENT_NO", SqlDbType.VarChar)
				.setVal("@PATIENT_NO", dat.PATIENT_NO)
				.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
				.setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
				.setParam("@CH_NO", SqlDbType.Int)
				.setVal("@CH_NO", dat.CH_NO.ToString)
				.setParam("@LENDITEM_CD", SqlDbType.VarChar)
				.setVal("@LENDITEM_CD", dat.LENDITEM_CD)
				.setParam("@LENDSERIAL_NO", SqlDbType.Int)
				.setVal("@LENDSERIAL_NO", dat.LENDSERIAL_NO.ToString)
				.setParam("@EXPECTBACK_DT", SqlDbType.Date)
				.setVal("@EXPECTBACK_DT", dat.EXPECTBACK_DT)
				.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
				.setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
				.setParam("@LASTUPD_DT", SqlDbType.Date)
				.setVal("@LASTUPD_DT", Now)

				iRet = .execNonQuery(FALSE)
			End With

			Return iRet

		Catch ex As SqlClient.SqlException
			Throw
		Catch ex As Exception
			Throw
		End Try

	End Function
       ''' <summary>
       ''' 患者削除（貸出情報削除）
       ''' </summary>
       ''' <param name="db"></param>
       ''' <param name="pPatientNo"></param>
       ''' <remarks></remarks>
       Public Sub execDelLendPatient(db As clsDB, pPatientNo As String)

           ' A start entry is written before the guard, so a call that deletes nothing is still
           ' logged.
           TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name,
               Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "共通基盤", "貸出情報アクセスクラス", "１患者分の貸出情報を削除 Start")

           Try

               ' A null, empty or whitespace-only patient number deletes nothing and raises no
               ' error.
               If Not String.IsNullOrWhiteSpace(pPatientNo) Then

                   ' Removes every LORRIRIA_LEND row for the patient across all hospital histories
                   ' and CH numbers; LORRIRIA_LENDPREPARE rows are not part of this statement.
                   db.setSQL(
                       "DELETE FROM LORRIRIA_LEND " &
                       "WHERE PATIENT_NO = @PATIENT_NO", False)
                   db.setParam("@PATIENT_NO", SqlDbType.VarChar)
                   db.setVal("@PATIENT_NO", pPatientNo)
                   db.execNonQuery(False)
               Else
                   ' 患者番号が設定されていない場合は削除対象なしとして何もしない
               End If

           Catch ex As Exception
               Throw
           End Try

       End Sub
       ''' <summary>
       ''' 入退院削除（貸出情報削除）
       ''' </summary>
       ''' <param name="db"></param>
       ''' <param name="pPatientNo"></param>
       ''' <param name="pHspHistoryNo"></param>
       ''' <remarks></remarks>
       Public Sub execDelLendHsp(db As clsDB, pPatientNo As String, pHspHistoryNo As Integer)

           TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name,
               Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "共通基盤", "貸出情報アクセスクラス", "１入退院分の貸出情報を削除 Start")

           Try

               ' Both keys must be set: a blank patient number, or a history number of zero or
               ' less, skips the delete without error.
               If Not String.IsNullOrWhiteSpace(pPatientNo) AndAlso
                  pHspHistoryNo > 0 Then

                   ' Deletes every lend row under that hospital history, whatever its CH number,
                   ' item or serial.
                   db.setSQL(
                       "DELETE FROM LORRIRIA_LEND " &
                       "WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                   db.setParam("@PATIENT_NO", SqlDbType.VarChar)
                   db.setParam("@HSP_HISTORY_NO", SqlDbType.Int)

                   db.setVal("@PATIENT_NO", pPatientNo)
                   db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                   db.execNonQuery(False)
               Else
                   ' 患者番号、入退院No. が設定されていない場合は削除対象なしとして何もしない
               End If

           Catch ex As Exception
               Throw
           End Try

       End Sub
       ''' <summary>
       ''' 科歴削除（貸出情報削除）
       ''' </summary>
       ''' <param name="db"></param>
       ''' <param name="pPatientNo"></param>
       ''' <param name="pHspHistoryNo"></param>
       ''' <param name="pChNo"></param>
       ''' <remarks></remarks>
       Public Sub execDelLendCh(db As clsDB, pPatientNo As String, pHspHistoryNo As Integer, pChNo As Integer)

           TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, Me.GetType.Assembly.GetName.Name,
               Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, "共通基盤", "貸出情報アクセスクラス", "１科歴分の貸出情報を削除 Start")

           Try

               ' All three keys must be present and positive; for example, pChNo = 0 deletes
               ' nothing even when the other two are valid.
               If Not String.IsNullOrWhiteSpace(pPatientNo) AndAlso
                  pHspHistoryNo > 0 AndAlso
                  pChNo > 0 Then

                   ' Removes all lend items and serials recorded under that one CH number, the
                   ' same set getDataFromChKey would return.
                   db.setSQL(
                       "DELETE FROM LORRIRIA_LEND " &
                       "WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", False)
                   db.setParam("@PATIENT_NO", SqlDbType.VarChar)
                   db.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
                   db.setParam("@CH_NO", SqlDbType.Int)

                   db.setVal("@PATIENT_NO", pPatientNo)
                   db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                   db.setVal("@CH_NO", pChNo, False)
                   db.execNonQuery(False)
               Else
                   ' 患者番号、入退院No. 、科歴No. が設定されていない場合は削除対象なしとして何もしない
               End If

           Catch ex As Exception
               Throw
           End Try

       End Sub
   End Class
