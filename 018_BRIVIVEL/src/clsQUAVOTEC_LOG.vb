' Archives and then purges QUAVOTEC_LOG rows by LASTUPD_DT, one calendar month at a time.
' putLogFile asks getMinimumLogDate for the oldest timestamp and uses getLastDayOfMonth to bound
' that month. It writes the rows in that range to a monthly file through clsCSV, deletes the same
' range, and repeats until the oldest row is on or after the cutoff day. delLogdata deletes up to
' the cutoff and writes no file. Each method opens its own clsDB.
Imports TELREMEX
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst
Imports System.Data.SqlClient
Public Class clsQUAVOTEC_LOG

    ''' <summary>
    ''' ログファイル出力処理（一月分）
    ''' </summary>
    ''' <param name="pDate"></param>
    ''' <remarks></remarks>
    Public Sub putLogFile(ByVal pDate As Date)
        logEx(clsSysMst.logLevel.NRM, Nothing, Nothing, "clsQUAVOTEC_LOG", Nothing, "putLogFile", "ログをファイルに出力 Start")

        Try
            logEx(clsSysMst.logLevel.NRM, Nothing, Nothing, "clsQUAVOTEC_LOG", Nothing, "putLogFile", "削除対象日=(" & pDate.ToString() & ")")

            ' Each pass deletes the current oldest rows, so the next getMinimumLogDate call
            ' returns a later value; the loop ends through Exit Do or an exception.
            Do While True

                Dim minDate = getMinimumLogDate()
                logEx(clsSysMst.logLevel.NRM, Nothing, Nothing, "clsQUAVOTEC_LOG", Nothing, "putLogFile", "ログ最小日=(" & minDate.ToString() & ")")

                ' Nothing for a Date is Date.MinValue, which getMinimumLogDate returns when no row
                ' comes back. Only the date parts are compared, so rows on the cutoff day itself
                ' are left in the table whatever their time.
                If minDate = Nothing OrElse minDate.Date >= pDate.Date Then
                    logEx(clsSysMst.logLevel.NRM, Nothing, Nothing, "clsQUAVOTEC_LOG", Nothing, "putLogFile", "処理終了　ログ最小日>=削除対象日")
                    Exit Do
                End If

                ' The range normally ends one second before midnight on the last day of minDate's
                ' month. If that is later than pDate, it is pulled back to the end of the day
                ' before pDate. For example, a cutoff on the 10th at 14:30:00 gives the 9th at
                ' 23:59:59.
                Dim toDate = getLastDayOfMonth(minDate)
                If Not (toDate = Nothing OrElse toDate <= pDate) Then
                    toDate = pDate.AddHours(pDate.Hour * -1)
                    toDate = toDate.AddMinutes(toDate.Minute * -1)
                    toDate = toDate.AddSeconds(toDate.Second * -1 - 1)
                End If
                ' Keeps BETWEEN from receiving a start later than its end.
                If toDate < minDate Then
                    toDate = minDate
                End If

                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    Dim al As ArrayList = Nothing
                    Dim csvDt As clsCSV = Nothing
                    Dim al2 As ArrayList = Nothing

                    Try

                        al = New ArrayList()
                        ' The name carries minDate's yyyyMM, and one pass never crosses a month
                        ' end, so all rows of a pass go to that month's file in LogDir.
                        csvDt = New clsCSV(CST_LOGFILE_NM & minDate.ToString("yyyyMM") & ".log", clsSysMst.ctlConfigData.LogDir)
                        al2 = New ArrayList()
                        ' BETWEEN includes both ends; the DELETE below uses the same two bounds.
                        db.setSQL("SELECT HOST_NM,LOG_DT,SERIAL_NO,LOGIN_DT,PUTGRP_NO,USER_CD,LOG_MODE,DLL_CD,FNC_CD,FNC_POS,PRD_NM,FNC_NM,ACTION_NM,LASTUPD_DT FROM QUAVOTEC_LOG WHERE LASTUPD_DT BETWEEN @FROM_LOG_DT AND @TO_LOG_DT", False)
                        db.setParam("@FROM_LOG_DT", clsDB.Enum_dbType.dbDateTime)
                        db.setParam("@TO_LOG_DT", clsDB.Enum_dbType.dbDateTime)
                        db.setVal("@FROM_LOG_DT", minDate)
                        db.setVal("@TO_LOG_DT", toDate)
                        logEx(clsSysMst.logLevel.NRM, Nothing, Nothing, "clsQUAVOTEC_LOG", Nothing, "putLogFile", "検索期間(" & minDate & "～" & toDate & ")")
                        logEx(clsSysMst.logLevel.NRM, Nothing, Nothing, "clsQUAVOTEC_LOG", Nothing, "putLogFile", "ログ検索開始")

                        ' When the returned count is zero, nothing is written or deleted in this
                        ' pass.
                        Dim wCnt As Integer = db.execQuery(GetType(datQUAVOTEC_LOG), al, True)

                        If wCnt > 0 Then
                            logEx(clsSysMst.logLevel.NRM, Nothing, Nothing, "clsQUAVOTEC_LOG", Nothing, "putLogFile", "ログ検索終了→CSV出力開始")
                            For Each dt As datQUAVOTEC_LOG In al
                                ' al2 is a reused buffer for one CSV line, filled with 14 fields
                                ' in the SELECT column order.
                                al2.Clear()
                                al2.Add(dt.HOST_NM)
                                al2.Add(dt.LOG_DT.ToString)
                                al2.Add(dt.SERIAL_NO.ToString)
                                ' An unset login time is passed as Nothing rather than as the text
                                ' of Date.MinValue.
                                If dt.LOGIN_DT = Nothing Then
                                    al2.Add(Nothing)
                                Else
                                    al2.Add(dt.LOGIN_DT.ToString)
                                End If
                                al2.Add(dt.PUTGRP_NO.ToString)
                                al2.Add(dt.USER_CD)
                                al2.Add(dt.LOG_MODE)
                                al2.Add(dt.DLL_CD)
                                al2.Add(dt.FNC_CD)
                                al2.Add(dt.FNC_POS)
                                al2.Add(dt.PRD_NM)
                                al2.Add(dt.FNC_NM)
                                al2.Add(dt.ACTION_NM)
                                al2.Add(dt.LASTUPD_DT.ToString)
                                csvDt.putCSV(al2)
                            Next

                            logEx(clsSysMst.logLevel.NRM, Nothing, Nothing, "clsQUAVOTEC_LOG", Nothing, "putLogFile", "CSV出力終了→ログ削除開始")

                            ' Deleting only after every row has been handed to the file means a
                            ' failure during export leaves the rows in the table.
                            db.setSQL("DELETE QUAVOTEC_LOG WHERE LASTUPD_DT BETWEEN @FROM_LOG_DT AND @TO_LOG_DT", False)
                            db.setParam("@FROM_LOG_DT", clsDB.Enum_dbType.dbDateTime)
                            db.setParam("@TO_LOG_DT", clsDB.Enum_dbType.dbDateTime)

                            db.setVal("@FROM_LOG_DT", minDate)
                            db.setVal("@TO_LOG_DT", toDate)
                            db.execNonQuery()

                            logEx(clsSysMst.logLevel.NRM, Nothing, Nothing, "clsQUAVOTEC_LOG", Nothing, "putLogFile", "ログ削除終了")
                        End If

                    Catch ex As Exception
                        Throw
                    Finally
                        ' This cleanup runs on success and on failure, so csvDt is disposed before
                        ' the next pass builds a new one.
                        al.Clear()
                        If csvDt IsNot Nothing Then
                            csvDt.Dispose()
                        End If
                        If al2 IsNot Nothing Then
                            al2.Clear()
                        End If
                        al2 = Nothing
                        csvDt = Nothing
                        al = Nothing
                    End Try
                End Using
            Loop

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 印刷操作Logの中で最小の日付を取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getMinimumLogDate() As Date
        ' Stays Date.MinValue unless the MIN query yields a row; putLogFile reads that value as
        ' having no logs.
        Dim minDate As Date = Nothing

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Dim al As ArrayList = Nothing
                Try

                    al = New ArrayList()
                    db.setSQL("SELECT MIN(LASTUPD_DT) AS MIN_DATE FROM QUAVOTEC_LOG ", False)
                    Dim wCnt As Integer = db.execQuery(GetType(datQUAVOTEC_LOG_MINDATE), al, True)

                    If wCnt > 0 Then
                        minDate = CType(al.Item(0), datQUAVOTEC_LOG_MINDATE).MIN_DATE
                    End If

                Catch ex As Exception
                    Throw
                Finally
                    al.Clear()
                End Try
            End Using

            Return minDate

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' pDateの月の末日をを取得する
    ''' </summary>
    ''' <param name="pDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getLastDayOfMonth(ByVal pDate As Date) As Date
        Dim wDate As Date = Nothing
        Try
            ' Moves to the next month, back to its first day, and strips hours, minutes and
            ' seconds, then steps back one second. A value on the 15th at 10:20:30 gives the last
            ' day of that month at 23:59:59; resetting to day one also undoes the day clamping
            ' that AddMonths applies to short months.
            wDate = pDate.AddMonths(1)
            wDate = wDate.AddDays(wDate.Day * -1 + 1)
            wDate = wDate.AddHours(wDate.Hour * -1)
            wDate = wDate.AddMinutes(wDate.Minute * -1)
            wDate = wDate.AddSeconds(wDate.Second * -1 - 1)
        Catch ex As Exception
            Throw
        End Try
        Return wDate
    End Function

    ''' <summary>
    ''' ログ削除
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub delLogdata(ByVal pDate As Date)

        logEx(clsSysMst.logLevel.NRM, Nothing, Nothing, "clsQUAVOTEC_LOG", Nothing, "delLogdata", "指定日以前のログを削除 Start")

        Try

            Using Db As New clsDB(clsSysMst.ctlConfigData, False)

                ' Compares the full timestamp, so the rows deleted include the exact instant
                ' pDate, and nothing is exported first.
                Db.setSQL("DELETE QUAVOTEC_LOG WHERE LASTUPD_DT <= @FROM_LOG_DT", False)
                Db.setParam("@FROM_LOG_DT", clsDB.Enum_dbType.dbDateTime)

                Db.setVal("@FROM_LOG_DT", pDate)
                Db.execNonQuery()
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

End Class
