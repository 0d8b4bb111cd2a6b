' Runs an interface-file import form. The constructor creates helper objects, empty dictionaries
' and three arrays that group the per-file open, print and preview buttons. Load checks the start
' status, applies the user's authority and environment settings to decide which controls are
' visible, and attaches one shared click handler to each array. Shown fills the path text boxes,
' restores the saved check and radio states, calls getCode and sets focus. The medical-cost and
' lending import buttons each confirm with the user, clear their log tables, run a clsThread for
' each selected file and report counts through CntSet. pbExclusive carries a failed start check
' from Load to FormClosing, which then skips saving values and releasing the start status.
Imports BRIVIVEL.clsComFnc
Imports TELREMEX
Imports TELREMEX.clsSysMst

Partial Public Class RALMEVO010F010
    Inherits RALMEVO000F010

#Region " フィールド"
    ''' <summary>
    ''' 排他フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private pbExclusive As Boolean = False
    ''' <summary>
    '''キャンセルフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private cancelFlg As Boolean = False


#End Region

#Region " コンストラクタ "

    ''' <summary>
    ''' コンストラクタ 
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' cliCom must exist before Shown, which calls its setRenkeiPath to build default file
        ' paths; FormClosing sets it back to Nothing.
        cliCom = New BRIVIVEL.clsCom()
        ' The helper is given this form instance and is released with the other helpers in
        ' FormClosing.
        cliQUAVOTEC_LASTVALUE = New TELREMEX.clsQUAVOTEC_LASTVALUE(Me)
        ' The three dictionaries start empty here and are cleared in FormClosing's Finally block.
        fixCode = New Dictionary(Of Enum_CODE, String)()
        lendItmUnit = New Dictionary(Of Integer, Integer)()
        lendItmHsp1Rec1StartDt = New Dictionary(Of Integer, String)()

        ' The arrays are built after InitializeComponent, which creates the designer buttons;
        ' built before it, they would hold Nothing. This array has 11 open-file buttons, and Load
        ' attaches openFileBtn_Click to each of them, so adding a button here is enough to wire
        ' it.
        openFileBtnCol = New Button() {btn034RALMEVO010F010, btn046RALMEVO010F010, btn054RALMEVO010F010, btn062RALMEVO010F010, _
                                       btn070RALMEVO010F010, btn078RALMEVO010F010, btn086RALMEVO010F010, btn094RALMEVO010F010, _
                                       btn122RALMEVO010F010, btn132RALMEVO010F010, btn140RALMEVO010F010}
        ' Holds 13 print buttons, each wired to printBtn_Click in Load.
        printBtnCol = New Button() {btn039RALMEVO010F010, btn042RALMEVO010F010, btn050RALMEVO010F010, btn058RALMEVO010F010, _
                                    btn066RALMEVO010F010, btn074RALMEVO010F010, btn082RALMEVO010F010, btn090RALMEVO010F010, _
                                    btn099RALMEVO010F010, btn102RALMEVO010F010, btn126RALMEVO010F010, btn136RALMEVO010F010, btn144RALMEVO010F010}
        ' Holds 13 preview buttons, each wired to previewBtn_Click in Load.
        PreviewBtnCol = New Button() {btn040RALMEVO010F010, btn043RALMEVO010F010, btn051RALMEVO010F010, btn059RALMEVO010F010, _
                                btn067RALMEVO010F010, btn075RALMEVO010F010, btn083RALMEVO010F010, btn091RALMEVO010F010, _
                                btn100RALMEVO010F010, btn103RALMEVO010F010, btn127RALMEVO010F010, btn137RALMEVO010F010, btn145RALMEVO010F010}
    End Sub

#End Region

#Region "フォームロード時の処理 "
    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RALMEVO010F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Writes a start entry to the log under this method's name.
        Call log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームを開くイベント Start")

        ' userData is declared outside the Try so that the Finally block can set it to Nothing,
        ' even when setup fails.
        Dim userData As BRIVIVEL.clsXTM_USER
        Try

            '二重起動チェック
            If setStartStatus(True) = False Then
                ' The flag must be set before Close, because Close raises FormClosing and that
                ' handler reads pbExclusive. With the flag set, it skips SaveLastValue and
                ' delStartStatus. Return stops the rest of setup, so no handlers are attached to
                ' this form.
                Me.pbExclusive = True
                Me.Close()
                Return
            End If

            ' Lists the names of the controls whose states are restored by LoadLastValue in Shown
            ' and saved by SaveLastValue in FormClosing. Only check boxes and radio buttons appear
            ' here, so the path text boxes are not restored this way. Add a control's name here to
            ' have its state remembered.
            Me.LastValueCtl = New String() { _
                Me.rdo008RALMEVO010F010.Name, _
                Me.rdo009RALMEVO010F010.Name, _
                Me.chk012RALMEVO010F010.Name, _
                Me.chk013RALMEVO010F010.Name, _
                   Me.chk014RALMEVO010F010.Name, _
                Me.chk032RALMEVO010F010.Name, _
                Me.chk044RALMEVO010F010.Name, _
                Me.chk052RALMEVO010F010.Name, _
                Me.chk060RALMEVO010F010.Name, _
                Me.chk068RALMEVO010F010.Name, _
                Me.chk076RALMEVO010F010.Name, _
                Me.chk084RALMEVO010F010.Name, _
                Me.chk092RALMEVO010F010.Name, _
                Me.chk120RALMEVO010F010.Name, _
                Me.chk130RALMEVO010F010.Name, _
                Me.chk138RALMEVO010F010.Name, _
                Me.rdo106RALMEVO010F010.Name, _
                Me.rdo107RALMEVO010F010.Name, _
                   Me.rdo110RALMEVO010F010.Name, _
                Me.rdo111RALMEVO010F010.Name}

            setBtnImage()

            '認証データ
            userData = New BRIVIVEL.clsXTM_USER

            '上部マスタメンテナンス権限チェック
            If userData.getAuthority(BRIVIVEL.clsXTM_USER.Enum_Authority.PRD1_Masta) Then
                ' With the PRD1_Masta authority, the whole group of controls from 092 to 112 is
                ' shown. Without it, the same group is hidden. btn094, btn099, btn100, btn102 and
                ' btn103 still get their click handlers below, even while hidden.
                Me.chk092RALMEVO010F010.Visible = True
                Me.txt093RALMEVO010F010.Visible = True
                Me.btn094RALMEVO010F010.Visible = True
                Me.lbl095RALMEVO010F010.Visible = True
                Me.lbl096RALMEVO010F010.Visible = True
                Me.lbl097RALMEVO010F010.Visible = True
                Me.lbl098RALMEVO010F010.Visible = True
                Me.btn099RALMEVO010F010.Visible = True
                Me.btn100RALMEVO010F010.Visible = True

                Me.lbl101RALMEVO010F010.Visible = True
                Me.btn102RALMEVO010F010.Visible = True
                Me.btn103RALMEVO010F010.Visible = True
                Me.lbl104RALMEVO010F010.Visible = True
                Me.grp105RALMEVO010F010.Visible = True
                Me.rdo106RALMEVO010F010.Visible = True
                Me.rdo107RALMEVO010F010.Visible = True
                Me.lbl108RALMEVO010F010.Visible = True
                Me.grp109RALMEVO010F010.Visible = True
                Me.rdo110RALMEVO010F010.Visible = True
                Me.rdo111RALMEVO010F010.Visible = True
                Me.lbl112RALMEVO010F010.Visible = True

            Else
                ' Hides every control shown by the branch above, so the group's visibility follows
                ' only the authority check.
                Me.chk092RALMEVO010F010.Visible = False
                Me.txt093RALMEVO010F010.Visible = False
                Me.btn094RALMEVO010F010.Visible = False
                Me.lbl095RALMEVO010F010.Visible = False
                Me.lbl096RALMEVO010F010.Visible = False
                Me.lbl097RALMEVO010F010.Visible = False
                Me.lbl098RALMEVO010F010.Visible = False
                Me.btn099RALMEVO010F010.Visible = False
                Me.btn100RALMEVO010F010.Visible = False

                Me.lbl101RALMEVO010F010.Visible = False
                Me.btn102RALMEVO010F010.Visible = False
                Me.btn103RALMEVO010F010.Visible = False
                Me.lbl104RALMEVO010F010.Visible = False
                Me.grp105RALMEVO010F010.Visible = False
                Me.rdo106RALMEVO010F010.Visible = False
                Me.rdo107RALMEVO010F010.Visible = False
                Me.lbl108RALMEVO010F010.Visible = False
                Me.grp109RALMEVO010F010.Visible = False
                Me.rdo110RALMEVO010F010.Visible = False
                Me.rdo111RALMEVO010F010.Visible = False
                Me.lbl112RALMEVO010F010.Visible = False
            End If

            ' The handlers are attached in Load, which runs once per form, so each button gets
            ' exactly one handler. Attaching them again elsewhere would make one click run the
            ' handler twice.
            For Each ctlOpenFileBtn As System.Windows.Forms.Button In Me.openFileBtnCol
                AddHandler ctlOpenFileBtn.Click, AddressOf openFileBtn_Click
            Next

            For Each ctlPrintBtn As System.Windows.Forms.Button In Me.printBtnCol
                AddHandler ctlPrintBtn.Click, AddressOf printBtn_Click
            Next

            For Each ctlPreviewBtn As System.Windows.Forms.Button In Me.PreviewBtnCol
                AddHandler ctlPreviewBtn.Click, AddressOf previewBtn_Click
            Next

            ' Maps the ENV_00013 value to the label text. Any value other than "1", "2" or "3",
            ' including an empty one, shows question marks.
            Dim revision As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00013)
            If revision = "1" Then
                lbl147RALMEVO010F010.Text = "１（入院・退院）"
            ElseIf revision = "2" Then
                lbl147RALMEVO010F010.Text = "２（退院）"
            ElseIf revision = "3" Then
                lbl147RALMEVO010F010.Text = "３（入院・退院・移動）"
            Else
                lbl147RALMEVO010F010.Text = "？？？？？"
            End If

            ' Same pattern for ENV_00167: "1" and "2" get their own label text, and any other
            ' value shows question marks.
            Dim COUNT_IN_HOSPITAL As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00167)
            If COUNT_IN_HOSPITAL = "1" Then
                lbl148RALMEVO010F010.Text = "重複なし"
            ElseIf COUNT_IN_HOSPITAL = "2" Then
                lbl148RALMEVO010F010.Text = "重複あり"
            Else
                lbl148RALMEVO010F010.Text = "？？？？？"
            End If

            ' When ENV_00142 is "0", the whole medical-cost row is hidden, including its import
            ' button btn128 and update button btn129. Hiding btn129 also stops btn128's handler
            ' from opening RALMEVO010F020.
            If TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00142) = "0" Then
                Me.lbl113RALMEVO010F010.Visible = False
                Me.lbl114RALMEVO010F010.Visible = False
                Me.lbl115RALMEVO010F010.Visible = False
                Me.lbl116RALMEVO010F010.Visible = False
                Me.lbl117RALMEVO010F010.Visible = False
                Me.lbl118RALMEVO010F010.Visible = False
                Me.lbl119RALMEVO010F010.Visible = False
                Me.chk120RALMEVO010F010.Visible = False
                Me.txt121RALMEVO010F010.Visible = False
                Me.btn122RALMEVO010F010.Visible = False
                Me.lbl123RALMEVO010F010.Visible = False
                Me.lbl124RALMEVO010F010.Visible = False
                Me.lbl125RALMEVO010F010.Visible = False
                Me.btn126RALMEVO010F010.Visible = False
                Me.btn127RALMEVO010F010.Visible = False
                Me.btn128RALMEVO010F010.Visible = False
                Me.btn129RALMEVO010F010.Visible = False
            End If

            ' With "1" or "3" only the update button is hidden. Its visibility also decides
            ' whether the medical import opens RALMEVO010F020 afterwards.
            If TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00142) = "1" _
                    OrElse TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00142) = "3" Then
                Me.btn129RALMEVO010F010.Visible = False
            End If


            ' With no ENV_00108 value, the lending-item file row is hidden. Shown copies the same
            ' value into txt131 as that row's file path.
            If String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00108)) Then
                Me.chk130RALMEVO010F010.Visible = False
                Me.txt131RALMEVO010F010.Visible = False
                Me.btn132RALMEVO010F010.Visible = False
                Me.lbl133RALMEVO010F010.Visible = False
                Me.lbl134RALMEVO010F010.Visible = False
                Me.lbl135RALMEVO010F010.Visible = False
                Me.btn136RALMEVO010F010.Visible = False
                Me.btn137RALMEVO010F010.Visible = False
            End If

            ' With no ENV_00109 value, the lending file row is hidden. Its path box txt139 is
            ' filled from the same setting.
            If String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00109)) Then
                Me.chk138RALMEVO010F010.Visible = False
                Me.txt139RALMEVO010F010.Visible = False
                Me.btn140RALMEVO010F010.Visible = False
                Me.lbl141RALMEVO010F010.Visible = False
                Me.lbl142RALMEVO010F010.Visible = False
                Me.lbl143RALMEVO010F010.Visible = False
                Me.btn144RALMEVO010F010.Visible = False
                Me.btn145RALMEVO010F010.Visible = False

            End If

            ' The lending import button is hidden, and the form shrinks to height 640, only when
            ' both settings are empty. If either one has a value, the button and the original
            ' height stay.
            If String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00108)) _
                    AndAlso String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00109)) Then
                Me.btn001RALMEVO010F010.Visible = False
                Me.Height = 640
            End If

        Catch ex As Exception
            ' Any setup failure is reported through ErrorProc, and then CancelProc is called.
            Call ErrorProc(ex, True)
            Call CancelProc()
        Finally
            'ユーザーデータのクローズ
            userData = Nothing
        End Try

    End Sub

#End Region

#Region "フォームが開いた時の処理 "
    ''' <summary>
    ''' フォームが開いた時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RALMEVO010F010_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Writes a start entry to the log under this method's name.
        Call log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームが開いた時のイベント Start")

        Try

            If String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00205)) = True Then
                ' Each path box takes its environment value when one is set. Otherwise it falls
                ' back to cliCom.setRenkeiPath with a fixed path constant. For example, an empty
                ' ENV_00205 fills txt093 from CST_PATH_BT4KJ. The same rule repeats for the eight
                ' boxes below.
                Me.txt093RALMEVO010F010.Text = Me.cliCom.setRenkeiPath(CST_PATH_BT4KJ)
            Else
                Me.txt093RALMEVO010F010.Text = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00205)
            End If

            If String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00206)) = True Then
                Me.txt033RALMEVO010F010.Text = Me.cliCom.setRenkeiPath(CST_PATH_BT4KJNY1)
            Else
                Me.txt033RALMEVO010F010.Text = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00206)
            End If

            If String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00207)) = True Then
                Me.txt085RALMEVO010F010.Text = Me.cliCom.setRenkeiPath(CST_PATH_BT4KJNY2)
            Else
                Me.txt085RALMEVO010F010.Text = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00207)
            End If

            If String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00208)) = True Then
                Me.txt045RALMEVO010F010.Text = Me.cliCom.setRenkeiPath(CST_PATH_BT4BM)
            Else
                Me.txt045RALMEVO010F010.Text = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00208)
            End If

            If String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00209)) = True Then
                Me.txt053RALMEVO010F010.Text = Me.cliCom.setRenkeiPath(CST_PATH_BT4SJKT)
            Else
                Me.txt053RALMEVO010F010.Text = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00209)
            End If

            If String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00210)) = True Then
                Me.txt061RALMEVO010F010.Text = Me.cliCom.setRenkeiPath(CST_PATH_BT4HSK)
            Else
                Me.txt061RALMEVO010F010.Text = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00210)
            End If

            If String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00211)) = True Then
                Me.txt069RALMEVO010F010.Text = Me.cliCom.setRenkeiPath(CST_PATH_BT4ICU)
            Else
                Me.txt069RALMEVO010F010.Text = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00211)
            End If

            If String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00212)) = True Then
                Me.txt077RALMEVO010F010.Text = Me.cliCom.setRenkeiPath(CST_PATH_BT4BB)
            Else
                Me.txt077RALMEVO010F010.Text = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00212)
            End If

            If String.IsNullOrEmpty(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00213)) = True Then
                Me.txt121RALMEVO010F010.Text = Me.cliCom.setRenkeiPath(CST_PATH_BT4HIYO)
            Else
                Me.txt121RALMEVO010F010.Text = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00213)
            End If

            ' The lending paths have no fallback, so an empty setting leaves the box empty. In
            ' that case Load has already hidden the row.
            Me.txt131RALMEVO010F010.Text = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00108)

            Me.txt139RALMEVO010F010.Text = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00109)

            ' States are restored after the paths are set. Because LastValueCtl holds no text
            ' boxes, the restore cannot overwrite these paths.
            Call Me.LoadLastValue(Me.LastValueCtl, Nothing)

            ' When no state was saved for a radio pair, its first button is chosen. rdo008 is the
            ' radio that the import handlers check before deleting source files.
            If Not Me.rdo008RALMEVO010F010.Checked AndAlso Not Me.rdo009RALMEVO010F010.Checked Then
                Me.rdo008RALMEVO010F010.Checked = True
            End If

            ' Default for the second radio pair when neither button was restored.
            If Not Me.rdo106RALMEVO010F010.Checked AndAlso Not Me.rdo107RALMEVO010F010.Checked Then
                Me.rdo106RALMEVO010F010.Checked = True
            End If

            ' Default for the third radio pair when neither button was restored.
            If Not Me.rdo110RALMEVO010F010.Checked AndAlso Not Me.rdo111RALMEVO010F010.Checked Then
                Me.rdo110RALMEVO010F010.Checked = True
            End If

            ' getCode runs last, after all paths and control states are in place.
            getCode()

            ' btn005 can be disabled at this point if restoring chk120's checked state raised its
            ' CheckedChanged handler. In that case focus goes to chk032 instead.
            If btn005RALMEVO000F010.Enabled = True Then
                btn005RALMEVO000F010.Select()
            Else
                Me.chk032RALMEVO010F010.Select()
            End If
        Catch ex As Exception
            ' Errors in Shown are reported and then handled by CancelProc, the same way as in
            ' Load.
            Call ErrorProc(ex, True)
            Call CancelProc()
        End Try
    End Sub

#End Region

#Region "フォームクローズ時の処理 "
    ''' <summary>
    ''' フォームクローズ時の処理
    ''' </summary>
    ''' <param name="sender" > </param>
    ''' <param name="e" >System.Windows.Forms.FormClosingEventArgs</param>
    ''' <remarks></remarks>
    Private Sub RALMEVO010F010_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writes a start entry to the log under this method's name.
        Call log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームクローズ Start")
        Try
            ' Control states are saved only on a normal close. Nothing is saved when cancelFlg is
            ' set or when the start check failed in Load.
            If Not Me.cancelFlg AndAlso Not Me.pbExclusive Then
                Call Me.SaveLastValue(Me.LastValueCtl, Nothing)
            End If


            ' Only a form that passed setStartStatus releases the start status. Otherwise a
            ' refused form would clear the status held by the form that blocked it.
            If Me.pbExclusive = False Then
                Call delStartStatus()
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            ' インスタンスの解放
            Me.cliCom = Nothing
            ' This Finally block runs even if saving or releasing fails. The Nothing checks keep
            ' Clear from throwing on a dictionary that was never created.
            Me.cliQUAVOTEC_LASTVALUE = Nothing
            If Not Me.fixCode Is Nothing Then
                Me.fixCode.Clear()
            End If
            If Not Me.lendItmUnit Is Nothing Then
                Me.lendItmUnit.Clear()
            End If
            If Not Me.lendItmHsp1Rec1StartDt Is Nothing Then
                Me.lendItmHsp1Rec1StartDt.Clear()
            End If

        End Try

    End Sub

#End Region

#Region "連携ボタンクリックイベント"
    ''' <summary>
    ''' 連携開始ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub btn005RALMEVO000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        btn005RALMEVO000F010.Click

        ' Writes a start entry to the log under this method's name.
        Call log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "連携開始ボタンクリックイベント Start")

        Try

            ' runProc does all the linking work for the main button. Any exception it raises is
            ' reported here instead of escaping the click event.
            runProc()

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try


    End Sub

#End Region

#Region "医療費チェックボックス"
    ''' <summary>
    ''' 医療費チェックボックスチェンジイベント
    ''' </summary>
    ''' <param name="sender" >sender</param>
    ''' <param name="e" >EventArgs</param>
    ''' <remarks></remarks>
    Private Sub chk120RALMEVO010F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chk120RALMEVO010F010.CheckedChanged

        ' Writes a start entry to the log under this method's name.
        Call log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "医療費チェックボックスチェンジイベント Start")
        Try
            ' The main link button is disabled only while this check box is both visible and
            ' checked. Unchecking it, or a hidden check box, enables the button again.
            If CType(sender, TELREMEX.BT_CheckBox).Visible = True AndAlso CType(sender, TELREMEX.BT_CheckBox).Checked = True Then
                Me.btn005RALMEVO000F010.Enabled = False
            Else
                Me.btn005RALMEVO000F010.Enabled = True
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "【医療費】取込開始ボタンクリックイベント"
    ''' <summary>
    ''' 取込ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub btn128RALMEVO010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn128RALMEVO010F010.Click
        ' Writes a start entry to the log under this method's name.
        Call log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "医療費取込ボタンクリックイベント Start")

        Try
            ' The wait cursor is reset in Finally, which also runs on the early Returns below.
            Me.Cursor = Cursors.WaitCursor

            ' If the input check fails, the handler returns before any count, table or file is
            ' touched.
            If Me.chkInputCOST = False Then
                Return
            End If

            'ファイル数カウント
            Call CntSet(Enum_RENKEI_SYORI.eMED_COST, False, getCsvCnt(Me.txt121RALMEVO010F010.Text), 0, 0, 0, 0, 0)

            '選択されたら、処理を行う。
            If Me.confMsg("Q0005", New String() {"連携を開始", Nothing}) = Windows.Forms.DialogResult.No Then
                ' Answering No stops the import after the file count has already been displayed.
                Return
            End If

            ' The whole form is disabled during the import and enabled again in Finally, whether
            ' the import succeeds or fails.
            Call setEnabled(Me, False)

            'バッチ時起動かどうかの判定用 
            Dim ret As Integer
            ' startDt records when the run began. It is passed to moveBackUpFile when the source
            ' file is backed up.
            Dim startDt = Date.Now

            ' If TryParse fails, ret stays 0, so an empty or non-numeric ENV_00169 acts like "0".
            ' For example, "abc" leaves ret at 0 and leads to the delete branch below.
            Integer.TryParse(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00169), ret)

            ' The log table is emptied before the run, so it holds only this import's entries. The
            ' connection is disposed before the thread starts.
            Using cliDb As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                'ログテーブル削除
                Call cliDb.setSQL("DELETE FROM MTT_IMP_LOG_MED_COST ", False)
                Call cliDb.execNonQuery(False)
            End Using

            ' The thread is given the file path, this form and the processing type before Execute
            ' is called. Its counts are read only after Execute returns.
            Using cliThread As New clsThread
                '取込ファイル名のセット
                cliThread.fileName = Me.txt121RALMEVO010F010.Text
                'RALMEVO010F010クラスのインスタンスをセットする
                cliThread.srcForm = Me
                '処理区分をセット
                cliThread.enumExecType = Enum_RENKEI_SYORI.eMED_COST
                Call cliThread.Execute()
                ' The file count is read back from lbl123 with CInt. A non-integer label text
                ' throws, and the Catch block reports it.
                Call CntSet(Enum_RENKEI_SYORI.eMED_COST, False, CInt(Me.lbl123RALMEVO010F010.Text), cliThread.NormalCount, cliThread.ErrorCount, cliThread.ProcessCount, 0, 0)
            End Using

            ' When ret is 0, the source file is deleted only if rdo008 is checked. Any non-zero
            ' ret backs up the file with moveBackUpFile instead, whatever rdo008 is set to.
            If ret = 0 Then

                '連携ファイル削除
                If Me.rdo008RALMEVO010F010.Checked = True Then
                    Call IO.File.Delete(Me.txt121RALMEVO010F010.Text)
                End If
            Else
                Call moveBackUpFile(Me.txt121RALMEVO010F010.Text, startDt, 1)
            End If

            ' Shows the completion message once the file has been deleted or backed up.
            Call Me.showMsg("I0006", New String() {"連携", Nothing})

            If Me.btn129RALMEVO010F010.Visible Then
                ralmevo010F020open()
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
            Call setEnabled(Me, True)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens RALMEVO010F020 directly. btn128 opens the same form after an import only while this
    ''' button is visible.
    ''' </summary>
    Private Sub btn129RALMEVO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn129RALMEVO010F010.Click
        Call log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "医療費更新ボタンクリックイベント Start")

        Try
            ralmevo010F020open()
        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

#Region "貸出取込開始ボタンクリックイベント"
    ''' <summary>
    ''' 取込ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub btn001RALMEVO010F010_Click(sender As System.Object, e As System.EventArgs) Handles btn001RALMEVO010F010.Click

        ' Writes a start entry to the log under this method's name.
        Call log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "貸出取込ボタンクリックイベント Start")

        Try
            ' The wait cursor is reset in Finally, which also runs on the early Returns below.
            Me.Cursor = Cursors.WaitCursor

            ' If the input check fails, the handler returns before counts or tables change.
            If Me.chkInputLEND = False Then
                Return
            End If

            'ファイル数カウント
            Call CntSet(Enum_RENKEI_SYORI.eLENDITEM, False, 0, 0, 0, 0, 0, 0)
            ' Both counters are reset to zero first, so an unchecked file shows zero instead of
            ' the previous run's numbers.
            Call CntSet(Enum_RENKEI_SYORI.eLEND, False, 0, 0, 0, 0, 0, 0)

            If Me.chk130RALMEVO010F010.Checked = True Then
                ' Only a checked file gets its real file count.
                Call CntSet(Enum_RENKEI_SYORI.eLENDITEM, False, getCsvCnt(Me.txt131RALMEVO010F010.Text), 0, 0, 0, 0, 0)
            End If

            If Me.chk138RALMEVO010F010.Checked = True Then
                ' Same for the lending file when chk138 is checked.
                Call CntSet(Enum_RENKEI_SYORI.eLEND, False, getCsvCnt(Me.txt139RALMEVO010F010.Text), 0, 0, 0, 0, 0)
            End If

            '選択されたら、処理を行う。
            If Me.confMsg("Q0005", New String() {"連携を開始", Nothing}) = Windows.Forms.DialogResult.No Then
                ' Answering No stops the import after the counts have already been shown.
                Return
            End If

            ' The form is disabled during the import and enabled again in Finally.
            Call setEnabled(Me, False)

            'ログテーブル削除
            Using cliDb As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Both log tables are emptied, even when only one of the two files is checked.
                Call cliDb.setSQL("DELETE FROM MTT_IMP_LOG_LENDITM ", False)
                Call cliDb.execNonQuery()

                Call cliDb.setSQL("DELETE FROM MTT_IMP_LOG_LEND ", False)
                Call cliDb.execNonQuery()
            End Using

            ' The lending-item file is always processed before the lending file when both are
            ' checked.
            If Me.chk130RALMEVO010F010.Checked = True Then
                Using cliThread As New clsThread
                    '取込ファイル名のセット
                    cliThread.fileName = Me.txt131RALMEVO010F010.Text
                    'RALMEVO010F010クラスのインスタンスをセットする
                    cliThread.srcForm = Me
                    '処理区分をセット
                    cliThread.enumExecType = Enum_RENKEI_SYORI.eLENDITEM
                    Call cliThread.Execute()
                    ' The file count comes back from lbl133 through CInt, as in the medical-cost
                    ' import.
                    Call CntSet(Enum_RENKEI_SYORI.eLENDITEM, False, CInt(Me.lbl133RALMEVO010F010.Text), cliThread.NormalCount, cliThread.ErrorCount, cliThread.ProcessCount, 0, 0)
                End Using

                '連携ファイル削除
                If Me.rdo008RALMEVO010F010.Checked Then
                    ' Deletion here depends only on rdo008. These files are never backed up and
                    ' ENV_00169 is not read.
                    Call IO.File.Delete(Me.txt131RALMEVO010F010.Text)
                End If
            End If

            If Me.chk138RALMEVO010F010.Checked = True Then
                Using cliThread As New clsThread
                    '取込ファイル名のセット
                    cliThread.fileName = Me.txt139RALMEVO010F010.Text
                    'RALMEVO010F010クラスのインスタンスをセットする
                    cliThread.srcForm = Me
                    '処理区分をセット
                    cliThread.enumExecType = Enum_RENKEI_SYORI.eLEND
                    Call cliThread.Execute()
                    ' The lending file's count is read from lbl141 through CInt.
                    Call CntSet(Enum_RENKEI_SYORI.eLEND, False, CInt(Me.lbl141RALMEVO010F010.Text), cliThread.NormalCount, cliThread.ErrorCount, cliThread.ProcessCount, 0, 0)
                End Using


                '連携ファイル削除
                If Me.rdo008RALMEVO010F010.Checked Then
                    ' Deletes the lending file under the same rdo008 rule.
                    Call IO.File.Delete(Me.txt139RALMEVO010F010.Text)
                End If
            End If

            ' Shows the completion message after one or both files have been processed.
            Call Me.showMsg("I0006", New String() {"連携", Nothing})

        Catch ex As Exception
            Call ErrorProc(ex, True)
            ' Return inside Catch still runs Finally, so the cursor and form state are restored
            ' after an error.
            Return
        Finally
            ' Runs after completion, early returns and errors alike.
            Me.Cursor = Cursors.Default
            Call setEnabled(Me, True)
        End Try

    End Sub

#End Region


End Class
