Imports TELREMEX

Namespace LMN

    ''' <summary>
    ''' 管理物のキー（明細画面が処理した管理物）
    ''' </summary>
    Public Class clsLMN010
        ''' <summary>
        ''' Together these three fields identify one row of LTI_MNGITEMINFO, matching the key bound
        ''' by setKey in every query of the detail screen.
        ''' </summary>
        Public PATIENT_NO As String
        Public MNGITEM_CD As String
        Public SERIAL_NO As Integer
    End Class

    ''' <summary>
    ''' 明細画面の処理結果：pExeFlg は OK（貸出・返却）／UPD（管理物更新）、pArMngItem は clsLMN010 の一覧
    ''' </summary>
    Public Class clsLMN010_FLG
        ''' <summary>
        ''' Only OK is assigned in exeLendBack; the close handler picks OK or CANSEL from the number
        ''' of flags.
        ''' </summary>
        Public pExeFlg As frmBase.Enum_FormReturn
        ''' <summary>
        ''' exeLendBack adds exactly one key to each flag object.
        ''' </summary>
        Public pArMngItem As New ArrayList
    End Class

    ''' <summary>
    ''' 管理物明細（貸出・返却）。一覧画面から New(表示モード, 患者番号, 管理物, シリアル, …) で開き、
    ''' 閉じる時に clsLMN010_FLG の ArrayList を backForm で一覧へ返す（キーは画面名）。
    ''' </summary>
    Public Class LMN010F060
        Inherits frmBase

        Public Enum Enum_ShowMode
            SELECT_ITEM
            FREE_ITEM
            HELD_VALUE_MODE
        End Enum

        Private pMode As Enum_ShowMode
        Private pPatientNo As String
        Private pMngItemCd As String
        Private pSerialNo As Integer
        ''' <summary>
        ''' One clsLMN010_FLG per committed lend or return; a nonzero count makes the close result
        ''' OK. Two actions in one session give two entries.
        ''' </summary>
        Private pResult As New ArrayList
        ''' <summary>
        ''' Taken from Owner on Load; when Nothing, the close handler returns nothing to the list.
        ''' </summary>
        Private mFrm As frmBase

        Friend WithEvents lbl001LMN010F060 As New Label With {.Location = New Point(12, 12), .Size = New Size(560, 120), .Name = "lbl001LMN010F060"}
        Friend WithEvents txt002LMN010F060 As New TextBox With {.Location = New Point(120, 140), .Size = New Size(120, 20), .Name = "txt002LMN010F060"}
        Friend WithEvents btn003LMN010F060 As New Button With {.Location = New Point(12, 180), .Size = New Size(85, 23), .Text = "貸出", .Name = "btn003LMN010F060"}
        Friend WithEvents btn004LMN010F060 As New Button With {.Location = New Point(110, 180), .Size = New Size(85, 23), .Text = "返却", .Name = "btn004LMN010F060"}
        Friend WithEvents btn005LMN010F060 As New Button With {.Location = New Point(208, 180), .Size = New Size(85, 23), .Text = "閉じる", .Name = "btn005LMN010F060"}

        Public Sub New(ByVal pShowMode As Enum_ShowMode, ByVal pPatient As String, ByVal pMngitem As String, _
                       ByVal pSerial As Integer, ByVal pFlg1 As Boolean, ByVal pFlg2 As Boolean)
            ' Only the key values are kept here; the database read waits for Load.
            MyBase.New()
            pMode = pShowMode
            pPatientNo = pPatient
            pMngItemCd = pMngitem
            pSerialNo = pSerial
            Me.Name = "LMN010F060"
            Me.Text = "管理物明細"
            Me.ClientSize = New Size(600, 240)
            Me.Controls.AddRange(New Control() {lbl001LMN010F060, New Label With {.Location = New Point(12, 143), .AutoSize = True, .Text = "借用者コード"}, _
                                 txt002LMN010F060, btn003LMN010F060, btn004LMN010F060, btn005LMN010F060})
        End Sub

        Private Sub LMN010F060_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            mFrm = TryCast(Me.Owner, frmBase)
            ' Display runs on Load rather than in the constructor, after Owner has been set.
            dspItem()
        End Sub

        ''' <summary>
        ''' 管理物と貸出中の貸出を表示する
        ''' </summary>
        Private Sub dspItem()
            Dim dt As New DataTable
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' LTM_MNGITEM is left-joined for the name, and LTI_LENDINFO is joined only on rows
                ' without BACK_DT, so LENDSERIAL_NO is DBNull when the item has no open lend; only
                ' the first returned row is shown.
                db.setSQLDa("SELECT B.MNGITEM_NM, A.BYOREKI_NO, A.MNGSTATUS_CD, C.LENDSERIAL_NO, C.ISSUE_DT, C.BORROWER_CD" _
                          & " FROM LTI_MNGITEMINFO A LEFT JOIN LTM_MNGITEM B ON A.MNGITEM_CD=B.MNGITEM_CD" _
                          & " LEFT JOIN LTI_LENDINFO C ON A.PATIENT_NO=C.PATIENT_NO AND A.MNGITEM_CD=C.MNGITEM_CD AND A.SERIAL_NO=C.SERIAL_NO AND C.BACK_DT IS NULL" _
                          & " WHERE A.PATIENT_NO=@PATIENT_NO AND A.MNGITEM_CD=@MNGITEM_CD AND A.SERIAL_NO=@SERIAL_NO", False)
                ' True selects the data-adapter parameter calls that match setSQLDa.
                setKey(db, True)
                db.execQueryDa(dt)
            End Using
            ' Fallback text built from the keys alone when the item row is not found.
            Dim s As String = "患者番号：" & pPatientNo & vbCrLf & "管理物：" & pMngItemCd & " " & vbCrLf & "シリアル：" & pSerialNo
            If dt.Rows.Count > 0 Then
                s = "患者番号：" & pPatientNo & vbCrLf & "管理物：" & pMngItemCd & " " & dt.Rows(0)("MNGITEM_NM").ToString & vbCrLf _
                  & "シリアル：" & pSerialNo & "　物番号：" & dt.Rows(0)("BYOREKI_NO").ToString & vbCrLf _
                  & "管理状況：" & dt.Rows(0)("MNGSTATUS_CD").ToString & vbCrLf _
                  & If(IsDBNull(dt.Rows(0)("LENDSERIAL_NO")), "貸出なし", "貸出中：" & dt.Rows(0)("BORROWER_CD").ToString & " " & dt.Rows(0)("ISSUE_DT").ToString)
                ' Lend is enabled with no open lend and return only with one, so exactly one of
                ' the two is enabled when the row exists.
                btn003LMN010F060.Enabled = IsDBNull(dt.Rows(0)("LENDSERIAL_NO"))
                btn004LMN010F060.Enabled = Not btn003LMN010F060.Enabled
            Else
                ' Without an item row neither action is offered.
                btn003LMN010F060.Enabled = False
                btn004LMN010F060.Enabled = False
            End If
            lbl001LMN010F060.Text = s
        End Sub

        ''' <summary>
        ''' Binds the three key parameters through either the data-adapter calls (da True) or the
        ''' command calls used by the updates, with the values held from the constructor.
        ''' </summary>
        Private Sub setKey(ByVal db As clsDB, ByVal da As Boolean)
            If da Then
                db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParamDa("@SERIAL_NO", clsDB.Enum_dbType.dbInt)
                db.setValDa("@PATIENT_NO", pPatientNo)
                db.setValDa("@MNGITEM_CD", pMngItemCd)
                db.setValDa("@SERIAL_NO", pSerialNo, False)
            Else
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt)
                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@MNGITEM_CD", pMngItemCd)
                db.setVal("@SERIAL_NO", pSerialNo, False)
            End If
        End Sub

        ''' <summary>
        ''' 貸出：貸出を追加し（貸出No＝最大＋1）、管理状況を貸出時の固定状況にする
        ''' </summary>
        Private Sub btn003LMN010F060_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003LMN010F060.Click
            exeLendBack(True)
        End Sub

        ''' <summary>
        ''' 返却：貸出中の貸出に返却日を入れ、管理状況を返却時の固定状況にする
        ''' </summary>
        Private Sub btn004LMN010F060_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn004LMN010F060.Click
            exeLendBack(False)
        End Sub

        Private Sub exeLendBack(ByVal pLend As Boolean)
            log(clsSysMst.logLevel.NRM, "exeLendBack", If(pLend, "貸出", "返却") & " START")
            Try
                Using db As New clsDB(clsSysMst.ctlConfigData, False)
                    ' Both statements run in one transaction, so the lend row change and the
                    ' status change commit or roll back together.
                    db.ctlTran(clsDB.Enum_TranMode.Begin)
                    Try
                        If pLend Then
                            ' An aggregate without GROUP BY returns one row even when the item has
                            ' no lends, so the insert also runs on a first lend; ISNULL(MAX,0)+1
                            ' gives 1 then, and 4 after lends 1 to 3. The borrower name comes from
                            ' XTM_STAFF and is NULL when the code is not found; the current user
                            ' is both clerk and updater.
                            db.setSQL("INSERT INTO LTI_LENDINFO (PATIENT_NO,MNGITEM_CD,SERIAL_NO,LENDSERIAL_NO,ISSUE_DT,BORROWER_CD,BORROWER_NM,LENDCLERK_CD,LASTUPDUSER_CD,LASTUPD_DT)" _
                                    & " SELECT @PATIENT_NO,@MNGITEM_CD,@SERIAL_NO,ISNULL(MAX(LENDSERIAL_NO),0)+1,@NOW,@BORROWER_CD,(SELECT STAFF_NM FROM XTM_STAFF WHERE STAFF_CD=@BORROWER_CD),@USER_CD,@USER_CD,@NOW" _
                                    & " FROM LTI_LENDINFO WHERE PATIENT_NO=@PATIENT_NO AND MNGITEM_CD=@MNGITEM_CD AND SERIAL_NO=@SERIAL_NO", False)
                        Else
                            ' Only open lends are closed, and the entered code is stored as the
                            ' person returning. With no open lend this updates no row and raises
                            ' no error, since the row count is not checked.
                            db.setSQL("UPDATE LTI_LENDINFO SET BACK_DT=@NOW,BACKCLERK_CD=@USER_CD,PERSONOFBACK_CD=@BORROWER_CD,LASTUPDUSER_CD=@USER_CD,LASTUPD_DT=@NOW" _
                                    & " WHERE PATIENT_NO=@PATIENT_NO AND MNGITEM_CD=@MNGITEM_CD AND SERIAL_NO=@SERIAL_NO AND BACK_DT IS NULL", False)
                        End If
                        setKey(db, False)
                        ' One @NOW value serves as the issue or return time and as the update
                        ' time.
                        db.setParam("@NOW", clsDB.Enum_dbType.dbDateTime)
                        db.setParam("@BORROWER_CD", clsDB.Enum_dbType.dbNVarChar)
                        db.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                        db.setVal("@NOW", DateTime.Now)
                        db.setVal("@BORROWER_CD", txt002LMN010F060.Text)
                        db.setVal("@USER_CD", _userID)
                        db.execNonQuery()
                        ' The new status is the lowest status code registered for this item with
                        ' the given fixed code; COALESCE keeps the current status when none is
                        ' registered.
                        db.setSQL("UPDATE LTI_MNGITEMINFO SET MNGSTATUS_CD=COALESCE((SELECT MIN(S.MNGSTATUS_CD) FROM LTM_MNGITEMMNGSTATUS S" _
                                & " WHERE S.MNGITEM_CD=@MNGITEM_CD AND S.FIXED_CD1=@FIXED_CD1),MNGSTATUS_CD)" _
                                & " WHERE PATIENT_NO=@PATIENT_NO AND MNGITEM_CD=@MNGITEM_CD AND SERIAL_NO=@SERIAL_NO", False)
                        ' The keys are bound again for this second statement.
                        setKey(db, False)
                        db.setParam("@FIXED_CD1", clsDB.Enum_dbType.dbNVarChar)
                        ' CStr on the enum value gives its number as text, which is compared with
                        ' FIXED_CD1.
                        db.setVal("@FIXED_CD1", CStr(If(pLend, clsConst.Enum_MngItemStat_Fix1.WhenLending, clsConst.Enum_MngItemStat_Fix1.WhenReturning)))
                        db.execNonQuery()
                        db.ctlTran(clsDB.Enum_TranMode.Commit)
                    Catch
                        db.ctlTran(clsDB.Enum_TranMode.RollBack)
                        ' Rethrown to the outer Catch, so pResult gets no entry and the display is
                        ' not refreshed.
                        Throw
                    End Try
                End Using
                ' Recorded only after Commit succeeds.
                Dim flg As New clsLMN010_FLG
                flg.pExeFlg = frmBase.Enum_FormReturn.OK
                flg.pArMngItem.Add(New clsLMN010 With {.PATIENT_NO = pPatientNo, .MNGITEM_CD = pMngItemCd, .SERIAL_NO = pSerialNo})
                pResult.Add(flg)
                ' Re-reading flips the buttons; for example, after a lend the return button
                ' becomes enabled.
                dspItem()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        Private Sub btn005LMN010F060_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn005LMN010F060.Click
            Me.Close()
        End Sub

        Public Overrides Function F12KeyProc() As Boolean
            ' F12 closes like the close button.
            Me.Close()
            Return True
        End Function

        Private Sub LMN010F060_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
            If mFrm Is Nothing Then Exit Sub
            mFrm.setCloseFlg()
            mFrm.Select()
            ' CANSEL is returned when no lend or return was committed; the entry key is the screen
            ' name LMN010F060 and the value is the whole pResult list.
            mFrm.backForm(False, If(pResult.Count > 0, frmBase.Enum_FormReturn.OK, frmBase.Enum_FormReturn.CANSEL), New DictionaryEntry(Me.Name, pResult))
        End Sub

    End Class

End Namespace
