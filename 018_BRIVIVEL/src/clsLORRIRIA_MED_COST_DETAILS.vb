' Reads, deletes and inserts rows of LORRIRIA_MED_COST_DETAILS through clsDB, keyed by patient
' number, cost date and serial number. Reads return either typed record objects in an ArrayList or
' a DataTable, and the PLUS reads add DEPT_NM and DEPT_RNM from a left join to MTM_DEPT. Range
' methods hand off downward when their outer bound is blank: Between with no until date becomes
' Since, and Since with no since date becomes the patient-wide call, for reads and deletes alike.
' The private chkParam overloads, each built on a smaller one, gate every read and delete except
' the two patient-wide DataTable reads, and the insert only tests for a Nothing record. On a
' failed check the list reads return Nothing, the other DataTable reads return an empty clone of a
' patient-wide table, and the deletes run nothing, while dates arrive as strings and reach
' DateTime.Parse only after chkParam has accepted them.
Option Strict On
Imports TELREMEX
Imports TELREMEX.clsSysMst
''' <summary>
''' Access class for LORRIRIA_MED_COST_DETAILS. Each read has a form that opens and disposes its own
''' clsDB and a form that uses the caller's clsDB, so several reads can share one connection.
''' Deletes and inserts only take a caller's clsDB. The class holds no resources of its own, so
''' Dispose only sets a flag.
''' </summary>
Public NotInheritable Class clsLORRIRIA_MED_COST_DETAILS
    Implements IDisposable
  ''' <summary>
  ''' Becomes True the first time Dispose(Boolean) runs and is never reset. Only Dispose(Boolean)
  ''' reads it, so the read, delete and insert methods keep working on an instance that has been
  ''' disposed; none of them depend on instance state.
  ''' </summary>
  Protected disposed As Boolean
    ''' <summary>
    ''' Guard-then-flag pattern: a second call stops at the check below, so calling Dispose more
    ''' than once has no further effect. The public Dispose passes True for disposing.
    ''' </summary>
    Protected Sub Dispose(disposing As Boolean)
    If Me.disposed Then
      Return
    End If
    If disposing Then
    End If
    ' Set the field to True.
    Me.disposed = True
  End Sub
  ''' <summary>
  ''' IDisposable entry point used when an instance sits in a Using block. It calls Dispose(True)
  ''' and then GC.SuppressFinalize, following the standard .NET dispose pattern.
  ''' </summary>
  Public Sub Dispose() Implements IDisposable.Dispose
    Me.Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub
  ''' <summary>
  ''' Only clears the flag. No clsDB is created here, because each read either opens its own or uses
  ''' the caller's, so an instance is cheap to build and can serve any number of calls.
  ''' </summary>
  Public Sub New()
    Me.disposed = False
  End Sub
  ' Checks input parameters
#Region "チェック関数 chkParam"
    ''' <summary>
    ''' Base check that every other overload builds on: a patient number passes when it has at least
    ''' one non-whitespace character. For example, Nothing, an empty string and three spaces all
    ''' fail, while any string with a visible character passes; there is no length or format test.
    ''' The value is not trimmed, so the SQL later receives it exactly as the caller gave it.
    ''' </summary>
    Private Function chkParam(pPatientNo As String) As Boolean
        Try
            chkParam = Not String.IsNullOrWhiteSpace(pPatientNo)
        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its stack trace intact. The Try/Catch
            ' pairs throughout this class add no handling, so failures from clsDB or
            ' DateTime.Parse reach the caller unchanged.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Adds a date test on top of the patient test. AndAlso short-circuits, so TryParse runs only
    ''' after the patient number has passed. Date.TryParse uses the current culture, which is also
    ''' the culture DateTime.Parse uses in the callers, so a string accepted here parses there too.
    ''' A blank or Nothing date fails, which is why the callers handle the blank case before they
    ''' reach this overload.
    ''' </summary>
    Private Function chkParam(pPatientNo As String, pMedCostDate As String) As Boolean
        Try
            ' dMCD only receives the out value of TryParse. The parsed date is discarded, and each
            ' caller parses the string again when it sets the parameter.
            Dim dMCD As DateTime
            chkParam = chkParam(pPatientNo) AndAlso Date.TryParse(pMedCostDate, dMCD)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Checks the patient, the since date and the until date, in that order. The two dates are not
    ''' compared with each other, so a since date later than the until date passes. The BETWEEN
    ''' statements that rely on this check then match no rows, because SQL BETWEEN needs the lower
    ''' bound first. For example, a blank since with a valid until fails here, because TryParse of
    ''' an empty string returns False.
    ''' </summary>
    Private Function chkParam(pPatientNo As String, pMedCostDateSince As String, pMedCostDateUntil As String) As Boolean
        Try
            Dim dMCD As DateTime
            chkParam = chkParam(pPatientNo, pMedCostDateSince) AndAlso Date.TryParse(pMedCostDateUntil, dMCD)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Serial numbers must be 1 or more: pSerialNo 0 or -3 fails and 1 passes. Together with the
    ''' patient and date tests, this overload gates the single-record reads and the single-record
    ''' delete.
    ''' </summary>
    Private Function chkParam(pPatientNo As String, pMedCostDate As String, pSerialNo As Integer) As Boolean
        Try
            chkParam = chkParam(pPatientNo, pMedCostDate) AndAlso pSerialNo > 0
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

    ' Gets data of many records.
#Region "複数データ取得関数 getClssNameWorkitem"

#Region "getMedCostDetailsPatient"

    ' 医療費明細情報を取得：１患者分
    Public Function getMedCostDetailsPatient(pPatientNo As String) As ArrayList
        Try
            ' The Using block disposes the clsDB when the inner call returns or throws. Return
            ' inside Using evaluates the inner call first, so the ArrayList is fully filled before
            ' db is disposed. clsSysMst.ctlConfigData is the configuration given to the new clsDB.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsPatient(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the patient's records in date, then serial number order, as
    ''' datLORRIRIA_MED_COST_DETAILS_OneRec items in an ArrayList.
    ''' </summary>
    Public Function getMedCostDetailsPatient(db As clsDB, pPatientNo As String) As ArrayList
        ' lst is assigned inside the Try. retCnt receives the value execQuery returns, but this
        ' method returns the list itself, so callers count rows through the list.
        Dim lst As ArrayList = Nothing
        Dim retCnt As Long = 0

        Try
            ' The list is created before the check, yet a failed check returns Nothing rather than
            ' this empty list. Callers therefore see Nothing for a blank patient number and an
            ' empty ArrayList for a valid number with no rows, and must handle both.
            lst = New ArrayList
            If Not chkParam(pPatientNo) Then Return Nothing

            ' The same fifty-five columns appear, in the same order, in every plain read and in
            ' the INSERT below. A column added or removed in one place has to change in all of
            ' them, or the reads and the insert disagree about the row.
            db.setSQL("SELECT" _
                            & " PATIENT_NO" _
                            & ", MED_COST_DATE" _
                            & ", SERIAL_NO" _
                            & ", DEPT_CD" _
                            & ", MNG_NO" _
                            & ", MED_COST01" _
                            & ", MED_COST02" _
                            & ", MED_COST03" _
                            & ", MED_COST04" _
                            & ", MED_COST05" _
                            & ", MED_COST06" _
                            & ", MED_COST07" _
                            & ", MED_COST08" _
                            & ", MED_COST09" _
                            & ", MED_COST10" _
                            & ", MED_COST11" _
                            & ", MED_COST12" _
                            & ", MED_COST13" _
                            & ", MED_COST14" _
                            & ", MED_COST15" _
                            & ", MED_COST16" _
                            & ", MED_COST17" _
                            & ", MED_COST18" _
                            & ", MED_COST19" _
                            & ", MED_COST20" _
                            & ", MED_COST21" _
                            & ", MED_COST22" _
                            & ", MED_COST23" _
                            & ", MED_COST24" _
                            & ", MED_COST25" _
                            & ", MED_COST26" _
                            & ", MED_COST27" _
                            & ", MED_COST28" _
                            & ", MED_COST29" _
                            & ", MED_COST30" _
                            & ", MED_COST31" _
                            & ", MED_COST32" _
                            & ", MED_COST33" _
                            & ", MED_COST34" _
                            & ", MED_COST35" _
                            & ", MED_COST36" _
                            & ", MED_COST37" _
                            & ", MED_COST38" _
                            & ", MED_COST39" _
                            & ", MED_COST40" _
                            & ", MED_COST41" _
                            & ", MED_COST42" _
                            & ", MED_COST43" _
                            & ", MED_COST44" _
                            & ", MED_COST45" _
                            & ", OTHER_DEPT_INFO" _
                            & ", DATA_CAPTURE_DT" _
                            & ", NEW_REG_DT" _
                            & ", LASTUPDUSER_CD" _
                            & ", LASTUPD_DT" _
                        & " FROM LORRIRIA_MED_COST_DETAILS" _
                        & " WHERE PATIENT_NO = @PATIENT_NO" _
                        & " ORDER BY MED_COST_DATE, SERIAL_NO")
            ' setSQL comes first, then setParam declares each placeholder's type and setVal
            ' assigns its value. The names must match the @ names in the SQL text exactly.
            ' pPatientNo travels only as a string parameter and is never spliced into the text.
            db.setParam("@PATIENT_NO", DbType.String)
            db.setVal("@PATIENT_NO", pPatientNo)
            ' execQuery is given the record type to build and fills lst with instances of it, one
            ' per returned row, in the ORDER BY sequence.
            retCnt = db.execQuery(GetType(datLORRIRIA_MED_COST_DETAILS_OneRec), lst)
        Catch ex As Exception
            Throw
        End Try

        ' Reached only after the query has run. When no row matches, this is the empty list
        ' created before the check.
        Return lst
    End Function

    Public Function getMedCostDetailsPatientDa(pPatientNo As String) As DataTable
        Try
            ' Same ownership as the list wrapper: the DataTable is filled before the Using block
            ' disposes the clsDB, so the caller receives an already loaded table.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsPatientDa(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Unlike getMedCostDetailsPatient, no chkParam call guards this query. A blank or Nothing
    ''' pPatientNo goes to the database as is, and the result holds whatever rows match that value.
    ''' The other plain DataTable reads call this method to obtain an empty table with the detail
    ''' columns, so it has to run without a check.
    ''' </summary>
    Public Function getMedCostDetailsPatientDa(db As clsDB, pPatientNo As String) As DataTable
        Dim da As DataTable = Nothing

        Try
            da = New DataTable
            ' Uses the Da family of clsDB calls: setSQLDa, setParamDa, setValDa and execQueryDa.
            ' The list reads use the plain family. Each DataTable read stays within the Da family
            ' from start to finish.
            db.setSQLDa("SELECT" _
                            & " PATIENT_NO" _
                            & ", MED_COST_DATE" _
                            & ", SERIAL_NO" _
                            & ", DEPT_CD" _
                            & ", MNG_NO" _
                            & ", MED_COST01" _
                            & ", MED_COST02" _
                            & ", MED_COST03" _
                            & ", MED_COST04" _
                            & ", MED_COST05" _
                            & ", MED_COST06" _
                            & ", MED_COST07" _
                            & ", MED_COST08" _
                            & ", MED_COST09" _
                            & ", MED_COST10" _
                            & ", MED_COST11" _
                            & ", MED_COST12" _
                            & ", MED_COST13" _
                            & ", MED_COST14" _
                            & ", MED_COST15" _
                            & ", MED_COST16" _
                            & ", MED_COST17" _
                            & ", MED_COST18" _
                            & ", MED_COST19" _
                            & ", MED_COST20" _
                            & ", MED_COST21" _
                            & ", MED_COST22" _
                            & ", MED_COST23" _
                            & ", MED_COST24" _
                            & ", MED_COST25" _
                            & ", MED_COST26" _
                            & ", MED_COST27" _
                            & ", MED_COST28" _
                            & ", MED_COST29" _
                            & ", MED_COST30" _
                            & ", MED_COST31" _
                            & ", MED_COST32" _
                            & ", MED_COST33" _
                            & ", MED_COST34" _
                            & ", MED_COST35" _
                            & ", MED_COST36" _
                            & ", MED_COST37" _
                            & ", MED_COST38" _
                            & ", MED_COST39" _
                            & ", MED_COST40" _
                            & ", MED_COST41" _
                            & ", MED_COST42" _
                            & ", MED_COST43" _
                            & ", MED_COST44" _
                            & ", MED_COST45" _
                            & ", OTHER_DEPT_INFO" _
                            & ", DATA_CAPTURE_DT" _
                            & ", NEW_REG_DT" _
                            & ", LASTUPDUSER_CD" _
                            & ", LASTUPD_DT" _
                        & " FROM LORRIRIA_MED_COST_DETAILS" _
                        & " WHERE PATIENT_NO = @PATIENT_NO" _
                        & " ORDER BY MED_COST_DATE, SERIAL_NO")
            db.setParamDa("@PATIENT_NO", DbType.String)
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' execQueryDa fills da in place. Its columns follow this SELECT list, which is why a
            ' Clone of this table can serve elsewhere as an empty result with matching columns.
            db.execQueryDa(da)
        Catch ex As Exception
            Throw
        End Try

        ' The table is returned whether or not any row matched; no match shows as zero rows, never
        ' as Nothing.
        Return da
    End Function
#End Region

#Region "getMedCostDetailsSince"

    ' 医療費明細情報を取得：１患者分：開始日以降
    Public Function getMedCostDetailsSince(pPatientNo As String, pMedCostDateSince As String) As ArrayList
        Try
            ' Opens and disposes its own clsDB around the overload that takes a clsDB. All
            ' argument handling happens there.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsSince(db, pPatientNo, pMedCostDateSince)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMedCostDetailsSince(db As clsDB, pPatientNo As String, pMedCostDateSince As String) As ArrayList
        Dim lst As ArrayList = Nothing
        Dim retCnt As Long = 0

        Try
            ' As in the patient read, this empty list is returned only when the query actually
            ' runs; both early exits below return something else.
            lst = New ArrayList
            ' Select Case True tests each Case in order and runs the first that is True. When
            ' neither matches, control falls past End Select to the query. For example, a blank
            ' since goes to the patient-wide read, a since of 'abc' with a valid patient returns
            ' Nothing, and a parseable since runs the filtered query. A blank patient with a blank
            ' since also ends at Nothing, through the check inside getMedCostDetailsPatient.
            Select Case True
                Case String.IsNullOrWhiteSpace(pMedCostDateSince)
                    ' Passes the same db, so the patient-wide read shares the caller's clsDB and
                    ' returns its list ordered by date and then serial number.
                    Return getMedCostDetailsPatient(db, pPatientNo)
                Case Not chkParam(pPatientNo, pMedCostDateSince)
                    Return Nothing
            End Select

            ' The >= bound keeps rows on the since date itself. The ORDER BY matches the
            ' patient-wide read, so the result has the same shape and order whichever branch
            ' answered.
            db.setSQL("SELECT" _
                            & " PATIENT_NO" _
                            & ", MED_COST_DATE" _
                            & ", SERIAL_NO" _
                            & ", DEPT_CD" _
                            & ", MNG_NO" _
                            & ", MED_COST01" _
                            & ", MED_COST02" _
                            & ", MED_COST03" _
                            & ", MED_COST04" _
                            & ", MED_COST05" _
                            & ", MED_COST06" _
                            & ", MED_COST07" _
                            & ", MED_COST08" _
                            & ", MED_COST09" _
                            & ", MED_COST10" _
                            & ", MED_COST11" _
                            & ", MED_COST12" _
                            & ", MED_COST13" _
                            & ", MED_COST14" _
                            & ", MED_COST15" _
                            & ", MED_COST16" _
                            & ", MED_COST17" _
                            & ", MED_COST18" _
                            & ", MED_COST19" _
                            & ", MED_COST20" _
                            & ", MED_COST21" _
                            & ", MED_COST22" _
                            & ", MED_COST23" _
                            & ", MED_COST24" _
                            & ", MED_COST25" _
                            & ", MED_COST26" _
                            & ", MED_COST27" _
                            & ", MED_COST28" _
                            & ", MED_COST29" _
                            & ", MED_COST30" _
                            & ", MED_COST31" _
                            & ", MED_COST32" _
                            & ", MED_COST33" _
                            & ", MED_COST34" _
                            & ", MED_COST35" _
                            & ", MED_COST36" _
                            & ", MED_COST37" _
                            & ", MED_COST38" _
                            & ", MED_COST39" _
                            & ", MED_COST40" _
                            & ", MED_COST41" _
                            & ", MED_COST42" _
                            & ", MED_COST43" _
                            & ", MED_COST44" _
                            & ", MED_COST45" _
                            & ", OTHER_DEPT_INFO" _
                            & ", DATA_CAPTURE_DT" _
                            & ", NEW_REG_DT" _
                            & ", LASTUPDUSER_CD" _
                            & ", LASTUPD_DT" _
                        & " FROM LORRIRIA_MED_COST_DETAILS" _
                        & " WHERE PATIENT_NO = @PATIENT_NO" _
                        & " AND MED_COST_DATE >= @MED_COST_DATE_SINCE" _
                        & " ORDER BY MED_COST_DATE, SERIAL_NO")
            db.setParam("@PATIENT_NO", DbType.String)
            db.setParam("@MED_COST_DATE_SINCE", DbType.Date)
            db.setVal("@PATIENT_NO", pPatientNo)
            ' DateTime.Parse does not reject this string, because chkParam has already accepted it
            ' through Date.TryParse under the same current culture.
            db.setVal("@MED_COST_DATE_SINCE", DateTime.Parse(pMedCostDateSince))
            ' Items are plain record instances; the row count returned into retCnt is not
            ' otherwise used.
            retCnt = db.execQuery(GetType(datLORRIRIA_MED_COST_DETAILS_OneRec), lst)
        Catch ex As Exception
            Throw
        End Try

        Return lst
    End Function

    Public Function getMedCostDetailsSinceDa(pPatientNo As String, pMedCostDateSince As String) As DataTable
        Try
            ' Owns its clsDB as the other wrappers do; the blank and invalid cases are decided in
            ' the overload it calls.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsSinceDa(db, pPatientNo, pMedCostDateSince)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMedCostDetailsSinceDa(db As clsDB, pPatientNo As String, pMedCostDateSince As String) As DataTable
        Dim da As DataTable = Nothing

        Try
            da = New DataTable
            ' Same order of cases as the list form, but the invalid case does not return Nothing.
            ' Every branch yields a table: the patient-wide table, an empty clone of it, or the
            ' filtered result. Callers can therefore bind the result directly and see a failed
            ' check as zero rows.
            Select Case True
                Case String.IsNullOrWhiteSpace(pMedCostDateSince)
                    Return getMedCostDetailsPatientDa(db, pPatientNo)
                Case Not chkParam(pPatientNo, pMedCostDateSince)
                    ' DataTable.Clone copies the columns and constraints but no rows, so the
                    ' caller gets an empty table shaped like a real result. The patient-wide query
                    ' still runs against the database first, with the caller's pPatientNo, and its
                    ' rows are dropped by Clone.
                    Return getMedCostDetailsPatientDa(db, pPatientNo).Clone
            End Select

            ' Same filter and ordering as the list form; only the clsDB call family and the result
            ' container differ.
            db.setSQLDa("SELECT" _
                            & " PATIENT_NO" _
                            & ", MED_COST_DATE" _
                            & ", SERIAL_NO" _
                            & ", DEPT_CD" _
                            & ", MNG_NO" _
                            & ", MED_COST01" _
                            & ", MED_COST02" _
                            & ", MED_COST03" _
                            & ", MED_COST04" _
                            & ", MED_COST05" _
                            & ", MED_COST06" _
                            & ", MED_COST07" _
                            & ", MED_COST08" _
                            & ", MED_COST09" _
                            & ", MED_COST10" _
                            & ", MED_COST11" _
                            & ", MED_COST12" _
                            & ", MED_COST13" _
                            & ", MED_COST14" _
                            & ", MED_COST15" _
                            & ", MED_COST16" _
                            & ", MED_COST17" _
                            & ", MED_COST18" _
                            & ", MED_COST19" _
                            & ", MED_COST20" _
                            & ", MED_COST21" _
                            & ", MED_COST22" _
                            & ", MED_COST23" _
                            & ", MED_COST24" _
                            & ", MED_COST25" _
                            & ", MED_COST26" _
                            & ", MED_COST27" _
                            & ", MED_COST28" _
                            & ", MED_COST29" _
                            & ", MED_COST30" _
                            & ", MED_COST31" _
                            & ", MED_COST32" _
                            & ", MED_COST33" _
                            & ", MED_COST34" _
                            & ", MED_COST35" _
                            & ", MED_COST36" _
                            & ", MED_COST37" _
                            & ", MED_COST38" _
                            & ", MED_COST39" _
                            & ", MED_COST40" _
                            & ", MED_COST41" _
                            & ", MED_COST42" _
                            & ", MED_COST43" _
                            & ", MED_COST44" _
                            & ", MED_COST45" _
                            & ", OTHER_DEPT_INFO" _
                            & ", DATA_CAPTURE_DT" _
                            & ", NEW_REG_DT" _
                            & ", LASTUPDUSER_CD" _
                            & ", LASTUPD_DT" _
                        & " FROM LORRIRIA_MED_COST_DETAILS" _
                        & " WHERE PATIENT_NO = @PATIENT_NO" _
                        & " AND MED_COST_DATE >= @MED_COST_DATE_SINCE" _
                        & " ORDER BY MED_COST_DATE, SERIAL_NO")
            db.setParamDa("@PATIENT_NO", DbType.String)
            db.setParamDa("@MED_COST_DATE_SINCE", DbType.Date)
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' Parsed after chkParam accepted the same string, so the value set here is the date
            ' the check saw.
            db.setValDa("@MED_COST_DATE_SINCE", DateTime.Parse(pMedCostDateSince))
            db.execQueryDa(da)
        Catch ex As Exception
            Throw
        End Try

        Return da
    End Function
#End Region

#Region "getMedCostDetailsBetween"

    ' 医療費明細情報を取得：１患者分：日付範囲
    Public Function getMedCostDetailsBetween(pPatientNo As String _
                        , pMedCostDateSince As String _
                        , pMedCostDateUntil As String) _
                        As ArrayList
        Try
            ' Wrapper for the range read; it creates the clsDB, and the overload it calls decides
            ' how blank bounds are handled.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsBetween(db, pPatientNo, pMedCostDateSince, pMedCostDateUntil)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMedCostDetailsBetween(db As clsDB _
                        , pPatientNo As String _
                        , pMedCostDateSince As String _
                        , pMedCostDateUntil As String) _
                        As ArrayList
        Dim lst As ArrayList = Nothing
        Dim retCnt As Long = 0

        Try
            lst = New ArrayList
            ' A blank until turns this into a since-only read, which itself turns into the
            ' patient-wide read when since is blank too. For example, ('P', '', '') ends in
            ' getMedCostDetailsPatient, ('P', valid, '') ends in getMedCostDetailsSince, and ('P',
            ' '', valid) fails the three-argument chkParam and returns Nothing, because only the
            ' until side has a fallback.
            Select Case True
                Case String.IsNullOrWhiteSpace(pMedCostDateUntil)
                    ' The since value is passed on unchecked; getMedCostDetailsSince applies its
                    ' own blank and validity rules to it.
                    Return getMedCostDetailsSince(db, pPatientNo, pMedCostDateSince)
                Case Not chkParam(pPatientNo, pMedCostDateSince, pMedCostDateUntil)
                    Return Nothing
            End Select

            ' BETWEEN includes both ends, so rows dated on the since day and on the until day are
            ' both returned. A since later than the until returns an empty list rather than
            ' Nothing, because chkParam does not order the two dates.
            db.setSQL("SELECT" _
                            & " PATIENT_NO" _
                            & ", MED_COST_DATE" _
                            & ", SERIAL_NO" _
                            & ", DEPT_CD" _
                            & ", MNG_NO" _
                            & ", MED_COST01" _
                            & ", MED_COST02" _
                            & ", MED_COST03" _
                            & ", MED_COST04" _
                            & ", MED_COST05" _
                            & ", MED_COST06" _
                            & ", MED_COST07" _
                            & ", MED_COST08" _
                            & ", MED_COST09" _
                            & ", MED_COST10" _
                            & ", MED_COST11" _
                            & ", MED_COST12" _
                            & ", MED_COST13" _
                            & ", MED_COST14" _
                            & ", MED_COST15" _
                            & ", MED_COST16" _
                            & ", MED_COST17" _
                            & ", MED_COST18" _
                            & ", MED_COST19" _
                            & ", MED_COST20" _
                            & ", MED_COST21" _
                            & ", MED_COST22" _
                            & ", MED_COST23" _
                            & ", MED_COST24" _
                            & ", MED_COST25" _
                            & ", MED_COST26" _
                            & ", MED_COST27" _
                            & ", MED_COST28" _
                            & ", MED_COST29" _
                            & ", MED_COST30" _
                            & ", MED_COST31" _
                            & ", MED_COST32" _
                            & ", MED_COST33" _
                            & ", MED_COST34" _
                            & ", MED_COST35" _
                            & ", MED_COST36" _
                            & ", MED_COST37" _
                            & ", MED_COST38" _
                            & ", MED_COST39" _
                            & ", MED_COST40" _
                            & ", MED_COST41" _
                            & ", MED_COST42" _
                            & ", MED_COST43" _
                            & ", MED_COST44" _
                            & ", MED_COST45" _
                            & ", OTHER_DEPT_INFO" _
                            & ", DATA_CAPTURE_DT" _
                            & ", NEW_REG_DT" _
                            & ", LASTUPDUSER_CD" _
                            & ", LASTUPD_DT" _
                        & " FROM LORRIRIA_MED_COST_DETAILS" _
                        & " WHERE PATIENT_NO = @PATIENT_NO" _
                        & " AND MED_COST_DATE BETWEEN @MED_COST_DATE_SINCE AND @MED_COST_DATE_UNTIL" _
                        & " ORDER BY MED_COST_DATE, SERIAL_NO")
            db.setParam("@PATIENT_NO", DbType.String)
            db.setParam("@MED_COST_DATE_SINCE", DbType.Date)
            db.setParam("@MED_COST_DATE_UNTIL", DbType.Date)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@MED_COST_DATE_SINCE", DateTime.Parse(pMedCostDateSince))
            ' Both bounds are parsed from strings that chkParam has already accepted, so neither
            ' Parse call rejects them here.
            db.setVal("@MED_COST_DATE_UNTIL", DateTime.Parse(pMedCostDateUntil))
            retCnt = db.execQuery(GetType(datLORRIRIA_MED_COST_DETAILS_OneRec), lst)
        Catch ex As Exception
            Throw
        End Try

        ' An empty list here means the checks passed but no row fell inside the range.
        Return lst
    End Function

    Public Function getMedCostDetailsBetweenDa(pPatientNo As String _
                        , pMedCostDateSince As String _
                        , pMedCostDateUntil As String) _
                        As DataTable
        Try
            ' Creates and disposes the clsDB for the DataTable form of the range read.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsBetweenDa(db, pPatientNo, pMedCostDateSince, pMedCostDateUntil)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMedCostDetailsBetweenDa(db As clsDB _
                        , pPatientNo As String _
                        , pMedCostDateSince As String _
                        , pMedCostDateUntil As String) _
                        As DataTable
        Dim da As DataTable = Nothing

        Try
            da = New DataTable
            ' Same case order as the list form. A blank until goes to getMedCostDetailsSinceDa,
            ' which goes on to the patient-wide table when since is also blank.
            Select Case True
                Case String.IsNullOrWhiteSpace(pMedCostDateUntil)
                    Return getMedCostDetailsSinceDa(db, pPatientNo, pMedCostDateSince)
                Case Not chkParam(pPatientNo, pMedCostDateSince, pMedCostDateUntil)
                    ' The empty clone comes from the plain patient-wide table, so its columns
                    ' match those of the BETWEEN query below.
                    Return getMedCostDetailsPatientDa(db, pPatientNo).Clone
            End Select

            ' Identical filter and ordering to the list form, sent through the Da call family.
            db.setSQLDa("SELECT" _
                            & " PATIENT_NO" _
                            & ", MED_COST_DATE" _
                            & ", SERIAL_NO" _
                            & ", DEPT_CD" _
                            & ", MNG_NO" _
                            & ", MED_COST01" _
                            & ", MED_COST02" _
                            & ", MED_COST03" _
                            & ", MED_COST04" _
                            & ", MED_COST05" _
                            & ", MED_COST06" _
                            & ", MED_COST07" _
                            & ", MED_COST08" _
                            & ", MED_COST09" _
                            & ", MED_COST10" _
                            & ", MED_COST11" _
                            & ", MED_COST12" _
                            & ", MED_COST13" _
                            & ", MED_COST14" _
                            & ", MED_COST15" _
                            & ", MED_COST16" _
                            & ", MED_COST17" _
                            & ", MED_COST18" _
                            & ", MED_COST19" _
                            & ", MED_COST20" _
                            & ", MED_COST21" _
                            & ", MED_COST22" _
                            & ", MED_COST23" _
                            & ", MED_COST24" _
                            & ", MED_COST25" _
                            & ", MED_COST26" _
                            & ", MED_COST27" _
                            & ", MED_COST28" _
                            & ", MED_COST29" _
                            & ", MED_COST30" _
                            & ", MED_COST31" _
                            & ", MED_COST32" _
                            & ", MED_COST33" _
                            & ", MED_COST34" _
                            & ", MED_COST35" _
                            & ", MED_COST36" _
                            & ", MED_COST37" _
                            & ", MED_COST38" _
                            & ", MED_COST39" _
                            & ", MED_COST40" _
                            & ", MED_COST41" _
                            & ", MED_COST42" _
                            & ", MED_COST43" _
                            & ", MED_COST44" _
                            & ", MED_COST45" _
                            & ", OTHER_DEPT_INFO" _
                            & ", DATA_CAPTURE_DT" _
                            & ", NEW_REG_DT" _
                            & ", LASTUPDUSER_CD" _
                            & ", LASTUPD_DT" _
                        & " FROM LORRIRIA_MED_COST_DETAILS" _
                        & " WHERE PATIENT_NO = @PATIENT_NO" _
                        & " AND MED_COST_DATE BETWEEN @MED_COST_DATE_SINCE AND @MED_COST_DATE_UNTIL" _
                        & " ORDER BY MED_COST_DATE, SERIAL_NO")
            db.setParamDa("@PATIENT_NO", DbType.String)
            db.setParamDa("@MED_COST_DATE_SINCE", DbType.Date)
            db.setParamDa("@MED_COST_DATE_UNTIL", DbType.Date)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@MED_COST_DATE_SINCE", DateTime.Parse(pMedCostDateSince))
            ' The until value becomes a Date-typed parameter like the since value; the inclusive
            ' BETWEEN applies to both.
            db.setValDa("@MED_COST_DATE_UNTIL", DateTime.Parse(pMedCostDateUntil))
            db.execQueryDa(da)
        Catch ex As Exception
            Throw
        End Try

        Return da
    End Function
#End Region

#End Region

    ' Gets one or less record.
#Region "単一データ取得関数 getClssNameWorkitemOneRec"

#Region "getMedCostDetailsOneRec"

    ' 医療費明細情報を取得：１データ
    Public Function getMedCostDetailsOneRec(pPatientNo As String _
                        , pMedCostDate As String _
                        , pSerialNo As Integer) _
                        As datLORRIRIA_MED_COST_DETAILS_OneRec
        Try
            ' Opens its own clsDB for the single-record read and disposes it after the record, or
            ' Nothing, is returned.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsOneRec(db, pPatientNo, pMedCostDate, pSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Looks up one row by the full key of patient number, cost date and serial number. It returns
    ''' the record, or Nothing when the check fails or no row matches.
    ''' </summary>
    Public Function getMedCostDetailsOneRec(db As clsDB _
                        , pPatientNo As String _
                        , pMedCostDate As String _
                        , pSerialNo As Integer _
                        ) As datLORRIRIA_MED_COST_DETAILS_OneRec
        Dim rec As datLORRIRIA_MED_COST_DETAILS_OneRec = Nothing
        Dim lst As ArrayList = Nothing

        Dim retCnt As Long = 0

        Try
            ' The inner Try only rethrows. The outer Finally runs on every exit, including the
            ' early Return Nothing and any exception, and clears lst; rec keeps its own reference
            ' to the element it took.
            Try
                lst = New ArrayList
                ' A failed check returns Nothing, the same value as a valid key with no row, so
                ' callers cannot tell the two apart from the result alone.
                If Not chkParam(pPatientNo, pMedCostDate, pSerialNo) Then Return Nothing

                ' Filters on all three key columns by equality, with no ORDER BY. If more than one
                ' row matched, the database decides which one comes first in lst.
                db.setSQL("SELECT" _
                            & " PATIENT_NO" _
                            & ", MED_COST_DATE" _
                            & ", SERIAL_NO" _
                            & ", DEPT_CD" _
                            & ", MNG_NO" _
                            & ", MED_COST01" _
                            & ", MED_COST02" _
                            & ", MED_COST03" _
                            & ", MED_COST04" _
                            & ", MED_COST05" _
                            & ", MED_COST06" _
                            & ", MED_COST07" _
                            & ", MED_COST08" _
                            & ", MED_COST09" _
                            & ", MED_COST10" _
                            & ", MED_COST11" _
                            & ", MED_COST12" _
                            & ", MED_COST13" _
                            & ", MED_COST14" _
                            & ", MED_COST15" _
                            & ", MED_COST16" _
                            & ", MED_COST17" _
                            & ", MED_COST18" _
                            & ", MED_COST19" _
                            & ", MED_COST20" _
                            & ", MED_COST21" _
                            & ", MED_COST22" _
                            & ", MED_COST23" _
                            & ", MED_COST24" _
                            & ", MED_COST25" _
                            & ", MED_COST26" _
                            & ", MED_COST27" _
                            & ", MED_COST28" _
                            & ", MED_COST29" _
                            & ", MED_COST30" _
                            & ", MED_COST31" _
                            & ", MED_COST32" _
                            & ", MED_COST33" _
                            & ", MED_COST34" _
                            & ", MED_COST35" _
                            & ", MED_COST36" _
                            & ", MED_COST37" _
                            & ", MED_COST38" _
                            & ", MED_COST39" _
                            & ", MED_COST40" _
                            & ", MED_COST41" _
                            & ", MED_COST42" _
                            & ", MED_COST43" _
                            & ", MED_COST44" _
                            & ", MED_COST45" _
                            & ", OTHER_DEPT_INFO" _
                            & ", DATA_CAPTURE_DT" _
                            & ", NEW_REG_DT" _
                            & ", LASTUPDUSER_CD" _
                            & ", LASTUPD_DT" _
                        & " FROM LORRIRIA_MED_COST_DETAILS" _
                        & " WHERE PATIENT_NO = @PATIENT_NO" _
                        & " AND MED_COST_DATE = @MED_COST_DATE" _
                        & " AND SERIAL_NO = @SERIAL_NO")
                db.setParam("@PATIENT_NO", DbType.String)
                db.setParam("@MED_COST_DATE", DbType.Date)
                db.setParam("@SERIAL_NO", DbType.Int32)
                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@MED_COST_DATE", DateTime.Parse(pMedCostDate))
                db.setVal("@SERIAL_NO", pSerialNo)
                retCnt = db.execQuery(GetType(datLORRIRIA_MED_COST_DETAILS_OneRec), lst)
                ' retCnt, the value execQuery returns, decides whether lst(0) is read. Any further
                ' elements in lst are ignored.
                If retCnt > 0 Then
                    ' DirectCast succeeds because execQuery was asked above to build
                    ' datLORRIRIA_MED_COST_DETAILS_OneRec instances.
                    rec = DirectCast(lst(0), datLORRIRIA_MED_COST_DETAILS_OneRec)
                Else
                    rec = Nothing
                End If
            Catch ex As Exception
                Throw
            End Try
        Finally
            lst = Nothing
        End Try

        ' Returned after the Finally has cleared lst; the record is unaffected because rec holds
        ' its own reference.
        Return rec
    End Function

    Public Function getMedCostDetailsOneRecDa(pPatientNo As String _
                        , pMedCostDate As String _
                        , pSerialNo As Integer) _
                        As DataTable
        Try
            ' Owns the clsDB for the DataTable form of the single-record read.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsOneRecDa(db, pPatientNo, pMedCostDate, pSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns a DataTable with at most the rows matching the full key, or an empty table of the
    ''' same columns when the check fails.
    ''' </summary>
    Public Function getMedCostDetailsOneRecDa(db As clsDB _
                        , pPatientNo As String _
                        , pMedCostDate As String _
                        , pSerialNo As Integer _
                        ) As DataTable
        Dim da As DataTable = Nothing

        Try
            da = New DataTable
            ' A failed check, such as serial number 0 or an unparseable date, returns an empty
            ' clone of the patient-wide table rather than Nothing. The patient-wide query behind
            ' the clone still runs with pPatientNo, even when the patient number is the part that
            ' failed.
            If Not chkParam(pPatientNo, pMedCostDate, pSerialNo) Then Return getMedCostDetailsPatientDa(db, pPatientNo).Clone

            ' Same key filter as the list form. Without an ORDER BY, the row order in the table is
            ' up to the database when more than one row matches.
            db.setSQLDa("SELECT" _
                            & " PATIENT_NO" _
                            & ", MED_COST_DATE" _
                            & ", SERIAL_NO" _
                            & ", DEPT_CD" _
                            & ", MNG_NO" _
                            & ", MED_COST01" _
                            & ", MED_COST02" _
                            & ", MED_COST03" _
                            & ", MED_COST04" _
                            & ", MED_COST05" _
                            & ", MED_COST06" _
                            & ", MED_COST07" _
                            & ", MED_COST08" _
                            & ", MED_COST09" _
                            & ", MED_COST10" _
                            & ", MED_COST11" _
                            & ", MED_COST12" _
                            & ", MED_COST13" _
                            & ", MED_COST14" _
                            & ", MED_COST15" _
                            & ", MED_COST16" _
                            & ", MED_COST17" _
                            & ", MED_COST18" _
                            & ", MED_COST19" _
                            & ", MED_COST20" _
                            & ", MED_COST21" _
                            & ", MED_COST22" _
                            & ", MED_COST23" _
                            & ", MED_COST24" _
                            & ", MED_COST25" _
                            & ", MED_COST26" _
                            & ", MED_COST27" _
                            & ", MED_COST28" _
                            & ", MED_COST29" _
                            & ", MED_COST30" _
                            & ", MED_COST31" _
                            & ", MED_COST32" _
                            & ", MED_COST33" _
                            & ", MED_COST34" _
                            & ", MED_COST35" _
                            & ", MED_COST36" _
                            & ", MED_COST37" _
                            & ", MED_COST38" _
                            & ", MED_COST39" _
                            & ", MED_COST40" _
                            & ", MED_COST41" _
                            & ", MED_COST42" _
                            & ", MED_COST43" _
                            & ", MED_COST44" _
                            & ", MED_COST45" _
                            & ", OTHER_DEPT_INFO" _
                            & ", DATA_CAPTURE_DT" _
                            & ", NEW_REG_DT" _
                            & ", LASTUPDUSER_CD" _
                            & ", LASTUPD_DT" _
                        & " FROM LORRIRIA_MED_COST_DETAILS" _
                        & " WHERE PATIENT_NO = @PATIENT_NO" _
                        & " AND MED_COST_DATE = @MED_COST_DATE" _
                        & " AND SERIAL_NO = @SERIAL_NO")
            db.setParamDa("@PATIENT_NO", DbType.String)
            db.setParamDa("@MED_COST_DATE", DbType.Date)
            db.setParamDa("@SERIAL_NO", DbType.Int32)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@MED_COST_DATE", DateTime.Parse(pMedCostDate))
            db.setValDa("@SERIAL_NO", pSerialNo)
            ' da is filled in place; zero rows means no row has this key.
            db.execQueryDa(da)
        Catch ex As Exception
            Throw
        End Try

        Return da
    End Function
#End Region

#End Region

#Region "複数データ取得関数 getClssNamePlus"

#Region "getMedCostDetailsPlusPatient"

    ' 医療費明細情報を取得：外部キー結合：１患者分
    Public Function getMedCostDetailsPlusPatient(pPatientNo As String) As ArrayList
        Try
            ' Owns the clsDB for the joined patient-wide read.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsPlusPatient(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec items. They carry the two department name
    ''' columns in addition to the detail columns.
    ''' </summary>
    Public Function getMedCostDetailsPlusPatient(db As clsDB, pPatientNo As String) As ArrayList
        Dim lst As ArrayList = Nothing
        Dim retCnt As Long = 0

        Try
            lst = New ArrayList
            ' Same rule as the plain patient read: a blank patient number returns Nothing, and a
            ' valid one with no rows returns an empty list.
            If Not chkParam(pPatientNo) Then Return Nothing

            ' LEFT JOIN keeps every detail row of the patient even when DEPT_CD has no MTM_DEPT
            ' row; DEPT_NM and DEPT_RNM then come back as NULL. If MTM_DEPT held more than one row
            ' for a DEPT_CD, the detail row would appear once per match. The A. and B. prefixes
            ' are required because both tables have a DEPT_CD column.
            db.setSQL("SELECT" _
                            & " A.PATIENT_NO" _
                            & ", A.MED_COST_DATE" _
                            & ", A.SERIAL_NO" _
                            & ", A.DEPT_CD" _
                            & ", A.MNG_NO" _
                            & ", A.MED_COST01" _
                            & ", A.MED_COST02" _
                            & ", A.MED_COST03" _
                            & ", A.MED_COST04" _
                            & ", A.MED_COST05" _
                            & ", A.MED_COST06" _
                            & ", A.MED_COST07" _
                            & ", A.MED_COST08" _
                            & ", A.MED_COST09" _
                            & ", A.MED_COST10" _
                            & ", A.MED_COST11" _
                            & ", A.MED_COST12" _
                            & ", A.MED_COST13" _
                            & ", A.MED_COST14" _
                            & ", A.MED_COST15" _
                            & ", A.MED_COST16" _
                            & ", A.MED_COST17" _
                            & ", A.MED_COST18" _
                            & ", A.MED_COST19" _
                            & ", A.MED_COST20" _
                            & ", A.MED_COST21" _
                            & ", A.MED_COST22" _
                            & ", A.MED_COST23" _
                            & ", A.MED_COST24" _
                            & ", A.MED_COST25" _
                            & ", A.MED_COST26" _
                            & ", A.MED_COST27" _
                            & ", A.MED_COST28" _
                            & ", A.MED_COST29" _
                            & ", A.MED_COST30" _
                            & ", A.MED_COST31" _
                            & ", A.MED_COST32" _
                            & ", A.MED_COST33" _
                            & ", A.MED_COST34" _
                            & ", A.MED_COST35" _
                            & ", A.MED_COST36" _
                            & ", A.MED_COST37" _
                            & ", A.MED_COST38" _
                            & ", A.MED_COST39" _
                            & ", A.MED_COST40" _
                            & ", A.MED_COST41" _
                            & ", A.MED_COST42" _
                            & ", A.MED_COST43" _
                            & ", A.MED_COST44" _
                            & ", A.MED_COST45" _
                            & ", A.OTHER_DEPT_INFO" _
                            & ", A.DATA_CAPTURE_DT" _
                            & ", A.NEW_REG_DT" _
                            & ", A.LASTUPDUSER_CD" _
                            & ", A.LASTUPD_DT" _
                            & ", B.DEPT_NM" _
                            & ", B.DEPT_RNM" _
                        & " FROM LORRIRIA_MED_COST_DETAILS AS A LEFT JOIN MTM_DEPT AS B" _
                        & " ON A.DEPT_CD = B.DEPT_CD" _
                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                        & " ORDER BY A.MED_COST_DATE, A.SERIAL_NO")
            db.setParam("@PATIENT_NO", DbType.String)
            db.setVal("@PATIENT_NO", pPatientNo)
            ' Items are datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec. To write one back, pass it to
            ' the PLUS overload of execInsMedCostDetailsOneRec, which turns it into the plain
            ' record first.
            retCnt = db.execQuery(GetType(datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec), lst)
        Catch ex As Exception
            Throw
        End Try

        Return lst
    End Function

    Public Function getMedCostDetailsPlusPatientDa(pPatientNo As String) As DataTable
        Try
            ' Opens and disposes its own clsDB around the joined DataTable read.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsPlusPatientDa(db, pPatientNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Like getMedCostDetailsPatientDa, this read has no chkParam call and sends pPatientNo as
    ''' given. The other PLUS DataTable reads clone its result for their failed-check case, so their
    ''' empty tables still carry DEPT_NM and DEPT_RNM.
    ''' </summary>
    Public Function getMedCostDetailsPlusPatientDa(db As clsDB, pPatientNo As String) As DataTable
        Dim da As DataTable = Nothing

        Try
            da = New DataTable
            ' Fifty-seven columns: the fifty-five detail columns plus the two department name
            ' columns from the joined table.
            db.setSQLDa("SELECT" _
                            & " A.PATIENT_NO" _
                            & ", A.MED_COST_DATE" _
                            & ", A.SERIAL_NO" _
                            & ", A.DEPT_CD" _
                            & ", A.MNG_NO" _
                            & ", A.MED_COST01" _
                            & ", A.MED_COST02" _
                            & ", A.MED_COST03" _
                            & ", A.MED_COST04" _
                            & ", A.MED_COST05" _
                            & ", A.MED_COST06" _
                            & ", A.MED_COST07" _
                            & ", A.MED_COST08" _
                            & ", A.MED_COST09" _
                            & ", A.MED_COST10" _
                            & ", A.MED_COST11" _
                            & ", A.MED_COST12" _
                            & ", A.MED_COST13" _
                            & ", A.MED_COST14" _
                            & ", A.MED_COST15" _
                            & ", A.MED_COST16" _
                            & ", A.MED_COST17" _
                            & ", A.MED_COST18" _
                            & ", A.MED_COST19" _
                            & ", A.MED_COST20" _
                            & ", A.MED_COST21" _
                            & ", A.MED_COST22" _
                            & ", A.MED_COST23" _
                            & ", A.MED_COST24" _
                            & ", A.MED_COST25" _
                            & ", A.MED_COST26" _
                            & ", A.MED_COST27" _
                            & ", A.MED_COST28" _
                            & ", A.MED_COST29" _
                            & ", A.MED_COST30" _
                            & ", A.MED_COST31" _
                            & ", A.MED_COST32" _
                            & ", A.MED_COST33" _
                            & ", A.MED_COST34" _
                            & ", A.MED_COST35" _
                            & ", A.MED_COST36" _
                            & ", A.MED_COST37" _
                            & ", A.MED_COST38" _
                            & ", A.MED_COST39" _
                            & ", A.MED_COST40" _
                            & ", A.MED_COST41" _
                            & ", A.MED_COST42" _
                            & ", A.MED_COST43" _
                            & ", A.MED_COST44" _
                            & ", A.MED_COST45" _
                            & ", A.OTHER_DEPT_INFO" _
                            & ", A.DATA_CAPTURE_DT" _
                            & ", A.NEW_REG_DT" _
                            & ", A.LASTUPDUSER_CD" _
                            & ", A.LASTUPD_DT" _
                            & ", B.DEPT_NM" _
                            & ", B.DEPT_RNM" _
                        & " FROM LORRIRIA_MED_COST_DETAILS AS A LEFT JOIN MTM_DEPT AS B" _
                        & " ON A.DEPT_CD = B.DEPT_CD" _
                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                        & " ORDER BY A.MED_COST_DATE, A.SERIAL_NO")
            db.setParamDa("@PATIENT_NO", DbType.String)
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' da receives one row per joined detail row, in date and then serial number order.
            db.execQueryDa(da)
        Catch ex As Exception
            Throw
        End Try

        Return da
    End Function
#End Region

#Region "getMedCostDetailsPlusSince"

    ' 医療費明細情報を取得：外部キー結合：１患者分：開始日以降
    Public Function getMedCostDetailsPlusSince(pPatientNo As String, pMedCostDateSince As String) As ArrayList
        Try
            ' Wrapper for the joined since read; all argument rules live in the overload it calls.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsPlusSince(db, pPatientNo, pMedCostDateSince)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMedCostDetailsPlusSince(db As clsDB, pPatientNo As String, pMedCostDateSince As String) As ArrayList
        Dim lst As ArrayList = Nothing
        Dim retCnt As Long = 0

        Try
            lst = New ArrayList
            ' Same decision order as getMedCostDetailsSince: a blank since goes to the joined
            ' patient-wide read, an invalid combination returns Nothing, and anything else runs
            ' the query below.
            Select Case True
                Case String.IsNullOrWhiteSpace(pMedCostDateSince)
                    ' Stays within the PLUS reads, so the list still holds PLUS record instances
                    ' when the since date is blank.
                    Return getMedCostDetailsPlusPatient(db, pPatientNo)
                Case Not chkParam(pPatientNo, pMedCostDateSince)
                    Return Nothing
            End Select

            ' Adds the >= since filter on A.MED_COST_DATE to the joined query; rows on the since
            ' date are included.
            db.setSQL("SELECT" _
                            & " A.PATIENT_NO" _
                            & ", A.MED_COST_DATE" _
                            & ", A.SERIAL_NO" _
                            & ", A.DEPT_CD" _
                            & ", A.MNG_NO" _
                            & ", A.MED_COST01" _
                            & ", A.MED_COST02" _
                            & ", A.MED_COST03" _
                            & ", A.MED_COST04" _
                            & ", A.MED_COST05" _
                            & ", A.MED_COST06" _
                            & ", A.MED_COST07" _
                            & ", A.MED_COST08" _
                            & ", A.MED_COST09" _
                            & ", A.MED_COST10" _
                            & ", A.MED_COST11" _
                            & ", A.MED_COST12" _
                            & ", A.MED_COST13" _
                            & ", A.MED_COST14" _
                            & ", A.MED_COST15" _
                            & ", A.MED_COST16" _
                            & ", A.MED_COST17" _
                            & ", A.MED_COST18" _
                            & ", A.MED_COST19" _
                            & ", A.MED_COST20" _
                            & ", A.MED_COST21" _
                            & ", A.MED_COST22" _
                            & ", A.MED_COST23" _
                            & ", A.MED_COST24" _
                            & ", A.MED_COST25" _
                            & ", A.MED_COST26" _
                            & ", A.MED_COST27" _
                            & ", A.MED_COST28" _
                            & ", A.MED_COST29" _
                            & ", A.MED_COST30" _
                            & ", A.MED_COST31" _
                            & ", A.MED_COST32" _
                            & ", A.MED_COST33" _
                            & ", A.MED_COST34" _
                            & ", A.MED_COST35" _
                            & ", A.MED_COST36" _
                            & ", A.MED_COST37" _
                            & ", A.MED_COST38" _
                            & ", A.MED_COST39" _
                            & ", A.MED_COST40" _
                            & ", A.MED_COST41" _
                            & ", A.MED_COST42" _
                            & ", A.MED_COST43" _
                            & ", A.MED_COST44" _
                            & ", A.MED_COST45" _
                            & ", A.OTHER_DEPT_INFO" _
                            & ", A.DATA_CAPTURE_DT" _
                            & ", A.NEW_REG_DT" _
                            & ", A.LASTUPDUSER_CD" _
                            & ", A.LASTUPD_DT" _
                            & ", B.DEPT_NM" _
                            & ", B.DEPT_RNM" _
                        & " FROM LORRIRIA_MED_COST_DETAILS AS A LEFT JOIN MTM_DEPT AS B" _
                        & " ON A.DEPT_CD = B.DEPT_CD" _
                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                        & " AND A.MED_COST_DATE >= @MED_COST_DATE_SINCE" _
                        & " ORDER BY A.MED_COST_DATE, A.SERIAL_NO")
            db.setParam("@PATIENT_NO", DbType.String)
            db.setParam("@MED_COST_DATE_SINCE", DbType.Date)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@MED_COST_DATE_SINCE", DateTime.Parse(pMedCostDateSince))
            ' Builds PLUS record instances, matching the type returned by the blank-since path.
            retCnt = db.execQuery(GetType(datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec), lst)
        Catch ex As Exception
            Throw
        End Try

        Return lst
    End Function

    Public Function getMedCostDetailsPlusSinceDa(pPatientNo As String, pMedCostDateSince As String) As DataTable
        Try
            ' Creates and disposes the clsDB for the joined since read in DataTable form.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsPlusSinceDa(db, pPatientNo, pMedCostDateSince)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMedCostDetailsPlusSinceDa(db As clsDB, pPatientNo As String, pMedCostDateSince As String) As DataTable
        Dim da As DataTable = Nothing

        Try
            da = New DataTable
            ' Every branch returns a table. The blank case returns the full joined patient table,
            ' and the invalid case returns an empty clone of it.
            Select Case True
                Case String.IsNullOrWhiteSpace(pMedCostDateSince)
                    Return getMedCostDetailsPlusPatientDa(db, pPatientNo)
                Case Not chkParam(pPatientNo, pMedCostDateSince)
                    ' Cloning the PLUS patient table rather than the plain one keeps DEPT_NM and
                    ' DEPT_RNM in the empty result, so the columns match the query below.
                    Return getMedCostDetailsPlusPatientDa(db, pPatientNo).Clone
            End Select

            ' Same joined SELECT as the list form, with the since filter and the date and serial
            ' ordering.
            db.setSQLDa("SELECT" _
                            & " A.PATIENT_NO" _
                            & ", A.MED_COST_DATE" _
                            & ", A.SERIAL_NO" _
                            & ", A.DEPT_CD" _
                            & ", A.MNG_NO" _
                            & ", A.MED_COST01" _
                            & ", A.MED_COST02" _
                            & ", A.MED_COST03" _
                            & ", A.MED_COST04" _
                            & ", A.MED_COST05" _
                            & ", A.MED_COST06" _
                            & ", A.MED_COST07" _
                            & ", A.MED_COST08" _
                            & ", A.MED_COST09" _
                            & ", A.MED_COST10" _
                            & ", A.MED_COST11" _
                            & ", A.MED_COST12" _
                            & ", A.MED_COST13" _
                            & ", A.MED_COST14" _
                            & ", A.MED_COST15" _
                            & ", A.MED_COST16" _
                            & ", A.MED_COST17" _
                            & ", A.MED_COST18" _
                            & ", A.MED_COST19" _
                            & ", A.MED_COST20" _
                            & ", A.MED_COST21" _
                            & ", A.MED_COST22" _
                            & ", A.MED_COST23" _
                            & ", A.MED_COST24" _
                            & ", A.MED_COST25" _
                            & ", A.MED_COST26" _
                            & ", A.MED_COST27" _
                            & ", A.MED_COST28" _
                            & ", A.MED_COST29" _
                            & ", A.MED_COST30" _
                            & ", A.MED_COST31" _
                            & ", A.MED_COST32" _
                            & ", A.MED_COST33" _
                            & ", A.MED_COST34" _
                            & ", A.MED_COST35" _
                            & ", A.MED_COST36" _
                            & ", A.MED_COST37" _
                            & ", A.MED_COST38" _
                            & ", A.MED_COST39" _
                            & ", A.MED_COST40" _
                            & ", A.MED_COST41" _
                            & ", A.MED_COST42" _
                            & ", A.MED_COST43" _
                            & ", A.MED_COST44" _
                            & ", A.MED_COST45" _
                            & ", A.OTHER_DEPT_INFO" _
                            & ", A.DATA_CAPTURE_DT" _
                            & ", A.NEW_REG_DT" _
                            & ", A.LASTUPDUSER_CD" _
                            & ", A.LASTUPD_DT" _
                            & ", B.DEPT_NM" _
                            & ", B.DEPT_RNM" _
                        & " FROM LORRIRIA_MED_COST_DETAILS AS A LEFT JOIN MTM_DEPT AS B" _
                        & " ON A.DEPT_CD = B.DEPT_CD" _
                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                        & " AND A.MED_COST_DATE >= @MED_COST_DATE_SINCE" _
                        & " ORDER BY A.MED_COST_DATE, A.SERIAL_NO")
            db.setParamDa("@PATIENT_NO", DbType.String)
            db.setParamDa("@MED_COST_DATE_SINCE", DbType.Date)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@MED_COST_DATE_SINCE", DateTime.Parse(pMedCostDateSince))
            db.execQueryDa(da)
        Catch ex As Exception
            Throw
        End Try

        Return da
    End Function
#End Region

#Region "getMedCostDetailsPlusBetween"

    ' 医療費明細情報を取得：外部キー結合：１患者分：日付範囲
    Public Function getMedCostDetailsPlusBetween(pPatientNo As String _
                        , pMedCostDateSince As String _
                        , pMedCostDateUntil As String) _
                        As ArrayList
        Try
            ' Owns the clsDB for the joined range read.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsPlusBetween(db, pPatientNo, pMedCostDateSince, pMedCostDateUntil)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMedCostDetailsPlusBetween(db As clsDB _
                        , pPatientNo As String _
                        , pMedCostDateSince As String _
                        , pMedCostDateUntil As String) _
                        As ArrayList
        Dim lst As ArrayList = Nothing
        Dim retCnt As Long = 0

        Try
            lst = New ArrayList
            ' A blank until passes the call on to getMedCostDetailsPlusSince, which in turn goes
            ' to the joined patient read when since is blank too. A blank since with a valid until
            ' fails the check and returns Nothing.
            Select Case True
                Case String.IsNullOrWhiteSpace(pMedCostDateUntil)
                    Return getMedCostDetailsPlusSince(db, pPatientNo, pMedCostDateSince)
                Case Not chkParam(pPatientNo, pMedCostDateSince, pMedCostDateUntil)
                    Return Nothing
            End Select

            ' Inclusive BETWEEN on A.MED_COST_DATE; as with the plain range read, a reversed range
            ' gives an empty list, not Nothing.
            db.setSQL("SELECT" _
                            & " A.PATIENT_NO" _
                            & ", A.MED_COST_DATE" _
                            & ", A.SERIAL_NO" _
                            & ", A.DEPT_CD" _
                            & ", A.MNG_NO" _
                            & ", A.MED_COST01" _
                            & ", A.MED_COST02" _
                            & ", A.MED_COST03" _
                            & ", A.MED_COST04" _
                            & ", A.MED_COST05" _
                            & ", A.MED_COST06" _
                            & ", A.MED_COST07" _
                            & ", A.MED_COST08" _
                            & ", A.MED_COST09" _
                            & ", A.MED_COST10" _
                            & ", A.MED_COST11" _
                            & ", A.MED_COST12" _
                            & ", A.MED_COST13" _
                            & ", A.MED_COST14" _
                            & ", A.MED_COST15" _
                            & ", A.MED_COST16" _
                            & ", A.MED_COST17" _
                            & ", A.MED_COST18" _
                            & ", A.MED_COST19" _
                            & ", A.MED_COST20" _
                            & ", A.MED_COST21" _
                            & ", A.MED_COST22" _
                            & ", A.MED_COST23" _
                            & ", A.MED_COST24" _
                            & ", A.MED_COST25" _
                            & ", A.MED_COST26" _
                            & ", A.MED_COST27" _
                            & ", A.MED_COST28" _
                            & ", A.MED_COST29" _
                            & ", A.MED_COST30" _
                            & ", A.MED_COST31" _
                            & ", A.MED_COST32" _
                            & ", A.MED_COST33" _
                            & ", A.MED_COST34" _
                            & ", A.MED_COST35" _
                            & ", A.MED_COST36" _
                            & ", A.MED_COST37" _
                            & ", A.MED_COST38" _
                            & ", A.MED_COST39" _
                            & ", A.MED_COST40" _
                            & ", A.MED_COST41" _
                            & ", A.MED_COST42" _
                            & ", A.MED_COST43" _
                            & ", A.MED_COST44" _
                            & ", A.MED_COST45" _
                            & ", A.OTHER_DEPT_INFO" _
                            & ", A.DATA_CAPTURE_DT" _
                            & ", A.NEW_REG_DT" _
                            & ", A.LASTUPDUSER_CD" _
                            & ", A.LASTUPD_DT" _
                            & ", B.DEPT_NM" _
                            & ", B.DEPT_RNM" _
                        & " FROM LORRIRIA_MED_COST_DETAILS AS A LEFT JOIN MTM_DEPT AS B" _
                        & " ON A.DEPT_CD = B.DEPT_CD" _
                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                        & " AND A.MED_COST_DATE BETWEEN @MED_COST_DATE_SINCE AND @MED_COST_DATE_UNTIL" _
                        & " ORDER BY A.MED_COST_DATE, A.SERIAL_NO")
            db.setParam("@PATIENT_NO", DbType.String)
            db.setParam("@MED_COST_DATE_SINCE", DbType.Date)
            db.setParam("@MED_COST_DATE_UNTIL", DbType.Date)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@MED_COST_DATE_SINCE", DateTime.Parse(pMedCostDateSince))
            db.setVal("@MED_COST_DATE_UNTIL", DateTime.Parse(pMedCostDateUntil))
            ' PLUS instances, so every path of this method yields the same item type.
            retCnt = db.execQuery(GetType(datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec), lst)
        Catch ex As Exception
            Throw
        End Try

        Return lst
    End Function

    Public Function getMedCostDetailsPlusBetweenDa(pPatientNo As String _
                        , pMedCostDateSince As String _
                        , pMedCostDateUntil As String) _
                        As DataTable
        Try
            ' Creates and disposes the clsDB for the joined range read in DataTable form.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsPlusBetweenDa(db, pPatientNo, pMedCostDateSince, pMedCostDateUntil)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMedCostDetailsPlusBetweenDa(db As clsDB _
                        , pPatientNo As String _
                        , pMedCostDateSince As String _
                        , pMedCostDateUntil As String) _
                        As DataTable
        Dim da As DataTable = Nothing

        Try
            da = New DataTable
            ' A blank until goes to the joined since read in DataTable form; an invalid
            ' combination falls to the empty clone below.
            Select Case True
                Case String.IsNullOrWhiteSpace(pMedCostDateUntil)
                    Return getMedCostDetailsPlusSinceDa(db, pPatientNo, pMedCostDateSince)
                Case Not chkParam(pPatientNo, pMedCostDateSince, pMedCostDateUntil)
                    ' The empty clone comes from the PLUS patient table, so the fifty-seven
                    ' columns match the joined query below even when no row is returned.
                    Return getMedCostDetailsPlusPatientDa(db, pPatientNo).Clone
            End Select

            ' Joined range query sent through the Da call family, with the same ordering as every
            ' multi-row read.
            db.setSQLDa("SELECT" _
                            & " A.PATIENT_NO" _
                            & ", A.MED_COST_DATE" _
                            & ", A.SERIAL_NO" _
                            & ", A.DEPT_CD" _
                            & ", A.MNG_NO" _
                            & ", A.MED_COST01" _
                            & ", A.MED_COST02" _
                            & ", A.MED_COST03" _
                            & ", A.MED_COST04" _
                            & ", A.MED_COST05" _
                            & ", A.MED_COST06" _
                            & ", A.MED_COST07" _
                            & ", A.MED_COST08" _
                            & ", A.MED_COST09" _
                            & ", A.MED_COST10" _
                            & ", A.MED_COST11" _
                            & ", A.MED_COST12" _
                            & ", A.MED_COST13" _
                            & ", A.MED_COST14" _
                            & ", A.MED_COST15" _
                            & ", A.MED_COST16" _
                            & ", A.MED_COST17" _
                            & ", A.MED_COST18" _
                            & ", A.MED_COST19" _
                            & ", A.MED_COST20" _
                            & ", A.MED_COST21" _
                            & ", A.MED_COST22" _
                            & ", A.MED_COST23" _
                            & ", A.MED_COST24" _
                            & ", A.MED_COST25" _
                            & ", A.MED_COST26" _
                            & ", A.MED_COST27" _
                            & ", A.MED_COST28" _
                            & ", A.MED_COST29" _
                            & ", A.MED_COST30" _
                            & ", A.MED_COST31" _
                            & ", A.MED_COST32" _
                            & ", A.MED_COST33" _
                            & ", A.MED_COST34" _
                            & ", A.MED_COST35" _
                            & ", A.MED_COST36" _
                            & ", A.MED_COST37" _
                            & ", A.MED_COST38" _
                            & ", A.MED_COST39" _
                            & ", A.MED_COST40" _
                            & ", A.MED_COST41" _
                            & ", A.MED_COST42" _
                            & ", A.MED_COST43" _
                            & ", A.MED_COST44" _
                            & ", A.MED_COST45" _
                            & ", A.OTHER_DEPT_INFO" _
                            & ", A.DATA_CAPTURE_DT" _
                            & ", A.NEW_REG_DT" _
                            & ", A.LASTUPDUSER_CD" _
                            & ", A.LASTUPD_DT" _
                            & ", B.DEPT_NM" _
                            & ", B.DEPT_RNM" _
                        & " FROM LORRIRIA_MED_COST_DETAILS AS A LEFT JOIN MTM_DEPT AS B" _
                        & " ON A.DEPT_CD = B.DEPT_CD" _
                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                        & " AND A.MED_COST_DATE BETWEEN @MED_COST_DATE_SINCE AND @MED_COST_DATE_UNTIL" _
                        & " ORDER BY A.MED_COST_DATE, A.SERIAL_NO")
            db.setParamDa("@PATIENT_NO", DbType.String)
            db.setParamDa("@MED_COST_DATE_SINCE", DbType.Date)
            db.setParamDa("@MED_COST_DATE_UNTIL", DbType.Date)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@MED_COST_DATE_SINCE", DateTime.Parse(pMedCostDateSince))
            db.setValDa("@MED_COST_DATE_UNTIL", DateTime.Parse(pMedCostDateUntil))
            db.execQueryDa(da)
        Catch ex As Exception
            Throw
        End Try

        Return da
    End Function
#End Region

#End Region

#Region "単一データ取得関数 getClssNamePlusOneRec"

#Region "getMedCostDetailsPlusOneRec"

    ' 医療費明細情報を取得：外部キー結合：１データ
    Public Function getMedCostDetailsPlusOneRec(pPatientNo As String _
                        , pMedCostDate As String _
                        , pSerialNo As Integer) _
                        As datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec
        Try
            ' Opens its own clsDB for the joined single-record read and disposes it after the
            ' result is returned.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsPlusOneRec(db, pPatientNo, pMedCostDate, pSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMedCostDetailsPlusOneRec(db As clsDB _
                        , pPatientNo As String _
                        , pMedCostDate As String _
                        , pSerialNo As Integer _
                        ) As datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec
        Dim rec As datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec = Nothing
        Dim lst As ArrayList = Nothing

        Dim retCnt As Long = 0

        Try
            Try
                lst = New ArrayList
                ' A failed check returns Nothing, the same value as a valid key with no row; the
                ' outer Finally still clears lst on this early exit.
                If Not chkParam(pPatientNo, pMedCostDate, pSerialNo) Then Return Nothing

                ' Key filter on the three A. columns. The left join means a record is still
                ' returned when its department code has no MTM_DEPT row, with the two name columns
                ' empty.
                db.setSQL("SELECT" _
                            & " A.PATIENT_NO" _
                            & ", A.MED_COST_DATE" _
                            & ", A.SERIAL_NO" _
                            & ", A.DEPT_CD" _
                            & ", A.MNG_NO" _
                            & ", A.MED_COST01" _
                            & ", A.MED_COST02" _
                            & ", A.MED_COST03" _
                            & ", A.MED_COST04" _
                            & ", A.MED_COST05" _
                            & ", A.MED_COST06" _
                            & ", A.MED_COST07" _
                            & ", A.MED_COST08" _
                            & ", A.MED_COST09" _
                            & ", A.MED_COST10" _
                            & ", A.MED_COST11" _
                            & ", A.MED_COST12" _
                            & ", A.MED_COST13" _
                            & ", A.MED_COST14" _
                            & ", A.MED_COST15" _
                            & ", A.MED_COST16" _
                            & ", A.MED_COST17" _
                            & ", A.MED_COST18" _
                            & ", A.MED_COST19" _
                            & ", A.MED_COST20" _
                            & ", A.MED_COST21" _
                            & ", A.MED_COST22" _
                            & ", A.MED_COST23" _
                            & ", A.MED_COST24" _
                            & ", A.MED_COST25" _
                            & ", A.MED_COST26" _
                            & ", A.MED_COST27" _
                            & ", A.MED_COST28" _
                            & ", A.MED_COST29" _
                            & ", A.MED_COST30" _
                            & ", A.MED_COST31" _
                            & ", A.MED_COST32" _
                            & ", A.MED_COST33" _
                            & ", A.MED_COST34" _
                            & ", A.MED_COST35" _
                            & ", A.MED_COST36" _
                            & ", A.MED_COST37" _
                            & ", A.MED_COST38" _
                            & ", A.MED_COST39" _
                            & ", A.MED_COST40" _
                            & ", A.MED_COST41" _
                            & ", A.MED_COST42" _
                            & ", A.MED_COST43" _
                            & ", A.MED_COST44" _
                            & ", A.MED_COST45" _
                            & ", A.OTHER_DEPT_INFO" _
                            & ", A.DATA_CAPTURE_DT" _
                            & ", A.NEW_REG_DT" _
                            & ", A.LASTUPDUSER_CD" _
                            & ", A.LASTUPD_DT" _
                            & ", B.DEPT_NM" _
                            & ", B.DEPT_RNM" _
                        & " FROM LORRIRIA_MED_COST_DETAILS AS A LEFT JOIN MTM_DEPT AS B" _
                        & " ON A.DEPT_CD = B.DEPT_CD" _
                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                        & " AND A.MED_COST_DATE = @MED_COST_DATE" _
                        & " AND A.SERIAL_NO = @SERIAL_NO")
                db.setParam("@PATIENT_NO", DbType.String)
                db.setParam("@MED_COST_DATE", DbType.Date)
                db.setParam("@SERIAL_NO", DbType.Int32)
                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@MED_COST_DATE", DateTime.Parse(pMedCostDate))
                db.setVal("@SERIAL_NO", pSerialNo)
                retCnt = db.execQuery(GetType(datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec), lst)
                ' Takes only the first element when retCnt is above zero. The DirectCast matches
                ' because the PLUS type was requested from execQuery.
                If retCnt > 0 Then
                    rec = DirectCast(lst(0), datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec)
                Else
                    rec = Nothing
                End If
            Catch ex As Exception
                Throw
            End Try
        Finally
            lst = Nothing
        End Try

        Return rec
    End Function

    Public Function getMedCostDetailsPlusOneRecDa(pPatientNo As String _
                        , pMedCostDate As String _
                        , pSerialNo As Integer) _
                        As DataTable
        Try
            ' Creates and disposes the clsDB for the joined single-record read in DataTable form.
            Using db As clsDB = New clsDB(clsSysMst.ctlConfigData, False)
                Return getMedCostDetailsPlusOneRecDa(db, pPatientNo, pMedCostDate, pSerialNo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getMedCostDetailsPlusOneRecDa(db As clsDB _
                        , pPatientNo As String _
                        , pMedCostDate As String _
                        , pSerialNo As Integer _
                        ) As DataTable
        Dim da As DataTable = Nothing

        Try
            da = New DataTable
            ' For example, serial number 0 returns an empty fifty-seven-column table cloned from
            ' the PLUS patient read instead of Nothing.
            If Not chkParam(pPatientNo, pMedCostDate, pSerialNo) Then Return getMedCostDetailsPlusPatientDa(db, pPatientNo).Clone

            ' Same joined key lookup as the list form, filled into a DataTable.
            db.setSQLDa("SELECT" _
                            & " A.PATIENT_NO" _
                            & ", A.MED_COST_DATE" _
                            & ", A.SERIAL_NO" _
                            & ", A.DEPT_CD" _
                            & ", A.MNG_NO" _
                            & ", A.MED_COST01" _
                            & ", A.MED_COST02" _
                            & ", A.MED_COST03" _
                            & ", A.MED_COST04" _
                            & ", A.MED_COST05" _
                            & ", A.MED_COST06" _
                            & ", A.MED_COST07" _
                            & ", A.MED_COST08" _
                            & ", A.MED_COST09" _
                            & ", A.MED_COST10" _
                            & ", A.MED_COST11" _
                            & ", A.MED_COST12" _
                            & ", A.MED_COST13" _
                            & ", A.MED_COST14" _
                            & ", A.MED_COST15" _
                            & ", A.MED_COST16" _
                            & ", A.MED_COST17" _
                            & ", A.MED_COST18" _
                            & ", A.MED_COST19" _
                            & ", A.MED_COST20" _
                            & ", A.MED_COST21" _
                            & ", A.MED_COST22" _
                            & ", A.MED_COST23" _
                            & ", A.MED_COST24" _
                            & ", A.MED_COST25" _
                            & ", A.MED_COST26" _
                            & ", A.MED_COST27" _
                            & ", A.MED_COST28" _
                            & ", A.MED_COST29" _
                            & ", A.MED_COST30" _
                            & ", A.MED_COST31" _
                            & ", A.MED_COST32" _
                            & ", A.MED_COST33" _
                            & ", A.MED_COST34" _
                            & ", A.MED_COST35" _
                            & ", A.MED_COST36" _
                            & ", A.MED_COST37" _
                            & ", A.MED_COST38" _
                            & ", A.MED_COST39" _
                            & ", A.MED_COST40" _
                            & ", A.MED_COST41" _
                            & ", A.MED_COST42" _
                            & ", A.MED_COST43" _
                            & ", A.MED_COST44" _
                            & ", A.MED_COST45" _
                            & ", A.OTHER_DEPT_INFO" _
                            & ", A.DATA_CAPTURE_DT" _
                            & ", A.NEW_REG_DT" _
                            & ", A.LASTUPDUSER_CD" _
                            & ", A.LASTUPD_DT" _
                            & ", B.DEPT_NM" _
                            & ", B.DEPT_RNM" _
                        & " FROM LORRIRIA_MED_COST_DETAILS AS A LEFT JOIN MTM_DEPT AS B" _
                        & " ON A.DEPT_CD = B.DEPT_CD" _
                        & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                        & " AND A.MED_COST_DATE = @MED_COST_DATE" _
                        & " AND A.SERIAL_NO = @SERIAL_NO")
            db.setParamDa("@PATIENT_NO", DbType.String)
            db.setParamDa("@MED_COST_DATE", DbType.Date)
            db.setParamDa("@SERIAL_NO", DbType.Int32)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@MED_COST_DATE", DateTime.Parse(pMedCostDate))
            db.setValDa("@SERIAL_NO", pSerialNo)
            db.execQueryDa(da)
        Catch ex As Exception
            Throw
        End Try

        Return da
    End Function
#End Region

#End Region

#Region "データ削除関数 execDelClssNameWorkitem"

  ''' <summary>
  ''' Deletes every LORRIRIA_MED_COST_DETAILS row of one patient. It runs on the caller's clsDB; the
  ''' delete methods have no overload that opens a connection of their own.
  ''' </summary>
  Public Sub execDelMedCostDetailsPatient(db As clsDB _
                        , pPatientNo As String)

        ' The Start entry is written before the check, so it appears in the log even when chkParam
        ' fails and nothing is deleted; no End entry follows. GetCurrentMethod.Name gives this
        ' method's own name, so the entry shows which delete ran.
        logEx(logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                , "共通基盤", "医療費明細情報アクセスクラス", "１患者分の医療費明細情報を削除 Start")

        Try
            ' There is no Else branch: an invalid patient number ends the method silently, with no
            ' exception and no change to the table. No commit or rollback is issued here; the
            ' statement runs on whatever state the caller has given db.
            If chkParam(pPatientNo) Then
                ' Removes every row of the patient regardless of date or serial number.
                db.setSQL("DELETE FROM LORRIRIA_MED_COST_DETAILS" _
                      & " WHERE PATIENT_NO = @PATIENT_NO")
                db.setParam("@PATIENT_NO", DbType.String)
                db.setVal("@PATIENT_NO", pPatientNo)

                ' The result of execNonQuery is discarded, and this is a Sub, so the caller gets
                ' no count of deleted rows.
                db.execNonQuery()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub execDelMedCostDetailsSince(db As clsDB _
                        , pPatientNo As String _
                        , pMedCostDateSince As String)

        ' Logs its Start entry before deciding anything, so a call that ends up deleting nothing
        ' is still logged.
        logEx(logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                , "共通基盤", "医療費明細情報アクセスクラス", "開始日以降の医療費明細情報を削除 Start")

        Try
            ' A blank since date deletes every row of the patient. A since string that does not
            ' parse matches neither Case, and with no Case Else the method ends without deleting.
            ' For example, ('P', '') removes all of P's rows, while ('P', 'abc') removes none.
            Select Case True
                Case String.IsNullOrWhiteSpace(pMedCostDateSince)
                    ' The patient-wide delete writes its own Start entry, so this path logs two
                    ' entries.
                    execDelMedCostDetailsPatient(db, pPatientNo)
                ' Unlike the reads, the case tests for a passing check, so a failed check simply
                ' matches nothing.
                Case chkParam(pPatientNo, pMedCostDateSince)
                    ' The >= bound includes the since date, the same range the since reads return.
                    db.setSQL("DELETE FROM LORRIRIA_MED_COST_DETAILS" _
                          & " WHERE PATIENT_NO = @PATIENT_NO" _
                          & " AND MED_COST_DATE >= @MED_COST_DATE_SINCE")
                    db.setParam("@PATIENT_NO", DbType.String)
                    db.setParam("@MED_COST_DATE_SINCE", DbType.Date)
                    db.setVal("@PATIENT_NO", pPatientNo)
                    ' Parsed after chkParam accepted the same string, so the date sent equals the
                    ' one that was checked.
                    db.setVal("@MED_COST_DATE_SINCE", DateTime.Parse(pMedCostDateSince))

                    db.execNonQuery()
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub execDelMedCostDetailsBetween(db As clsDB _
                        , pPatientNo As String _
                        , pMedCostDateSince As String _
                        , pMedCostDateUntil As String)

        ' Its Start entry is written before the blank-date handling; each delete it hands off to
        ' adds its own entry.
        logEx(logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                , "共通基盤", "医療費明細情報アクセスクラス", "日付範囲の医療費明細情報を削除 Start")

        Try
            ' With until blank the call becomes execDelMedCostDetailsSince, and with since also
            ' blank it becomes the patient-wide delete. Passing two blank dates therefore deletes
            ' every row of the patient and writes three Start entries. A blank since with a valid
            ' until matches neither Case and deletes nothing.
            Select Case True
                Case String.IsNullOrWhiteSpace(pMedCostDateUntil)
                    ' The since value is passed on as given; execDelMedCostDetailsSince applies
                    ' its own blank and validity tests.
                    execDelMedCostDetailsSince(db, pPatientNo, pMedCostDateSince)
                ' Needs the patient and both dates to pass. A reversed range passes the check and
                ' deletes no rows, since BETWEEN then matches nothing.
                Case chkParam(pPatientNo, pMedCostDateSince, pMedCostDateUntil)
                    ' BETWEEN is inclusive, so rows on both boundary dates are deleted, matching
                    ' what getMedCostDetailsBetween returns for the same arguments.
                    db.setSQL("DELETE FROM LORRIRIA_MED_COST_DETAILS" _
                          & " WHERE PATIENT_NO = @PATIENT_NO" _
                          & " AND MED_COST_DATE BETWEEN @MED_COST_DATE_SINCE AND @MED_COST_DATE_UNTIL")
                    db.setParam("@PATIENT_NO", DbType.String)
                    db.setParam("@MED_COST_DATE_SINCE", DbType.Date)
                    db.setParam("@MED_COST_DATE_UNTIL", DbType.Date)
                    db.setVal("@PATIENT_NO", pPatientNo)
                    db.setVal("@MED_COST_DATE_SINCE", DateTime.Parse(pMedCostDateSince))
                    db.setVal("@MED_COST_DATE_UNTIL", DateTime.Parse(pMedCostDateUntil))

                    db.execNonQuery()
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub execDelMedCostDetailsOneRec(db As clsDB, pPatientNo As String _
                        , pMedCostDate As String _
                        , pSerialNo As Integer)

        ' Logged before the key check, like the other deletes.
        logEx(logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                , "共通基盤", "医療費明細情報アクセスクラス", "医療費明細情報１データを削除 Start")

        Try
            ' All three key parts must pass. A serial number of 0 or a blank or unparseable date
            ' skips the delete without an exception.
            If chkParam(pPatientNo, pMedCostDate, pSerialNo) Then
                ' Equality on all three key columns limits the delete to the rows that
                ' getMedCostDetailsOneRec would select for the same arguments.
                db.setSQL("DELETE FROM LORRIRIA_MED_COST_DETAILS" _
                      & " WHERE PATIENT_NO = @PATIENT_NO" _
                      & " AND MED_COST_DATE = @MED_COST_DATE" _
                      & " AND SERIAL_NO = @SERIAL_NO")
                db.setParam("@PATIENT_NO", DbType.String)
                db.setParam("@MED_COST_DATE", DbType.Date)
                db.setParam("@SERIAL_NO", DbType.Int32)
                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@MED_COST_DATE", DateTime.Parse(pMedCostDate))
                db.setVal("@SERIAL_NO", pSerialNo)

                ' The result of execNonQuery is discarded; the caller cannot tell from this Sub
                ' whether a row existed.
                db.execNonQuery()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "データ追加関数 execInsClssNameWorkitemOneRec"

    ''' <summary>
    ''' Passes bLastUpdate True, so the record's LASTUPDUSER_CD and LASTUPD_DT are ignored and
    ''' replaced by the value of getLoginId and the current time.
    ''' </summary>
    Public Function execInsMedCostDetailsOneRec(db As clsDB, pMedCostDetailsRec As datLORRIRIA_MED_COST_DETAILS_OneRec) As Integer
        Try
            Return execInsMedCostDetailsOneRec(db, pMedCostDetailsRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same default of True for a PLUS record, routed through the PLUS three-argument overload,
    ''' which reduces it to the plain record.
    ''' </summary>
    Public Function execInsMedCostDetailsOneRec(db As clsDB, pMedCostDetailsPlusRec As datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec) As Integer
        Try
            Return execInsMedCostDetailsOneRec(db, pMedCostDetailsPlusRec, True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Accepts the joined record so that lists from the PLUS reads can be written back without
    ''' conversion by the caller; only the detail columns reach the table.
    ''' </summary>
    Public Function execInsMedCostDetailsOneRec(db As clsDB, pMedCostDetailsPlusRec As datLORRIRIA_MED_COST_DETAILS_PLUS_OneRec, bLastUpdate As Boolean) As Integer
        ' rec is declared as the plain record type, so the call below binds to the plain-record
        ' overload even while rec is Nothing and cannot resolve back to this overload.
        Dim rec As datLORRIRIA_MED_COST_DETAILS_OneRec = Nothing

        Try
            ' A Nothing PLUS record leaves rec as Nothing. The plain overload then writes its
            ' Start entry and returns 0 without running SQL.
            If pMedCostDetailsPlusRec IsNot Nothing Then
                ' Only the fields of the plain record returned by OrgCopy reach the INSERT.
                ' DEPT_NM and DEPT_RNM belong to MTM_DEPT and are never written to
                ' LORRIRIA_MED_COST_DETAILS.
                rec = pMedCostDetailsPlusRec.OrgCopy
            End If
            ' Passes the caller's bLastUpdate on unchanged, so the PLUS path follows the same
            ' last-update rules as the plain path.
            Return execInsMedCostDetailsOneRec(db, rec, bLastUpdate)
        Catch ex As Exception
            Throw
        Finally
            ' The Finally runs after the return value has been computed, so clearing rec does not
            ' change what the caller receives.
            rec = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds one INSERT covering all fifty-five columns of the record. It returns the value of
    ''' db.execNonQuery, or 0 for a Nothing record before any SQL is set.
    ''' </summary>
    Public Function execInsMedCostDetailsOneRec(db As clsDB, pMedCostDetailsRec As datLORRIRIA_MED_COST_DETAILS_OneRec, bLastUpdate As Boolean) As Integer

        ' Logged before the Nothing check, so a call with no record still leaves a Start entry.
        logEx(logLevel.NRM, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, System.Reflection.MethodBase.GetCurrentMethod.Name _
                , "共通基盤", "医療費明細情報アクセスクラス", "医療費明細情報１データを追加 Start")

        Try
            ' The Nothing test is the only check on the record; key fields such as PATIENT_NO and
            ' SERIAL_NO are not passed through chkParam before the INSERT.
            If pMedCostDetailsRec Is Nothing Then Return 0

            ' The column list and the VALUES list must keep the same order and count. No existence
            ' check comes before the INSERT, and any database error reaches the caller through the
            ' rethrowing Catch.
            db.setSQL("INSERT INTO LORRIRIA_MED_COST_DETAILS (" _
                            & " PATIENT_NO" _
                            & ", MED_COST_DATE" _
                            & ", SERIAL_NO" _
                            & ", DEPT_CD" _
                            & ", MNG_NO" _
                            & ", MED_COST01" _
                            & ", MED_COST02" _
                            & ", MED_COST03" _
                            & ", MED_COST04" _
                            & ", MED_COST05" _
                            & ", MED_COST06" _
                            & ", MED_COST07" _
                            & ", MED_COST08" _
                            & ", MED_COST09" _
                            & ", MED_COST10" _
                            & ", MED_COST11" _
                            & ", MED_COST12" _
                            & ", MED_COST13" _
                            & ", MED_COST14" _
                            & ", MED_COST15" _
                            & ", MED_COST16" _
                            & ", MED_COST17" _
                            & ", MED_COST18" _
                            & ", MED_COST19" _
                            & ", MED_COST20" _
                            & ", MED_COST21" _
                            & ", MED_COST22" _
                            & ", MED_COST23" _
                            & ", MED_COST24" _
                            & ", MED_COST25" _
                            & ", MED_COST26" _
                            & ", MED_COST27" _
                            & ", MED_COST28" _
                            & ", MED_COST29" _
                            & ", MED_COST30" _
                            & ", MED_COST31" _
                            & ", MED_COST32" _
                            & ", MED_COST33" _
                            & ", MED_COST34" _
                            & ", MED_COST35" _
                            & ", MED_COST36" _
                            & ", MED_COST37" _
                            & ", MED_COST38" _
                            & ", MED_COST39" _
                            & ", MED_COST40" _
                            & ", MED_COST41" _
                            & ", MED_COST42" _
                            & ", MED_COST43" _
                            & ", MED_COST44" _
                            & ", MED_COST45" _
                            & ", OTHER_DEPT_INFO" _
                            & ", DATA_CAPTURE_DT" _
                            & ", NEW_REG_DT" _
                            & ", LASTUPDUSER_CD" _
                            & ", LASTUPD_DT" _
                        & ") VALUES (" _
                            & "@PATIENT_NO" _
                            & ",@MED_COST_DATE" _
                            & ",@SERIAL_NO" _
                            & ",@DEPT_CD" _
                            & ",@MNG_NO" _
                            & ",@MED_COST01" _
                            & ",@MED_COST02" _
                            & ",@MED_COST03" _
                            & ",@MED_COST04" _
                            & ",@MED_COST05" _
                            & ",@MED_COST06" _
                            & ",@MED_COST07" _
                            & ",@MED_COST08" _
                            & ",@MED_COST09" _
                            & ",@MED_COST10" _
                            & ",@MED_COST11" _
                            & ",@MED_COST12" _
                            & ",@MED_COST13" _
                            & ",@MED_COST14" _
                            & ",@MED_COST15" _
                            & ",@MED_COST16" _
                            & ",@MED_COST17" _
                            & ",@MED_COST18" _
                            & ",@MED_COST19" _
                            & ",@MED_COST20" _
                            & ",@MED_COST21" _
                            & ",@MED_COST22" _
                            & ",@MED_COST23" _
                            & ",@MED_COST24" _
                            & ",@MED_COST25" _
                            & ",@MED_COST26" _
                            & ",@MED_COST27" _
                            & ",@MED_COST28" _
                            & ",@MED_COST29" _
                            & ",@MED_COST30" _
                            & ",@MED_COST31" _
                            & ",@MED_COST32" _
                            & ",@MED_COST33" _
                            & ",@MED_COST34" _
                            & ",@MED_COST35" _
                            & ",@MED_COST36" _
                            & ",@MED_COST37" _
                            & ",@MED_COST38" _
                            & ",@MED_COST39" _
                            & ",@MED_COST40" _
                            & ",@MED_COST41" _
                            & ",@MED_COST42" _
                            & ",@MED_COST43" _
                            & ",@MED_COST44" _
                            & ",@MED_COST45" _
                            & ",@OTHER_DEPT_INFO" _
                            & ",@DATA_CAPTURE_DT" _
                            & ",@NEW_REG_DT" _
                            & ",@LASTUPDUSER_CD" _
                            & ",@LASTUPD_DT" _
                        & ")")
            ' Each setParam is followed at once by its setVal, unlike the reads, which declare all
            ' parameters first. Both orders assign every placeholder before execution.
            db.setParam("@PATIENT_NO", DbType.String)
            db.setVal("@PATIENT_NO", pMedCostDetailsRec.PATIENT_NO)
            db.setParam("@MED_COST_DATE", DbType.Date)
            ' The record's MED_COST_DATE goes in as stored, without the string parsing that the
            ' reads and deletes apply to their date arguments.
            db.setVal("@MED_COST_DATE", pMedCostDetailsRec.MED_COST_DATE)
            db.setParam("@SERIAL_NO", DbType.Int32)
            db.setVal("@SERIAL_NO", pMedCostDetailsRec.SERIAL_NO)
            db.setParam("@DEPT_CD", DbType.String)
            db.setVal("@DEPT_CD", pMedCostDetailsRec.DEPT_CD)
            db.setParam("@MNG_NO", DbType.Int32)
            db.setVal("@MNG_NO", pMedCostDetailsRec.MNG_NO)
            ' All forty-five MED_COST columns use DbType.Int32, like SERIAL_NO and MNG_NO. A
            ' change to the type of any of these columns in the table needs the matching DbType
            ' changed here.
            db.setParam("@MED_COST01", DbType.Int32)
            db.setVal("@MED_COST01", pMedCostDetailsRec.MED_COST01)
            db.setParam("@MED_COST02", DbType.Int32)
            db.setVal("@MED_COST02", pMedCostDetailsRec.MED_COST02)
            db.setParam("@MED_COST03", DbType.Int32)
            db.setVal("@MED_COST03", pMedCostDetailsRec.MED_COST03)
            db.setParam("@MED_COST04", DbType.Int32)
            db.setVal("@MED_COST04", pMedCostDetailsRec.MED_COST04)
            db.setParam("@MED_COST05", DbType.Int32)
            db.setVal("@MED_COST05", pMedCostDetailsRec.MED_COST05)
            db.setParam("@MED_COST06", DbType.Int32)
            db.setVal("@MED_COST06", pMedCostDetailsRec.MED_COST06)
            db.setParam("@MED_COST07", DbType.Int32)
            db.setVal("@MED_COST07", pMedCostDetailsRec.MED_COST07)
            db.setParam("@MED_COST08", DbType.Int32)
            db.setVal("@MED_COST08", pMedCostDetailsRec.MED_COST08)
            db.setParam("@MED_COST09", DbType.Int32)
            db.setVal("@MED_COST09", pMedCostDetailsRec.MED_COST09)
            db.setParam("@MED_COST10", DbType.Int32)
            db.setVal("@MED_COST10", pMedCostDetailsRec.MED_COST10)
            db.setParam("@MED_COST11", DbType.Int32)
            db.setVal("@MED_COST11", pMedCostDetailsRec.MED_COST11)
            db.setParam("@MED_COST12", DbType.Int32)
            db.setVal("@MED_COST12", pMedCostDetailsRec.MED_COST12)
            db.setParam("@MED_COST13", DbType.Int32)
            db.setVal("@MED_COST13", pMedCostDetailsRec.MED_COST13)
            db.setParam("@MED_COST14", DbType.Int32)
            db.setVal("@MED_COST14", pMedCostDetailsRec.MED_COST14)
            db.setParam("@MED_COST15", DbType.Int32)
            db.setVal("@MED_COST15", pMedCostDetailsRec.MED_COST15)
            db.setParam("@MED_COST16", DbType.Int32)
            db.setVal("@MED_COST16", pMedCostDetailsRec.MED_COST16)
            db.setParam("@MED_COST17", DbType.Int32)
            db.setVal("@MED_COST17", pMedCostDetailsRec.MED_COST17)
            db.setParam("@MED_COST18", DbType.Int32)
            db.setVal("@MED_COST18", pMedCostDetailsRec.MED_COST18)
            db.setParam("@MED_COST19", DbType.Int32)
            db.setVal("@MED_COST19", pMedCostDetailsRec.MED_COST19)
            db.setParam("@MED_COST20", DbType.Int32)
            db.setVal("@MED_COST20", pMedCostDetailsRec.MED_COST20)
            db.setParam("@MED_COST21", DbType.Int32)
            db.setVal("@MED_COST21", pMedCostDetailsRec.MED_COST21)
            db.setParam("@MED_COST22", DbType.Int32)
            db.setVal("@MED_COST22", pMedCostDetailsRec.MED_COST22)
            db.setParam("@MED_COST23", DbType.Int32)
            db.setVal("@MED_COST23", pMedCostDetailsRec.MED_COST23)
            db.setParam("@MED_COST24", DbType.Int32)
            db.setVal("@MED_COST24", pMedCostDetailsRec.MED_COST24)
            db.setParam("@MED_COST25", DbType.Int32)
            db.setVal("@MED_COST25", pMedCostDetailsRec.MED_COST25)
            db.setParam("@MED_COST26", DbType.Int32)
            db.setVal("@MED_COST26", pMedCostDetailsRec.MED_COST26)
            db.setParam("@MED_COST27", DbType.Int32)
            db.setVal("@MED_COST27", pMedCostDetailsRec.MED_COST27)
            db.setParam("@MED_COST28", DbType.Int32)
            db.setVal("@MED_COST28", pMedCostDetailsRec.MED_COST28)
            db.setParam("@MED_COST29", DbType.Int32)
            db.setVal("@MED_COST29", pMedCostDetailsRec.MED_COST29)
            db.setParam("@MED_COST30", DbType.Int32)
            db.setVal("@MED_COST30", pMedCostDetailsRec.MED_COST30)
            db.setParam("@MED_COST31", DbType.Int32)
            db.setVal("@MED_COST31", pMedCostDetailsRec.MED_COST31)
            db.setParam("@MED_COST32", DbType.Int32)
            db.setVal("@MED_COST32", pMedCostDetailsRec.MED_COST32)
            db.setParam("@MED_COST33", DbType.Int32)
            db.setVal("@MED_COST33", pMedCostDetailsRec.MED_COST33)
            db.setParam("@MED_COST34", DbType.Int32)
            db.setVal("@MED_COST34", pMedCostDetailsRec.MED_COST34)
            db.setParam("@MED_COST35", DbType.Int32)
            db.setVal("@MED_COST35", pMedCostDetailsRec.MED_COST35)
            db.setParam("@MED_COST36", DbType.Int32)
            db.setVal("@MED_COST36", pMedCostDetailsRec.MED_COST36)
            db.setParam("@MED_COST37", DbType.Int32)
            db.setVal("@MED_COST37", pMedCostDetailsRec.MED_COST37)
            db.setParam("@MED_COST38", DbType.Int32)
            db.setVal("@MED_COST38", pMedCostDetailsRec.MED_COST38)
            db.setParam("@MED_COST39", DbType.Int32)
            db.setVal("@MED_COST39", pMedCostDetailsRec.MED_COST39)
            db.setParam("@MED_COST40", DbType.Int32)
            db.setVal("@MED_COST40", pMedCostDetailsRec.MED_COST40)
            db.setParam("@MED_COST41", DbType.Int32)
            db.setVal("@MED_COST41", pMedCostDetailsRec.MED_COST41)
            db.setParam("@MED_COST42", DbType.Int32)
            db.setVal("@MED_COST42", pMedCostDetailsRec.MED_COST42)
            db.setParam("@MED_COST43", DbType.Int32)
            db.setVal("@MED_COST43", pMedCostDetailsRec.MED_COST43)
            db.setParam("@MED_COST44", DbType.Int32)
            db.setVal("@MED_COST44", pMedCostDetailsRec.MED_COST44)
            db.setParam("@MED_COST45", DbType.Int32)
            db.setVal("@MED_COST45", pMedCostDetailsRec.MED_COST45)
            ' OTHER_DEPT_INFO and DEPT_CD go in as strings taken straight from the record, with no
            ' default applied.
            db.setParam("@OTHER_DEPT_INFO", DbType.String)
            db.setVal("@OTHER_DEPT_INFO", pMedCostDetailsRec.OTHER_DEPT_INFO)
            ' DATA_CAPTURE_DT and NEW_REG_DT are written exactly as the record holds them; only
            ' the two last-update columns get defaults below.
            db.setParam("@DATA_CAPTURE_DT", DbType.Date)
            db.setVal("@DATA_CAPTURE_DT", pMedCostDetailsRec.DATA_CAPTURE_DT)
            db.setParam("@NEW_REG_DT", DbType.Date)
            db.setVal("@NEW_REG_DT", pMedCostDetailsRec.NEW_REG_DT)
            ' The parameter is declared once, and only the value depends on the rule that follows.
            db.setParam("@LASTUPDUSER_CD", DbType.String)
            ' The record's value is used only when bLastUpdate is False and the value is not
            ' empty. For example, False with LASTUPDUSER_CD 'U1' writes 'U1'. False with an empty
            ' or Nothing code, or True with any code, writes the value of getLoginId.
            If Not bLastUpdate AndAlso Not String.IsNullOrEmpty(pMedCostDetailsRec.LASTUPDUSER_CD) Then
                db.setVal("@LASTUPDUSER_CD", pMedCostDetailsRec.LASTUPDUSER_CD)
            Else
                ' This branch also covers bLastUpdate True, which is what both two-argument insert
                ' overloads pass.
                db.setVal("@LASTUPDUSER_CD", getLoginId)
            End If
            db.setParam("@LASTUPD_DT", DbType.Date)
            ' DateTime.MinValue, the default of a DateTime never assigned, marks the date as not
            ' set. False with MinValue writes Now, False with any other date keeps the record's
            ' date, and True always writes Now.
            If Not bLastUpdate AndAlso Not pMedCostDetailsRec.LASTUPD_DT.Equals(DateTime.MinValue) Then
                db.setVal("@LASTUPD_DT", pMedCostDetailsRec.LASTUPD_DT)
            Else
                ' Now is the local date and time of the machine running this code, not of the
                ' database server.
                db.setVal("@LASTUPD_DT", Now)
            End If

            ' Hands the result of execNonQuery to the caller unchanged; the 0 returned for a
            ' Nothing record is the only value this method produces without running SQL.
            Return db.execNonQuery()
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
