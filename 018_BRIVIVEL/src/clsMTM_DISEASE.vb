''' <summary>
''' Reads rows of the MTM_DISEASE table and inserts new ones, sending every query through the clsDB
''' helper. Each read method opens its own clsDB from clsSysMst.ctlConfigData inside a Using block.
''' It declares parameters with setParam, gives them values with setVal, and lets execQuery fill an
''' ArrayList with datMTM_DISEASE_OneRec or datMTM_DISEASE_PLUS_OneRec objects. The single-record
''' reads match the MNG_DIV and MNG_NO pair, the list reads match ICD10_CD, and the PLUS variants
''' add eight group names through left joins. The insert runs on a clsDB the caller passes in, and
''' getMTM_DISEASE_MAX_MNG_NO computes the highest MNG_NO plus one for a division.
''' </summary>
Public NotInheritable Class clsMTM_DISEASE
    Implements IDisposable

#Region " Dispose処理 "
    ' 重複する呼び出しを検出するには
    Protected disposed As Boolean = False

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' The disposed flag only records that Dispose has run. The class holds no connection or
        ' other resource, so the disposing branch is empty and the flag is set again on every
        ' call.
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub

#Region " IDisposable Support "
    ' Visual Basic によって追加されたコードは、破棄可能なパターンを正しく実装するために必要です。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        ' Keeps the standard dispose pattern; the class declares no finalizer, so nothing else
        ' depends on this call.
        GC.SuppressFinalize(Me)
    End Sub
#End Region


#End Region

    ''' <summary>
    ''' Returns the disease record whose MNG_DIV and MNG_NO both match, or Nothing when none does.
    ''' The query runs on a fresh connection, execQuery puts the mapped rows into lst, and only
    ''' lst(0) is returned, so if the pair ever matched more than one row the others would be
    ''' dropped. Database errors reach the caller unchanged.
    ''' </summary>
    Public Function getMTM_DISEASE_OneRec(ByVal MNG_DIV As String, ByVal MNG_NO As Integer) As datMTM_DISEASE_OneRec
        Dim ret As datMTM_DISEASE_OneRec = Nothing

        Dim lst As ArrayList
        Dim ret1 As Long
        Try
            lst = New ArrayList

            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                '=== SQL文の設定 ==========
                db.setSQL("SELECT MNG_DIV, MNG_NO, DISEASE_NM, DISEASE_KNM, ICD10_CD, L_GRP_CD, M_GRP_CD, S_GRP_CD, GRP300_CD," & _
                           " A_GRP_CD, B_GRP_CD, C_GRP_CD, DEATH_GRP_CD, ICD10_PLURAL_GRP_CD, ADOPTION_DIV, DISEASE_EXCHANGE_CD," & _
                           " ICD10_ACCURACY, PLURAL_ICD_CANDIDATE, RECEIPT_CD, RECEIPT_SPT_NM, RECEIPT_SPT_ACCURACY, SINGLE_UNUSE_DIV," & _
                           " EXCLUDE_INSURANCE_DIV, NONDSP_FLG, DSP_GRP1_FLG, DSP_GRP2_FLG, DSP_GRP3_FLG, DSP_GRP4_FLG," & _
                           " DSP_GRP5_FLG, ABBREVIATION, HSP_DISEASE_CD, UPDATE_DT, CHANGE_HISTORY_NO, DESTINATION_DISEASE_MNG_NO," & _
                           " LASTUPDUSER_CD, LASTUPD_DT FROM MTM_DISEASE" & _
                           " WHERE MNG_DIV = @MNG_DIV AND MNG_NO = @MNG_NO", False)
                ' Parameters are declared with their types before any value is set, and the names
                ' given here must match the @ placeholders in the SQL text and in the setVal calls
                ' below.
                db.setParam("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@MNG_NO", clsDB.Enum_dbType.dbInt)
                '=== パラメータ値の設定 ==========
                db.setVal("@MNG_DIV", MNG_DIV)
                db.setVal("@MNG_NO", MNG_NO, False)

                ' execQuery adds one datMTM_DISEASE_OneRec per result row to lst and returns the
                ' row count that the next test reads.
                ret1 = db.execQuery(GetType(datMTM_DISEASE_OneRec), lst, True)

                ' A count of 0 means the pair was not found, so the caller gets Nothing rather
                ' than an empty record and must check for it before reading fields.
                If ret1 > 0 Then
                    ret = CType(lst(0), datMTM_DISEASE_OneRec)
                Else
                    ret = Nothing
                End If

            End Using
        Catch ex As Exception
            ' Throw with no argument rethrows the same exception with its original stack trace,
            ' after Using has already released the connection.
            Throw
        Finally
            ' Runs on both success and failure and does not touch ret, so the value returned below
            ' is unaffected.
            lst = Nothing
            ret1 = 0
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' Returns every disease record with the given ICD10_CD, sorted by MNG_DIV and then MNG_NO, or
    ''' Nothing when there are none. An empty result is never returned as an empty ArrayList, so
    ''' callers must test for Nothing before reading Count.
    ''' </summary>
    Public Function getMTM_DISEASE_SAME_ICD10_CD(ByVal ICD10_CD As String) As ArrayList
        '===== 変数宣言 
        Dim ret As ArrayList
        Dim ret1 As Long

        Try
            '=== 変数初期化 ==========
            ret = Nothing

            ' The list is created before the query because execQuery adds the mapped rows to the
            ' ArrayList it is given.
            ret = New ArrayList

            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                '=== SQL文の設定 ==========
                db.setSQL("SELECT MNG_DIV, MNG_NO, DISEASE_NM, DISEASE_KNM, ICD10_CD, L_GRP_CD, M_GRP_CD, S_GRP_CD, GRP300_CD," & _
                           " A_GRP_CD, B_GRP_CD, C_GRP_CD, DEATH_GRP_CD, ICD10_PLURAL_GRP_CD, ADOPTION_DIV, DISEASE_EXCHANGE_CD," & _
                           " ICD10_ACCURACY, PLURAL_ICD_CANDIDATE, RECEIPT_CD, RECEIPT_SPT_NM, RECEIPT_SPT_ACCURACY, SINGLE_UNUSE_DIV," & _
                           " EXCLUDE_INSURANCE_DIV, NONDSP_FLG, DSP_GRP1_FLG, DSP_GRP2_FLG, DSP_GRP3_FLG, DSP_GRP4_FLG," & _
                           " DSP_GRP5_FLG, ABBREVIATION, HSP_DISEASE_CD, UPDATE_DT, CHANGE_HISTORY_NO, DESTINATION_DISEASE_MNG_NO," & _
                           " LASTUPDUSER_CD, LASTUPD_DT FROM MTM_DISEASE" & _
                           " WHERE ICD10_CD = @ICD10_CD" & _
                           " ORDER BY MNG_DIV, MNG_NO", False)
                db.setParam("@ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
                '=== パラメータ値の設定 ==========
                db.setVal("@ICD10_CD", ICD10_CD)

                ' ret is filled directly, so after this call it already holds the result rows in
                ' ORDER BY sequence.
                ret1 = db.execQuery(GetType(datMTM_DISEASE_OneRec), ret, True)

                ' Example: an ICD10_CD that matches no row gives a count of 0, and the empty list
                ' is replaced with Nothing.
                If ret1 = 0 Then
                    ret = Nothing
                End If

            End Using
        Catch ex As Exception
            Throw
        End Try

        Return ret

    End Function


    ''' <summary>
    ''' Does the same lookup as getMTM_DISEASE_OneRec but also returns the names for the L, M, S,
    ''' 300, A, B, C and death group codes in a datMTM_DISEASE_PLUS_OneRec. Every join is a LEFT
    ''' JOIN, so a disease whose group code has no row in its group table is still returned, with
    ''' that name column null. Returns Nothing when the key pair is not found.
    ''' </summary>
    Public Function getMTM_DISEASE_PLUS_OneRec(ByVal MNG_DIV As String, ByVal MNG_NO As Integer) As datMTM_DISEASE_PLUS_OneRec
        Dim ret As datMTM_DISEASE_PLUS_OneRec = Nothing

        Dim lst As ArrayList
        Dim ret1 As Long
        Try
            lst = New ArrayList

            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                '=== SQL文の設定 ==========
                db.setSQL("SELECT D.MNG_DIV, D.MNG_NO, D.DISEASE_NM, D.DISEASE_KNM, D.ICD10_CD, D.L_GRP_CD, D.M_GRP_CD, D.S_GRP_CD, D.GRP300_CD, " & _
                           "D.A_GRP_CD, D.B_GRP_CD, D.C_GRP_CD, D.DEATH_GRP_CD, D.ICD10_PLURAL_GRP_CD, D.ADOPTION_DIV, D.DISEASE_EXCHANGE_CD, " & _
                           "D.ICD10_ACCURACY, D.PLURAL_ICD_CANDIDATE, D.RECEIPT_CD, D.RECEIPT_SPT_NM, D.RECEIPT_SPT_ACCURACY, D.SINGLE_UNUSE_DIV, " & _
                           "D.EXCLUDE_INSURANCE_DIV, D.NONDSP_FLG, D.DSP_GRP1_FLG, D.DSP_GRP2_FLG, D.DSP_GRP3_FLG, D.DSP_GRP4_FLG, " & _
                           "D.DSP_GRP5_FLG, D.ABBREVIATION, D.HSP_DISEASE_CD, D.UPDATE_DT, D.CHANGE_HISTORY_NO, D.DESTINATION_DISEASE_MNG_NO, " & _
                           "D.LASTUPDUSER_CD, D.LASTUPD_DT, L.L_GRP_NM, M.M_GRP_NM, S.S_GRP_NM, G.GRP300_NM, A.A_GRP_NM, " & _
                           "B.B_GRP_NM, C.C_GRP_NM, DE.DEATH_GRP_NM " & _
                           "FROM MTM_DISEASE AS D " & _
                           "LEFT JOIN MTM_DISEASE_L_GRP AS L ON D.L_GRP_CD = L.L_GRP_CD " & _
                           "LEFT JOIN MTM_DISEASE_M_GRP AS M ON D.M_GRP_CD = M.M_GRP_CD " & _
                           "LEFT JOIN MTM_DISEASE_S_GRP AS S ON D.S_GRP_CD = S.S_GRP_CD " & _
                           "LEFT JOIN MTM_DISEASE_300GRP AS G ON D.GRP300_CD = G.GRP300_CD " & _
                           "LEFT JOIN MTM_DISEASE_A_GRP AS A ON D.A_GRP_CD = A.A_GRP_CD " & _
                           "LEFT JOIN MTM_DISEASE_B_GRP AS B ON D.B_GRP_CD = B.B_GRP_CD " & _
                           "LEFT JOIN MTM_DISEASE_C_GRP AS C ON D.C_GRP_CD = C.C_GRP_CD " & _
                           "LEFT JOIN MTM_DEATH_GRP AS DE ON D.DEATH_GRP_CD = DE.DEATH_GRP_CD " & _
                           "WHERE D.MNG_DIV = @MNG_DIV AND D.MNG_NO = @MNG_NO", False)
                ' Only columns of the D alias are filtered, so the joined group tables add name
                ' columns but never remove a disease row.
                db.setParam("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@MNG_NO", clsDB.Enum_dbType.dbInt)
                '=== パラメータ値の設定 ==========
                db.setVal("@MNG_DIV", MNG_DIV)
                db.setVal("@MNG_NO", MNG_NO, False)

                ret1 = db.execQuery(GetType(datMTM_DISEASE_PLUS_OneRec), lst, True)

                ' If a group table held two rows with the same code, the join would return
                ' duplicate rows; only the first one is kept here.
                If ret1 > 0 Then
                    ret = CType(lst(0), datMTM_DISEASE_PLUS_OneRec)
                Else
                    ret = Nothing
                End If

            End Using
        Catch ex As Exception
            Throw
        Finally
            lst = Nothing
            ret1 = 0
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' List form of getMTM_DISEASE_PLUS_OneRec. It returns every disease with the given ICD10_CD,
    ''' with the group names joined in and sorted by MNG_DIV and then MNG_NO. As in
    ''' getMTM_DISEASE_SAME_ICD10_CD, no match gives Nothing rather than an empty list.
    ''' </summary>
    Public Function getMTM_DISEASE_PLUS_SAME_ICD10_CD(ByVal ICD10_CD As String) As ArrayList
        '===== 変数宣言 
        Dim ret As ArrayList
        Dim ret1 As Long

        Try
            '=== 変数初期化 ==========
            ret = Nothing

            ret = New ArrayList

            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                '=== SQL文の設定 ==========
                db.setSQL("SELECT D.MNG_DIV, D.MNG_NO, D.DISEASE_NM, D.DISEASE_KNM, D.ICD10_CD, D.L_GRP_CD, D.M_GRP_CD, D.S_GRP_CD, D.GRP300_CD, " & _
                           "D.A_GRP_CD, D.B_GRP_CD, D.C_GRP_CD, D.DEATH_GRP_CD, D.ICD10_PLURAL_GRP_CD, D.ADOPTION_DIV, D.DISEASE_EXCHANGE_CD, " & _
                           "D.ICD10_ACCURACY, D.PLURAL_ICD_CANDIDATE, D.RECEIPT_CD, D.RECEIPT_SPT_NM, D.RECEIPT_SPT_ACCURACY, D.SINGLE_UNUSE_DIV, " & _
                           "D.EXCLUDE_INSURANCE_DIV, D.NONDSP_FLG, D.DSP_GRP1_FLG, D.DSP_GRP2_FLG, D.DSP_GRP3_FLG, D.DSP_GRP4_FLG, " & _
                           "D.DSP_GRP5_FLG, D.ABBREVIATION, D.HSP_DISEASE_CD, D.UPDATE_DT, D.CHANGE_HISTORY_NO, D.DESTINATION_DISEASE_MNG_NO, " & _
                           "D.LASTUPDUSER_CD, D.LASTUPD_DT, L.L_GRP_NM, M.M_GRP_NM, S.S_GRP_NM, G.GRP300_NM, A.A_GRP_NM, " & _
                           "B.B_GRP_NM, C.C_GRP_NM, DE.DEATH_GRP_NM " & _
                           "FROM MTM_DISEASE AS D " & _
                           "LEFT JOIN MTM_DISEASE_L_GRP AS L ON D.L_GRP_CD = L.L_GRP_CD " & _
                           "LEFT JOIN MTM_DISEASE_M_GRP AS M ON D.M_GRP_CD = M.M_GRP_CD " & _
                           "LEFT JOIN MTM_DISEASE_S_GRP AS S ON D.S_GRP_CD = S.S_GRP_CD " & _
                           "LEFT JOIN MTM_DISEASE_300GRP AS G ON D.GRP300_CD = G.GRP300_CD " & _
                           "LEFT JOIN MTM_DISEASE_A_GRP AS A ON D.A_GRP_CD = A.A_GRP_CD " & _
                           "LEFT JOIN MTM_DISEASE_B_GRP AS B ON D.B_GRP_CD = B.B_GRP_CD " & _
                           "LEFT JOIN MTM_DISEASE_C_GRP AS C ON D.C_GRP_CD = C.C_GRP_CD " & _
                           "LEFT JOIN MTM_DEATH_GRP AS DE ON D.DEATH_GRP_CD = DE.DEATH_GRP_CD " & _
                           "WHERE D.ICD10_CD = @ICD10_CD " & _
                           "ORDER BY D.MNG_DIV, D.MNG_NO", False)
                db.setParam("@ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
                '=== パラメータ値の設定 ==========
                db.setVal("@ICD10_CD", ICD10_CD)

                ' execQuery adds one datMTM_DISEASE_PLUS_OneRec per joined row to ret and returns
                ' the count tested below.
                ret1 = db.execQuery(GetType(datMTM_DISEASE_PLUS_OneRec), ret, True)

                If ret1 = 0 Then
                    ret = Nothing
                End If

            End Using
        Catch ex As Exception
            Throw
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' Returns one more than the highest MNG_NO in the given division, or 1 when the division has
    ''' no rows yet. MAX without GROUP BY always yields exactly one row, and that row holds NULL
    ''' when nothing matches. This keeps Rows(0) readable and sends the empty case to the
    ''' parse-failure branch. Example: if the division's rows hold MNG_NO 3, 7 and 12, the query
    ''' returns 12 and the method returns 13.
    ''' </summary>
    Public Function getMTM_DISEASE_MAX_MNG_NO(ByVal MNG_DIV As String) As Integer
        '===== 変数宣言 
        Dim dtb As DataTable
        Dim ret1 As Integer, ret As Integer
        Try
            '=== 変数初期化 ==========
            dtb = New DataTable

            ' The SQL, parameter, value and execute calls here all use the Da family of clsDB
            ' methods, which fill a DataTable instead of a typed ArrayList.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                '=== SQL文の設定 ==========
                db.setSQLDa("SELECT MAX(MNG_NO) as MNG_NO " & _
                           " FROM MTM_DISEASE " & _
                           " WHERE MNG_DIV = @MNG_DIV", False)

                db.setParamDa("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)

                '=== パラメータ値の設定 ==========
                db.setValDa("@MNG_DIV", MNG_DIV)

                db.execQueryDa(dtb)

                ' If no table is available, numbering starts at 1.
                If dtb Is Nothing = False Then

                    ' ToString on a NULL maximum gives text that does not parse, so an empty
                    ' division falls to the branch that returns 1; a numeric maximum parses and is
                    ' incremented.
                    If Integer.TryParse(dtb.Rows(0).Item("MNG_NO").ToString, ret1) Then
                        ' If the stored maximum were Integer.MaxValue, this addition would throw
                        ' an OverflowException under Visual Basic's default overflow checking.
                        ret = ret1 + 1
                    Else
                        ret = 1
                    End If

                Else
                    ret = 1
                End If

            End Using
        Catch ex As Exception
            Throw
        Finally
            '=== 終了処理 ==========
        End Try
        ' Each path that does not throw assigns ret above, so the default 0 is never returned.
        Return ret

    End Function

    ''' <summary>
    ''' Inserts one MTM_DISEASE row built from DISEASERec on the clsDB the caller supplies, and
    ''' returns what execNonQuery returns, typed as Object. The connection belongs to the caller, so
    ''' this method neither opens nor disposes it, and any transaction around the insert is the
    ''' caller's to manage. The caller must already have set MNG_NO, for example from
    ''' getMTM_DISEASE_MAX_MNG_NO.
    ''' </summary>
    Public Function execInsMTM_DISEASE_OneRec(ByVal db As TELREMEX.clsDB, ByVal DISEASERec As datMTM_DISEASE_OneRec) _
                                   As Object
        ' Logs the start at debug level. The assembly, class and method names come from
        ' reflection, so the log entry follows any rename.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, _
                            Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod.Name, _
                            "共通基盤", "病名マスタ情報アクセスクラス", "病名マスタ情報１データを追加 Start")

        Try
            '==================================
            'SQL文の設定
            '==================================

            'SQL文
            db.setSQL("INSERT INTO MTM_DISEASE(" & _
                      " MNG_DIV, MNG_NO, DISEASE_NM, DISEASE_KNM, ICD10_CD, L_GRP_CD, M_GRP_CD, S_GRP_CD, GRP300_CD, " & _
                            "A_GRP_CD, B_GRP_CD, C_GRP_CD, DEATH_GRP_CD, ICD10_PLURAL_GRP_CD, ADOPTION_DIV, DISEASE_EXCHANGE_CD, " & _
                            "ICD10_ACCURACY, PLURAL_ICD_CANDIDATE, RECEIPT_CD, RECEIPT_SPT_NM, RECEIPT_SPT_ACCURACY, SINGLE_UNUSE_DIV, " & _
                            "EXCLUDE_INSURANCE_DIV, NONDSP_FLG, DSP_GRP1_FLG, DSP_GRP2_FLG, DSP_GRP3_FLG, DSP_GRP4_FLG, " & _
                            "DSP_GRP5_FLG, ABBREVIATION, HSP_DISEASE_CD, UPDATE_DT, CHANGE_HISTORY_NO, DESTINATION_DISEASE_MNG_NO, " & _
                            "LASTUPDUSER_CD, LASTUPD_DT) " & _
                      "VALUES (@MNG_DIV,@MNG_NO,@DISEASE_NM,@DISEASE_KNM,@ICD10_CD,@L_GRP_CD,@M_GRP_CD,@S_GRP_CD,@GRP300_CD," & _
                               "@A_GRP_CD,@B_GRP_CD,@C_GRP_CD,@DEATH_GRP_CD,@ICD10_PLURAL_GRP_CD,@ADOPTION_DIV,@DISEASE_EXCHANGE_CD," & _
                               "@ICD10_ACCURACY,@PLURAL_ICD_CANDIDATE,@RECEIPT_CD,@RECEIPT_SPT_NM,@RECEIPT_SPT_ACCURACY,@SINGLE_UNUSE_DIV," & _
                               "@EXCLUDE_INSURANCE_DIV,@NONDSP_FLG,@DSP_GRP1_FLG,@DSP_GRP2_FLG,@DSP_GRP3_FLG,@DSP_GRP4_FLG," & _
                               "@DSP_GRP5_FLG,@ABBREVIATION,@HSP_DISEASE_CD,@UPDATE_DT,@CHANGE_HISTORY_NO,@DESTINATION_DISEASE_MNG_NO," & _
                               "@LASTUPDUSER_CD,@LASTUPD_DT)", False)
            '==================================
            'パラメータ・パラメータ値の設定
            '==================================
            db.setParam("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
            ' Each parameter is declared and then given the value of the matching DISEASERec
            ' field, and its name must match a placeholder in the VALUES list above.
            db.setVal("@MNG_DIV", DISEASERec.MNG_DIV)

            db.setParam("@MNG_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@MNG_NO", DISEASERec.MNG_NO, False)

            db.setParam("@DISEASE_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DISEASE_NM", DISEASERec.DISEASE_NM)

            db.setParam("@DISEASE_KNM", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DISEASE_KNM", DISEASERec.DISEASE_KNM)

            db.setParam("@ICD10_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD10_CD", DISEASERec.ICD10_CD)

            db.setParam("@L_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@L_GRP_CD", DISEASERec.L_GRP_CD)

            db.setParam("@M_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@M_GRP_CD", DISEASERec.M_GRP_CD)

            db.setParam("@S_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@S_GRP_CD", DISEASERec.S_GRP_CD)

            db.setParam("@GRP300_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@GRP300_CD", DISEASERec.GRP300_CD)

            db.setParam("@A_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@A_GRP_CD", DISEASERec.A_GRP_CD)

            db.setParam("@B_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@B_GRP_CD", DISEASERec.B_GRP_CD)

            db.setParam("@C_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@C_GRP_CD", DISEASERec.C_GRP_CD)

            db.setParam("@DEATH_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DEATH_GRP_CD", DISEASERec.DEATH_GRP_CD)

            db.setParam("@ICD10_PLURAL_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD10_PLURAL_GRP_CD", DISEASERec.ICD10_PLURAL_GRP_CD)

            db.setParam("@ADOPTION_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ADOPTION_DIV", DISEASERec.ADOPTION_DIV)

            db.setParam("@DISEASE_EXCHANGE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DISEASE_EXCHANGE_CD", DISEASERec.DISEASE_EXCHANGE_CD)

            db.setParam("@ICD10_ACCURACY", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ICD10_ACCURACY", DISEASERec.ICD10_ACCURACY)

            db.setParam("@PLURAL_ICD_CANDIDATE", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PLURAL_ICD_CANDIDATE", DISEASERec.PLURAL_ICD_CANDIDATE)

            db.setParam("@RECEIPT_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@RECEIPT_CD", DISEASERec.RECEIPT_CD)

            db.setParam("@RECEIPT_SPT_NM", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@RECEIPT_SPT_NM", DISEASERec.RECEIPT_SPT_NM)

            db.setParam("@RECEIPT_SPT_ACCURACY", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@RECEIPT_SPT_ACCURACY", DISEASERec.RECEIPT_SPT_ACCURACY)

            db.setParam("@SINGLE_UNUSE_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SINGLE_UNUSE_DIV", DISEASERec.SINGLE_UNUSE_DIV)

            db.setParam("@EXCLUDE_INSURANCE_DIV", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@EXCLUDE_INSURANCE_DIV", DISEASERec.EXCLUDE_INSURANCE_DIV)

            ' The display flags are bound as integers, while the code and name columns around them
            ' are bound as NVarChar.
            db.setParam("@NONDSP_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@NONDSP_FLG", DISEASERec.NONDSP_FLG, False)
            db.setParam("@DSP_GRP1_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@DSP_GRP1_FLG", DISEASERec.DSP_GRP1_FLG, False)
            db.setParam("@DSP_GRP2_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@DSP_GRP2_FLG", DISEASERec.DSP_GRP2_FLG, False)
            db.setParam("@DSP_GRP3_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@DSP_GRP3_FLG", DISEASERec.DSP_GRP3_FLG, False)
            db.setParam("@DSP_GRP4_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@DSP_GRP4_FLG", DISEASERec.DSP_GRP4_FLG, False)
            db.setParam("@DSP_GRP5_FLG", clsDB.Enum_dbType.dbInt)
            db.setVal("@DSP_GRP5_FLG", DISEASERec.DSP_GRP5_FLG, False)

            db.setParam("@ABBREVIATION", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@ABBREVIATION", DISEASERec.ABBREVIATION)

            db.setParam("@HSP_DISEASE_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@HSP_DISEASE_CD", DISEASERec.HSP_DISEASE_CD)

            ' UPDATE_DT is bound as text taken from the record, which is separate from LASTUPD_DT
            ' below.
            db.setParam("@UPDATE_DT", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@UPDATE_DT", DISEASERec.UPDATE_DT)

            db.setParam("@CHANGE_HISTORY_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@CHANGE_HISTORY_NO", DISEASERec.CHANGE_HISTORY_NO)

            ' This column is bound as NVarChar even though MNG_NO itself is bound as an integer.
            db.setParam("@DESTINATION_DISEASE_MNG_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@DESTINATION_DISEASE_MNG_NO", DISEASERec.DESTINATION_DISEASE_MNG_NO)

            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            ' LASTUPDUSER_CD and LASTUPD_DT ignore any values in DISEASERec and use the login id
            ' and the local time at the moment of binding.
            db.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId)

            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@LASTUPD_DT", Now)

            ' The execNonQuery result is passed back to the caller unchanged.
            Return db.execNonQuery(False)

        Catch ex As Exception
            Throw
        Finally

        End Try

    End Function
End Class
