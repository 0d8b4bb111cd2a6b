' Drives an operation master entry screen: a management number or an ICD9CM code is entered,
' matching data is read from the MTM_OPE tables, and the large, middle and 3-digit group codes are
' turned into names. Input arrives three ways: leaving the management number field, leaving or
' pressing the button for the ICD9CM field, or picking a record on the BRIVIVEL140F010 search
' form, which comes back through rcvData. Each path ends in getMstData, which fills the name
' labels from the code labels. The MngDiv field is shared between the number lookup and the search
' result. RunProc checks input, asks for confirmation, stages work data from dgvList and calls
' UpdProc, whose base version only returns True.
#Region "Imports"
Imports System.Data
Imports TELREMEX
#End Region

Partial Public Class MSR000F040
    Inherits MSR.MSR000F010

#Region "定数"
#End Region

#Region "メンバ変数"
    ''' <summary>
    ''' Grid whose updated patients RunProc collects through clsMSRCOMMON.getUpdPatient and passes
    ''' to setWorkData.
    ''' </summary>
    Protected dgvList As DataGridView 'DataGridView内容保持

    Protected MngDiv As String = "F"
#End Region

#Region "イベントプロシージャ(Framework)"
    ''' <summary>
    ''' フォームロード時処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント時パラメータ</param>
    ''' <remarks></remarks>
    Private Sub MSR000F040_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'デザインモード時は以降を処理しない
        If Me.DesignMode Then Exit Sub
        Call log(clsSysMst.logLevel.NRM, "MSR000F040_Load", "フォームロード時 START")

        Try

            ' Setting these buttons can raise rdo_CheckedChanged, which runs txtClear, so the form
            ' opens with empty data fields.
            rdo004MSR000F040.Checked = True
            rdo003MSR000F040.Checked = True

            ' Initial choice for the second pair of options; showOpe passes OverWrite only when
            ' rdo015 or rdo030 is checked, so it starts from whatever these defaults imply.
            rdo014MSR000F040.Checked = True
            rdo029MSR000F040.Checked = True

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' フォームクローズ時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR000F040_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call log(clsSysMst.logLevel.NRM, "MSR000F040_FormClosing", "フォームクローズ START")
        Try

            Call FormClosingProc(False)

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "イベントプロシージャ(control)"
    ''' <summary>
    ''' 項目クリック時処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベント時パラメータ</param>
    ''' <remarks>項目クリック時に画面データをクリアする</remarks>
    Private Sub rdo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo004MSR000F040.CheckedChanged, rdo003MSR000F040.CheckedChanged
        ' CheckedChanged is raised whenever either button's state changes, so one switch between
        ' the two can clear the screen more than once; clearing twice is harmless.
        Call log(clsSysMst.logLevel.NRM, "rdo_Click", "ラジオボタンクリック時（管理番号・ＩＣＤ１０） START")

        Try
            Call txtClear()

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' イベントプロシージャ　Leaveイベント 管理番号
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt007MSR000F040_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msk007MSR000F040.Leave
        Call log(clsSysMst.logLevel.NRM, "txt007MSR000F040_Leave", "管理番号Leave時 START")
        Dim _dt As DataTable
        Try
            Me.Cursor = Cursors.WaitCursor
            ' An empty number ends the handler without touching the other fields; the Finally
            ' block still restores the cursor.
            If String.IsNullOrEmpty(Me.msk007MSR000F040.Text) Then
                Exit Sub
            End If
            _dt = New DataTable
            Using _dt
                Using db As New clsDB(clsSysMst.ctlConfigData)
                    With db
                        ' Reads one operation record by division and number; aliases rename
                        ' columns so the row can be read with the same names the screen uses.
                        .setSQLDa(" SELECT " & _
                                  "      ICD9CM1_CD AS ICD9CM_CD" & _
                                  "      ,OPE_KANJI AS NAME" & _
                                  "      ,L_GRP_CD" & _
                                  "      ,M_GRP_CD" & _
                                  "      ,DIGS3_GRP_CD" & _
                                  "      ,K_CD AS SCORE_CD " & _
                                  " FROM MTM_OPE_NM" & _
                                  " WHERE MNG_DIV  = @DISEASE_MNG_DIV" & _
                                  "   AND MNG_NO   = @DISEASE_MNG_NO")
                        .setParamDa("@DISEASE_MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@DISEASE_MNG_NO", clsDB.Enum_dbType.dbInt)

                        .setValDa("@DISEASE_MNG_DIV", MngDiv)
                        .setValDa("@DISEASE_MNG_NO", Me.msk007MSR000F040.Text)

                        'クエリ実行
                        .execQueryDa(_dt)

                    End With
                End Using
                ' Only the first row is used; with no match txtClear empties every field,
                ' including the number just typed.
                If Not _dt Is Nothing AndAlso _dt.Rows.Count > 0 Then
                    Me.txt009MSR000F040.Text = _dt.Rows(0)("ICD9CM_CD").ToString
                    Me.txt011MSR000F040.Text = _dt.Rows(0)("NAME").ToString
                    Me.lbl017MSR000F040.Text = _dt.Rows(0)("L_GRP_CD").ToString
                    Me.lbl020MSR000F040.Text = _dt.Rows(0)("M_GRP_CD").ToString
                    Me.lbl023MSR000F040.Text = _dt.Rows(0)("DIGS3_GRP_CD").ToString
                    Me.txt026MSR000F040.Text = _dt.Rows(0)("SCORE_CD").ToString
                Else
                    Call txtClear()
                End If
                ' Runs on both branches so the name labels always match the code labels, including
                ' being emptied after a clear.
                Call getMstData()
                ' Focus goes to the name field so the user can edit the looked-up name next.
                Me.txt011MSR000F040.Select()
            End Using

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub txt009MSR000F040_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt009MSR000F040.Leave
        Call log(clsSysMst.logLevel.NRM, "txt009MSR000F040_Leave", "ICD9CMLeave時 START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Leaving the field and pressing the button both re-derive the group codes from the
            ' typed ICD9CM code.
            Call setMstData()
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn008MSR000F040_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn008MSR000F040.Click
        Call log(clsSysMst.logLevel.NRM, "btn008MSR000F040_Click", "ICD9CMボタン押下時 START")
        Try
            Me.Cursor = Cursors.WaitCursor
            Call setMstData()
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn006MSR000F040_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006MSR000F040.Click
        Call log(clsSysMst.logLevel.NRM, "btn006MSR000F040_Click", "管理番号ボタン押下時 START")
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Opens the operation search form; the chosen record comes back through rcvData.
            Call showOpe()

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "内部コントロール操作(control)"
    ''' <summary>
    ''' 画面データクリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub txtClear()
        Call log(clsSysMst.logLevel.NRM, "txtClear", "画面データクリア処理 START")

        Try
            ' Clears both the code labels and their name labels (018, 021, 024), so no name stays
            ' shown for a cleared code.
            msk007MSR000F040.Text = Nothing
            txt009MSR000F040.Text = Nothing
            txt011MSR000F040.Text = Nothing
            lbl017MSR000F040.Text = Nothing
            lbl018MSR000F040.Text = Nothing
            lbl020MSR000F040.Text = Nothing
            lbl021MSR000F040.Text = Nothing
            lbl023MSR000F040.Text = Nothing
            lbl024MSR000F040.Text = Nothing
            txt026MSR000F040.Text = Nothing

        Catch ex As Exception
            ' Internal routines rethrow so the calling event handler reports the error through
            ' ErrorProc.
            Throw

        End Try
    End Sub
#End Region

#Region "内部関数(control)"
    ''' <summary>
    ''' 手術検索画面遷移処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub showOpe()
        Call log(clsSysMst.logLevel.NRM, "showOpe", "手術検索画面遷移 START")
        Dim _frm As BRIVIVEL.BRIVIVEL140F010
        _frm = Nothing
        Try
            ' Name is passed as the caller key; rcvData matches the returned DictionaryEntry key
            ' against Me.Name, and reads elements 0 and 1 of the returned list as overwrite flags
            ' that decide whether the name and score code are replaced.
            _frm = New BRIVIVEL.BRIVIVEL140F010(Name, _
                                                If(rdo015MSR000F040.Checked, clsConst.Enum_OverWrite.OverWrite, clsConst.Enum_OverWrite.NonOverWrite), _
                                                If(rdo030MSR000F040.Checked, clsConst.Enum_OverWrite.OverWrite, clsConst.Enum_OverWrite.NonOverWrite), _
                                                Nothing)
            Call nextForm(_frm)

        Catch ex As Exception
            Throw

        Finally
            _frm = Nothing

        End Try
    End Sub


    ''' <summary>
    ''' マスタデータセット処理(disease)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setMstData()
        Call log(clsSysMst.logLevel.NRM, "setMstData", "マスタデータセット(ICD9CMコードより) START")
        Dim _tmpICDL As String = Nothing
        Dim _tmpICDM As String = Nothing
        Dim _dt As DataTable = Nothing
        Try
            ' PadRight keeps Substring from throwing on short input. For "4561" the middle group
            ' is "45" and the 3-digit group is "456"; for "45" the padded "45 " is no 3-digit
            ' group, so that label is left empty.
            _tmpICDM = Me.txt009MSR000F040.Text.PadRight(2).Substring(0, 2)
            _tmpICDL = Me.txt009MSR000F040.Text.PadRight(3).Substring(0, 3)

            ' The middle group code is looked up in MTM_OPE_MGRP to find its large group. For
            ' example, typing "12" with a matching row sets the large group from the row, the
            ' middle group to "12" and empties the 3-digit group, because the text is shorter than
            ' 3.
            _dt = getData(" SELECT " & _
                    "       L_GRP_CD " & _
                    " FROM MTM_OPE_MGRP" & _
                    " WHERE M_GRP_CD =@ICD9CM_CD",
                    "@ICD9CM_CD", clsDB.Enum_dbType.dbNVarChar, _tmpICDM)
            ' With no matching middle group all three code labels are cleared, so the 3-digit
            ' group is never shown without its parent groups.
            If _dt IsNot Nothing AndAlso _dt.Rows.Count > 0 Then
                Me.lbl017MSR000F040.Text = _dt.Rows(0)("L_GRP_CD").ToString
                Me.lbl020MSR000F040.Text = _tmpICDM
                If Me.txt009MSR000F040.Text.Length >= 3 Then
                    Me.lbl023MSR000F040.Text = _tmpICDL
                Else
                    Me.lbl023MSR000F040.Text = Nothing
                End If
            Else
                Me.lbl017MSR000F040.Text = Nothing
                Me.lbl020MSR000F040.Text = Nothing
                Me.lbl023MSR000F040.Text = Nothing
            End If

            ' Refreshes the group names from the code labels just set or cleared.
            Call getMstData()

        Catch ex As Exception
            Throw

        Finally
            ' The table was created by getData, so this routine disposes of it once the labels
            ' have been read.
            If Not _dt Is Nothing Then
                _dt.Dispose()
                _dt = Nothing
            End If

        End Try
    End Sub

    ''' <summary>
    ''' DB取得データ設定関数（コマンドパラメータ１つ）
    ''' </summary>
    ''' <param name="pSql">SQL文</param>
    ''' <param name="pParam">パラメータ名</param>
    ''' <param name="pType">パラメータ型</param>
    ''' <param name="pSetData">設定データ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getData(ByVal pSql As String, _
                             ByVal pParam As String, _
                             ByVal pType As clsDB.Enum_dbType, _
                             ByVal pSetData As String) As DataTable
        Call log(clsSysMst.logLevel.NRM, "getData", "データ取得 START")
        Try
            'データ取得
            Dim _dt As New DataTable
            ' The connection exists only for this one query; the filled table outlives it and is
            ' returned to the caller, which then owns it.
            Using db As New clsDB(clsSysMst.ctlConfigData)
                With db
                    .setSQLDa(pSql)
                    .setParamDa(pParam, pType)
                    .setValDa(pParam, pSetData)
                    .execQueryDa(_dt)
                End With
            End Using
            Return _dt

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' データマスタデータ項目取得一覧出力 処理(disease)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getMstData()
        Call log(clsSysMst.logLevel.NRM, "getMstData", "マスタデータ項目取得 START")

        ' The three arrays below are matched by index: query i binds parameter i to the code in
        ' _ctlData(i) and writes its result to _ctlRet(i).
        Dim _strSql() As String = {" SELECT " & _
                                   "      L_GRP_NM " & _
                                   " FROM MTM_OPE_LGRP" & _
                                   " WHERE L_GRP_CD   = @L_GRP_CD", _
                                   " SELECT " & _
                                   "      M_GRP_NM " & _
                                   " FROM MTM_OPE_MGRP" & _
                                   " WHERE M_GRP_CD   = @M_GRP_CD", _
                                   " SELECT " & _
                                   "      OPE_3DIGS_GRP_NM " & _
                                   " FROM MTM_OPE_3DIG_GRP_NM" & _
                                   " WHERE OPE_3DIGS_CD   = @DIGS3_GRP_CD"}
        Dim _strPram() As String = {"@L_GRP_CD", _
                                   "@M_GRP_CD", _
                                   "@DIGS3_GRP_CD"}
        Dim _ctlData() As Label = {lbl017MSR000F040, _
                                 lbl020MSR000F040, _
                                 lbl023MSR000F040}
        Dim _ctlRet() As Label = {lbl018MSR000F040, _
                                    lbl021MSR000F040, _
                                    lbl024MSR000F040}
        Dim _dt As DataTable = Nothing
        Try
            ' For example, when lbl020 holds "45", the second query reads M_GRP_NM for "45" and
            ' writes it to lbl021; when no row matches, lbl021 is emptied.
            For i As Integer = 0 To _strSql.Length - 1
                ' An empty code skips the query and empties its name label, so no query runs with
                ' an empty parameter.
                If Not String.IsNullOrEmpty(_ctlData(i).Text) Then
                    _dt = getData(_strSql(i), _strPram(i), clsDB.Enum_dbType.dbNVarChar, _ctlData(i).Text)
                    If _dt IsNot Nothing AndAlso _dt.Rows.Count > 0 Then
                        ' Only the first column of the first row is used, which is the single name
                        ' column each query selects.
                        _ctlRet(i).Text = _dt.Rows(0)(0).ToString
                    Else
                        _ctlRet(i).Text = Nothing
                    End If
                Else
                    _ctlRet(i).Text = Nothing
                End If
            Next i
        Catch ex As Exception
            Throw

        Finally
            _dt = Nothing

        End Try
    End Sub


    ''' <summary>
    ''' 共通パラメータセット
    ''' </summary>
    ''' <param name="db">  ＤＢオブジェクト </param>
    ''' <remarks></remarks>
    Protected Sub setParamater(ByVal db As clsDB)
        Call log(clsSysMst.logLevel.NRM, "setParamater", "共通パラメータセット START")
        Try
            With db
                ' Sets the audit parameters common to update statements: host name, login user and
                ' the current local time at the moment of the call.
                .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@HOST_NM", clsConst.CST_HOST_NM)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Date.Now)
            End With
        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function ChkData() As Boolean
        Call log(clsSysMst.logLevel.NRM, "ChkData", "入力チェック START")
        Try
            ' With rdo003 both the management number and the ICD9CM code are required; with rdo004
            ' only the ICD9CM code is. The first case reports the error against the number field.
            If rdo003MSR000F040.Checked Then
                If String.IsNullOrEmpty(Me.msk007MSR000F040.Text) = False _
                AndAlso String.IsNullOrEmpty(Me.txt009MSR000F040.Text) = False Then
                    'OK
                Else
                    Call addErrList("E0001", Me.msk007MSR000F040.Name, Me.rdo003MSR000F040.Text)
                End If
            ElseIf rdo004MSR000F040.Checked Then
                If String.IsNullOrEmpty(Me.txt009MSR000F040.Text) Then
                    Call addErrList("E0001", Me.txt009MSR000F040.Name, Me.btn008MSR000F040.Text)
                End If
            End If

            ' Errors are collected by addErrList, and all of them are shown together here before
            ' the run is refused.
            If getErrCount() > 0 Then
                Call nextErrForm()
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' 更新処理（継承先で処理を記述）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function UpdProc(ByVal db As clsDB) As Boolean
        ' Base behaviour only reports success, so RunProc shows the completion message unless
        ' errors were recorded elsewhere.
        Return True
    End Function

    ''' <summary>
    ''' 実行処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub RunProc()
        Call log(clsSysMst.logLevel.NRM, CST_RUNPROC_NAME, "実行処理 START")
        Dim _objs As ArrayList = Nothing
        Try
            ' Order matters: validation, then confirmation, then the database work, so nothing is
            ' staged for invalid or unconfirmed input.
            If Not ChkData() Then
                Exit Sub
            End If

            If Me.confMsg("Q0005", New String() {"更新", Nothing}) <> MsgBoxResult.Yes Then
                Exit Sub
            End If

            Using db As New clsDB(clsSysMst.ctlConfigData)

                ' Marks the updated patients from dgvList as in progress; the returned list is
                ' what setWorkData stages.
                _objs = chkStartStatus(clsMSRCOMMON.getUpdPatient(dgvList).ToArray, String.Empty, "処理中")

                If clsMSRCOMMON.setWorkData(db, dgvList, _objs, clsMSRCOMMON.ENUM_SEARCH_WORK_KEY.AUTO) Then

                    ' UpdProc runs only when staging succeeded, and success is reported only when
                    ' no errors were recorded along the way.
                    If UpdProc(db) AndAlso getErrCount() = 0 Then

                        'メッセージ出力
                        Call showMsg("I0006", New String() {"更新", Nothing})

                    End If
                End If

                ' Errors from staging or UpdProc are shown with CST_RUNPROC_NAME, which lets
                ' rcvData recognise a later return tied to this run.
                If getErrCount() > 0 Then
                    Call nextErrForm(CST_RUNPROC_NAME)
                End If
            End Using

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' データ受取時処理(子画面からの戻り処理）
    ''' </summary>
    ''' <param name="ret">戻り値(OK/CancelとCStr(Form Name))</param>
    ''' <param name="de">受取Dictionary</param>
    ''' <remarks></remarks>
    Public Overloads Overrides Sub rcvData(ByVal ret As frmBase.Enum_FormReturn, ByVal de As DictionaryEntry)
        Call log(clsSysMst.logLevel.NRM, "rcvData", "子画面処理後の処理 START")

        Try
            ' The key names the form that is returning: this form's own name means the search
            ' form, and CST_XCM020F010_CD is a separate return path.
            Select Case de.Key.ToString
                Case Me.Name
                    '選択データセット
                    If ret = Enum_FormReturn.OK _
                    AndAlso TypeOf de.Value Is ArrayList _
                    AndAlso CType(de.Value, ArrayList).Count >= 3 _
                    AndAlso TypeOf de.Value(2) Is BRIVIVEL.datMTM_OPE_NM_OneRec Then

                        ' The record is read only after the checks confirm that element 2 exists
                        ' and has the expected type; any other result moves focus back to the
                        ' number field.
                        Dim _rec As BRIVIVEL.datMTM_OPE_NM_OneRec = CType(de.Value(2), BRIVIVEL.datMTM_OPE_NM_OneRec)
                        ' Keeps the division of the chosen record so a later number lookup uses
                        ' the same division.
                        MngDiv = _rec.MNG_DIV
                        Me.msk007MSR000F040.Text = CStr(_rec.MNG_NO)
                        Me.txt009MSR000F040.Text = _rec.ICD9CM1_CD
                        ' The number, ICD9CM code and group codes are always taken from the
                        ' record; the name and score code only when their flag equals OverWrite,
                        ' keeping the user's text otherwise.
                        If de.Value(0) = clsConst.Enum_OverWrite.OverWrite Then
                            Me.txt011MSR000F040.Text = _rec.OPE_KANJI
                        End If
                        Me.lbl017MSR000F040.Text = _rec.L_GRP_CD
                        Me.lbl020MSR000F040.Text = _rec.M_GRP_CD
                        Me.lbl023MSR000F040.Text = _rec.DIGS3_GRP_CD
                        If de.Value(1) = clsConst.Enum_OverWrite.OverWrite Then
                            Me.txt026MSR000F040.Text = _rec.K_CD
                        End If

                        _rec = Nothing

                        ' Group names are resolved from the codes copied from the record.
                        Call getMstData()
                        Me.txt011MSR000F040.Select()
                    Else
                        Me.msk007MSR000F040.Select()
                    End If
                ' A return from this key that carries CST_RUNPROC_NAME shows the same completion
                ' message as a direct successful RunProc.
                Case CST_XCM020F010_CD
                    If de.Value IsNot Nothing AndAlso de.Value.ToString = CST_RUNPROC_NAME Then
                        Call showMsg("I0006", New String() {"更新", Nothing})

                    End If
                Case Else
                    '何もしない
            End Select

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    Public Overloads Overrides Function F1KeyProc() As Boolean

        Try
            Me.Cursor = Cursors.WaitCursor
            ' F1 opens the search only while the management number field has focus; on any other
            ' control it does nothing but still returns True.
            Select Case Me.ActiveControl.Name
                Case msk007MSR000F040.Name
                    '管理番号
                    Call showOpe()
            End Select
            Return True

        Catch ex As Exception
            Throw

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region


End Class
