''' <summary>
''' Shows a patient header (patient, admission or ward-transfer details) on a form and loads the
''' data behind it. A caller first uses getPatientInfo to query one of three SQL shapes, chosen by
''' the admission-history and transfer numbers, into a DataTable whose columns have the same names
''' in every shape. Assigning that table to DataSource stores it and, at run time inside a top-level
''' control, calls setPatientData, which fills the labels from the first row only. The Title setter
''' keeps a picture box matched in size to the title label. EndProc closes the form without running
''' validation first.
''' </summary>
Public Class BRIVIVEL000F020

    ''' <summary>
    ''' フォームタイトル
    ''' </summary>
    ''' <remarks></remarks>
    Private _title As String = "処理名称"

    ''' <summary>
    ''' 開始日ラベル
    ''' </summary>
    ''' <remarks></remarks>
    Public Const C_START_DT As String = "開始日"

    ''' <summary>
    ''' 終了日ラベル
    ''' </summary>
    ''' <remarks></remarks>
    Public Const C_END_DT As String = "終了日"

    ''' <summary>
    ''' 入院日ラベル
    ''' </summary>
    ''' <remarks></remarks>
    Public Const C_HSP_DT As String = "入院日"

    ''' <summary>
    ''' 退院日ラベル
    ''' </summary>
    ''' <remarks></remarks>
    Public Const C_OUT_HSP_DT As String = "退院日"

    ''' <summary>
    ''' 都度判定用（0）
    ''' </summary>
    ''' <remarks></remarks>
    Public Const C_NONE As String = "0"

    ''' <summary>
    ''' データソース（患者基本）
    ''' </summary>
    ''' <remarks></remarks>
    Private _DataSource As DataTable = New DataTable()

    ''' <summary>
    ''' フォームタイトル
    ''' </summary>
    ''' <value>文字列</value>
    ''' <returns>文字列</returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("ヘッダー部のタイトルを設定します。")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("カスタムプロパティ")> _
    <System.ComponentModel.DefaultValue("処理名称")> _
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)

            '未設定の場合、デフォルトの文字列を設定
            If value.Length = 0 Then value = "処理名称"
            ' An empty string falls back to the same default as the field initialiser, so the
            ' header never shows a blank title.
            _title = value

            ' Invalidate on both controls only queues a repaint, so the new text and resized
            ' picture box appear on the next paint.
            lbl002BRIVIVEL000F020.Text = _title
            lbl002BRIVIVEL000F020.Invalidate()

            ' The picture box takes the label's current size, so this must run after the label's
            ' Text changes. It is placed 3 pixels right of and 3 pixels below the label's top-left
            ' corner, for example label at (10,20) gives (13,23).
            pct003BRIVIVEL000F020.Height = lbl002BRIVIVEL000F020.Height
            pct003BRIVIVEL000F020.Width = lbl002BRIVIVEL000F020.Width
            pct003BRIVIVEL000F020.Location = New Point(lbl002BRIVIVEL000F020.Location.X + 3, lbl002BRIVIVEL000F020.Location.Y + 3)
            pct003BRIVIVEL000F020.Invalidate()

        End Set
    End Property

    ''' <summary>
    ''' データソース（患者基本）
    ''' </summary>
    ''' <value>データテーブル</value>
    ''' <returns>データテーブル</returns>
    ''' <remarks></remarks>
    Public Property DataSource() As DataTable
        Get
            Return _DataSource
        End Get
        Set(ByVal value As DataTable)
            Try
                ' The table is stored before the labels are filled, so it stays assigned even if
                ' setPatientData throws and the error goes to the top-level control's ErrorProc.
                _DataSource = value
                'デザイナーモードは除く
                If Not Me.DesignMode AndAlso Not Me.TopLevelControl Is Nothing Then
                    ' In the designer, or before the control is parented to a top-level control,
                    ' only the table is stored and the labels keep their old text.
                    setPatientData()
                End If

            Catch ex As Exception
                'デザイナーモードは除く
                If Not Me.DesignMode AndAlso Not Me.TopLevelControl Is Nothing Then
                    ' The top-level control must be an TELREMEX.frmBase, or this cast throws inside the
                    ' error handler.
                    CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
                End If
            End Try
        End Set
    End Property

    ''' <summary>
    ''' 患者基本部分の情報を取得
    ''' </summary>
    ''' <param name="strPatient_No">患者ＩＤ</param>
    ''' <param name="iHsp_History_No">入院履歴番号</param>
    ''' <param name="iCH_No">転科番号</param>
    ''' <returns>取得した患者情報</returns>
    ''' <remarks></remarks>
    Public Function getPatientInfo(ByVal strPatient_No As String, ByVal iHsp_History_No As Integer, ByVal iCH_No As Integer) As DataTable
        log(TELREMEX.clsSysMst.logLevel.DBG, "getPatientInfo", "患者情報取得処理")
        Try
            ' The table is returned with whatever rows the chosen query produced; zero rows is a
            ' normal result that setPatientData shows as cleared labels.
            Dim ctlSet As New DataTable

            ' The Using block disposes the database object on both return and rethrow, so no
            ' connection outlives this call.
            Using ctlDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With ctlDB
                    Try
                        ' History number 0 selects the patient-only query, and iCH_No is then
                        ' ignored. For example (p, 0, 5) still returns HSP_HISTORY_NO 0 and CH_NO
                        ' 0.
                        If iHsp_History_No = 0 Then
                            ' All three queries return the same fifteen column names, so
                            ' setPatientData can read by fixed names whichever query ran. The
                            ' admission and transfer columns come back as literal 0 or empty
                            ' strings, and the LEFT JOIN on gender still returns the patient row
                            ' when no gender matches.
                            .setSQLDa("SELECT " & _
                                      " BI.PATIENT_NO" & _
                                      ",  BI.PATIENT_NM" & _
                                      ",  BI.BIRTH_DT" & _
                                      ",  GEN.GENDER_NM" & _
                                      ",   0 AS HSP_HISTORY_NO" & _
                                      ",  0 AS CH_NO" & _
                                      ",  '' AS BYOREKI_NO" & _
                                      ",  '' AS DEPT_NM" & _
                                      ",  '' AS WARD_NM" & _
                                      ",  '' AS START_DT" & _
                                      ",  '' AS END_DT" & _
                                      ",  '' AS OUT_HSP_CNL_NM" & _
                                      ",  '' AS HSP_CNL_NM" & _
                                      ",  '' AS OUT_HSP_OUTCOME_NM" & _
                                      ",  '' AS STAFF_NM" & _
                                      "  FROM QUAVOTEC_BASICINFO BI" & _
                                      " LEFT JOIN XTM_GENDER GEN" & _
                                      "  ON BI.GENDER_CD = GEN.GENDER_CD" & _
                                      "  WHERE BI.PATIENT_NO = @PATIENT_NO", False)
                            ' The patient number is bound as a parameter rather than concatenated
                            ' into the SQL text.
                            .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            .setValDa("@PATIENT_NO", strPatient_No)
                        Else
                            ' With a history number and transfer number 0, for example (p, 3, 0),
                            ' the admission query runs with HSP_HISTORY_NO = 3 and returns CH_NO
                            ' as a literal 0.
                            If iCH_No = 0 Then
                                ' The INNER JOIN keeps only the admission row whose history number
                                ' matches, so a patient with no such admission yields zero rows.
                                ' HSP_DT and OUT_HSP_DT are aliased to START_DT and END_DT so the
                                ' date columns share the names used by the other two queries.
                                .setSQLDa("SELECT " & _
                                          " BI.PATIENT_NO" & _
                                          ",  BI.PATIENT_NM" & _
                                          ",  BI.BIRTH_DT" & _
                                          ",  GEN.GENDER_NM" & _
                                          ",  HSP.HSP_HISTORY_NO" & _
                                          ",  0 AS CH_NO" & _
                                          ",  HSP.BYOREKI_NO" & _
                                          ",  DEP.DEPT_NM" & _
                                          ",  WAR.WARD_NM" & _
                                          ",  HSP.HSP_DT AS START_DT" & _
                                          ",  HSP.OUT_HSP_DT AS END_DT" & _
                                          ",  OHC.OUT_HSP_CNL_NM" & _
                                          ",  HSC.HSP_CNL_NM" & _
                                          ",  OHO.OUT_HSP_OUTCOME_NM" & _
                                          ",  SF.STAFF_NM" & _
                                          "  FROM QUAVOTEC_BASICINFO BI" & _
                                          " INNER JOIN LORRIRIA_HSP HSP" & _
                                          "  ON BI.PATIENT_NO = HSP.PATIENT_NO" & _
                                          "  AND HSP.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                          " LEFT JOIN MTM_DEPT DEP" & _
                                          "  ON HSP.DEPT_CD = DEP.DEPT_CD" & _
                                          "  LEFT JOIN MTM_OUT_HSP_CNL OHC" & _
                                          "  ON HSP.OUT_HSP_CNL_CD = OHC.OUT_HSP_CNL_CD" & _
                                          "  LEFT JOIN MTM_HSP_CNL HSC" & _
                                          "  ON HSP.HSP_CNL_CD = HSC.HSP_CNL_CD" & _
                                          " LEFT JOIN MTM_OUT_HSP_OUTCOME	OHO" & _
                                          "  ON HSP.OUT_HSP_OUTCOME_CD = OHO.OUT_HSP_OUTCOME_CD" & _
                                          "  LEFT JOIN MTM_WARD	WAR" & _
                                          "  On HSP.WARD_CD = WAR.WARD_CD" & _
                                          "  LEFT JOIN XTM_GENDER GEN" & _
                                          "  ON BI.GENDER_CD = GEN.GENDER_CD" & _
                                          "  LEFT JOIN XTM_STAFF SF" & _
                                          "  ON HSP.DOCTOR_CD = SF.STAFF_CD" & _
                                          "  WHERE BI.PATIENT_NO = @PATIENT_NO", False)
                                .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@PATIENT_NO", strPatient_No)

                                .setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                ' The integer is passed as text while the parameter is typed
                                ' dbInt, so setValDa receives every value as a string.
                                .setValDa("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                            Else
                                ' When both numbers are non-zero, for example (p, 3, 2), the
                                ' transfer table is joined on patient, history and transfer
                                ' number. END_CNL_CD, START_CNL_CD and END_OUTCOME_CD are looked
                                ' up in the same masters as the admission codes, so the output
                                ' column names match the admission query.
                                .setSQLDa("SELECT " & _
                                          " BI.PATIENT_NO" & _
                                          ",  BI.PATIENT_NM" & _
                                          ",  BI.BIRTH_DT" & _
                                          ",  GEN.GENDER_NM" & _
                                          ",  CH.HSP_HISTORY_NO" & _
                                          ",  CH.CH_NO" & _
                                          ",  CH.BYOREKI_NO" & _
                                          ",  DEP.DEPT_NM" & _
                                          ",  WAR.WARD_NM" & _
                                          ",  CH.START_DT" & _
                                          ",  CH.END_DT" & _
                                          ",  OHC.OUT_HSP_CNL_NM" & _
                                          ",  HSC.HSP_CNL_NM" & _
                                          ",  OHO.OUT_HSP_OUTCOME_NM" & _
                                          ",  SF.STAFF_NM" & _
                                          "  FROM QUAVOTEC_BASICINFO BI" & _
                                          " INNER JOIN LORRIRIA_CH CH" & _
                                          "  ON BI.PATIENT_NO = CH.PATIENT_NO" & _
                                          "  AND CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                          "  AND CH.CH_NO = @CH_NO" & _
                                          " LEFT JOIN MTM_DEPT DEP" & _
                                          "  ON CH.DEPT_CD = DEP.DEPT_CD" & _
                                          "  LEFT JOIN MTM_OUT_HSP_CNL OHC" & _
                                          "  ON CH.END_CNL_CD = OHC.OUT_HSP_CNL_CD" & _
                                          "  LEFT JOIN MTM_HSP_CNL HSC" & _
                                          "  ON CH.START_CNL_CD = HSC.HSP_CNL_CD" & _
                                          " LEFT JOIN MTM_OUT_HSP_OUTCOME	OHO" & _
                                          "  ON CH.END_OUTCOME_CD = OHO.OUT_HSP_OUTCOME_CD" & _
                                          "  LEFT JOIN MTM_WARD	WAR" & _
                                          "  On CH.WARD_CD = WAR.WARD_CD" & _
                                          "  LEFT JOIN XTM_GENDER GEN" & _
                                          "  ON BI.GENDER_CD = GEN.GENDER_CD" & _
                                          "  LEFT JOIN XTM_STAFF SF" & _
                                          "  ON CH.DOCTOR_CD = SF.STAFF_CD" & _
                                          "  WHERE BI.PATIENT_NO = @PATIENT_NO", False)
                                .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@PATIENT_NO", strPatient_No)

                                .setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                .setValDa("@HSP_HISTORY_NO", iHsp_History_No.ToString)

                                .setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                .setValDa("@CH_NO", iCH_No.ToString)
                            End If
                        End If
                        ' The query runs only after every parameter for the chosen branch is
                        ' declared and given a value; the results fill ctlSet.
                        .execQueryDa(ctlSet)

                    Catch ex As Exception
                        ' A bare Throw rethrows the original exception with its stack intact,
                        ' after the Using block disposes the database object.
                        Throw

                    End Try
                End With
            End Using

            '取得した情報を返す
            Return ctlSet

        Catch CtlEx As Exception
            ' The caller receives the exception unchanged; nothing is logged or wrapped here.
            Throw

        End Try
    End Function

    ''' <summary>
    ''' 患者基本情報の表示設定
    ''' </summary>
    ''' <remarks>データソースの情報をもとに患者基本情報を表示する</remarks>
    Private Sub setPatientData()
        log(TELREMEX.clsSysMst.logLevel.DBG, "getPatientInfo", "患者情報取得処理")
        Try
            Dim strRyakugou As String = ""

            ' A Nothing or empty table goes to the Else branch, which clears the value labels.
            ' Only Rows(0) is ever read, so any extra rows are ignored.
            If Not _DataSource Is Nothing AndAlso _DataSource.Rows.Count > 0 Then
                '院略称を設定する
                strRyakugou = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00130)
                ' The patient-only query returns HSP_HISTORY_NO as 0, so its text "0" equals
                ' C_NONE and the hospital-abbreviation and date caption labels are blanked.
                If _DataSource.Rows(0).Item("HSP_HISTORY_NO").ToString = C_NONE Then
                    lbl012BRIVIVEL000F020.Text = Nothing
                    lbl015BRIVIVEL000F020.Text = Nothing
                    lbl024BRIVIVEL000F020.Text = Nothing
                ElseIf _DataSource.Rows(0).Item("CH_NO").ToString = C_NONE Then
                    ' With an admission but CH_NO "0", the date captions read as admission and
                    ' discharge dates; otherwise, below, they read as start and end dates of the
                    ' transfer.
                    lbl012BRIVIVEL000F020.Text = strRyakugou
                    lbl015BRIVIVEL000F020.Text = C_HSP_DT
                    lbl024BRIVIVEL000F020.Text = C_OUT_HSP_DT
                Else
                    lbl012BRIVIVEL000F020.Text = strRyakugou
                    lbl015BRIVIVEL000F020.Text = C_START_DT
                    lbl024BRIVIVEL000F020.Text = C_END_DT
                End If

                ' ToString on a DBNull value gives an empty string, so missing values from the
                ' LEFT JOINs show as blank labels and do not throw.
                lbl008BRIVIVEL000F020.Text = _DataSource.Rows(0).Item("PATIENT_NO").ToString
                lbl009BRIVIVEL000F020.Text = _DataSource.Rows(0).Item("HSP_HISTORY_NO").ToString
                lbl011BRIVIVEL000F020.Text = _DataSource.Rows(0).Item("CH_NO").ToString
                lbl013BRIVIVEL000F020.Text = _DataSource.Rows(0).Item("BYOREKI_NO").ToString
                lbl014BRIVIVEL000F020.Text = _DataSource.Rows(0).Item("DEPT_NM").ToString
                ' The empty-string check covers both DBNull and the literal '' from the
                ' patient-only query, so CDate only runs on a real value.
                If String.IsNullOrEmpty(_DataSource.Rows(0).Item("START_DT").ToString) Then
                    lbl016BRIVIVEL000F020.Text = Nothing
                Else
                    ' The "/" in the format string is the culture's date separator, so the shown
                    ' separator follows the current culture.
                    lbl016BRIVIVEL000F020.Text = CDate(_DataSource.Rows(0).Item("START_DT")).ToString("yyyy/MM/dd")
                End If
                lbl017BRIVIVEL000F020.Text = _DataSource.Rows(0).Item("HSP_CNL_NM").ToString
                lbl018BRIVIVEL000F020.Text = _DataSource.Rows(0).Item("OUT_HSP_OUTCOME_NM").ToString
                lbl019BRIVIVEL000F020.Text = _DataSource.Rows(0).Item("PATIENT_NM").ToString
                lbl020BRIVIVEL000F020.Text = _DataSource.Rows(0).Item("GENDER_NM").ToString

                '生年月日がある場合、表示設定を行う
                If String.IsNullOrEmpty(_DataSource.Rows(0).Item("BIRTH_DT").ToString) Then
                    lbl021BRIVIVEL000F020.Text = Nothing
                Else
                    '生年月日の表示設定
                    Dim strNenGouKbn As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00030)
                    ' CStr on the enum member gives its numeric text, so the environment setting
                    ' must hold that number for the Japanese-era format to be chosen.
                    If strNenGouKbn = CStr(TELREMEX.clsConst.Enum_BirthDtInput.Jp) Then
                        Dim CaT As New System.Globalization.JapaneseCalendar
                        Dim cmZCal As New clsCalender
                        ' The era prefix comes from clsCalender.getGengoHalf, and
                        ' JapaneseCalendar.GetYear gives the year within the era, padded to two
                        ' digits, then "/MM/dd". For example, an era year of 5 becomes "05".
                        lbl021BRIVIVEL000F020.Text = cmZCal.getGengoHalf(CDate(_DataSource.Rows(0).Item("BIRTH_DT"))) & CaT.GetYear(CDate(_DataSource.Rows(0).Item("BIRTH_DT"))).ToString("00") & "/" & CDate(_DataSource.Rows(0).Item("BIRTH_DT")).ToString("MM/dd")
                    Else
                        ' Any other setting value shows the Gregorian year with four digits.
                        lbl021BRIVIVEL000F020.Text = CDate(_DataSource.Rows(0).Item("BIRTH_DT")).ToString("yyyy/MM/dd")
                    End If
                End If

                lbl023BRIVIVEL000F020.Text = _DataSource.Rows(0).Item("WARD_NM").ToString
                ' END_DT is often empty, as with the patient-only query's literal '' or a missing
                ' discharge date, and it is then shown blank instead of being passed to CDate.
                If String.IsNullOrEmpty(_DataSource.Rows(0).Item("END_DT").ToString) Then
                    lbl025BRIVIVEL000F020.Text = Nothing
                Else
                    lbl025BRIVIVEL000F020.Text = CDate(_DataSource.Rows(0).Item("END_DT")).ToString("yyyy/MM/dd")
                End If
                lbl026BRIVIVEL000F020.Text = _DataSource.Rows(0).Item("OUT_HSP_CNL_NM").ToString
                lbl027BRIVIVEL000F020.Text = _DataSource.Rows(0).Item("STAFF_NM").ToString
            Else
                ' These are the same value labels filled above; the three caption labels keep
                ' their previous text in this branch.
                lbl008BRIVIVEL000F020.Text = Nothing
                lbl009BRIVIVEL000F020.Text = Nothing
                lbl011BRIVIVEL000F020.Text = Nothing
                lbl013BRIVIVEL000F020.Text = Nothing
                lbl014BRIVIVEL000F020.Text = Nothing
                lbl016BRIVIVEL000F020.Text = Nothing
                lbl017BRIVIVEL000F020.Text = Nothing
                lbl018BRIVIVEL000F020.Text = Nothing
                lbl019BRIVIVEL000F020.Text = Nothing
                lbl020BRIVIVEL000F020.Text = Nothing
                lbl021BRIVIVEL000F020.Text = Nothing
                lbl023BRIVIVEL000F020.Text = Nothing
                lbl025BRIVIVEL000F020.Text = Nothing
                lbl026BRIVIVEL000F020.Text = Nothing
                lbl027BRIVIVEL000F020.Text = Nothing
            End If

        Catch CtlEx As Exception
            ' Exceptions go up to the DataSource setter, whose Catch sends them to ErrorProc.
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタンが押されたときの処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub EndProc()

        log(TELREMEX.clsSysMst.logLevel.DBG, "EndProc", "終了処理 Start")

        Try
            ' Turning off AutoValidate before Close stops Validating handlers on the focused
            ' control from running and cancelling the close.
            Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
            ' Close raises the form's closing events, and a handler can still cancel them.
            ' Exceptions from this point are rethrown to the caller.
            Me.Close()

        Catch ctlEx As Exception

            Throw

        End Try

    End Sub
End Class
