Imports TELREMEX

''' <summary>
''' 検索（貸出管理）：メニューから開く。患者番号・管理物・貸出中の条件で管理物または貸出を探し、結果を
''' LTT_RESULT_INFO に検索番号（ユーザー毎に最大＋1）で書いて、管理物一覧 LSR010F060 または貸出一覧 LSR010F080 を開く。
''' 貸出一覧の条件モードは条件を LTT_SEARCH_CNT_INFO（TABLE_CD=3）にも書く。一覧の「検索へ」でこの画面に戻り、
''' 「閉じる」でこの画面も閉じる。
''' </summary>
Public Class LSR010F010
    Inherits frmBase

    Friend WithEvents txt001LSR010F010 As New BT_Mask With {.Mask = "9999999999", .Location = New Point(110, 12), .Size = New Size(120, 20), .Name = "txt001LSR010F010"}
    Friend WithEvents txt002LSR010F010 As New TextBox With {.Location = New Point(110, 40), .Size = New Size(60, 20), .Name = "txt002LSR010F010"}
    Friend WithEvents chk003LSR010F010 As New CheckBox With {.Location = New Point(110, 68), .Size = New Size(200, 20), .Text = "貸出中のみ", .Name = "chk003LSR010F010"}
    ''' <summary>
    ''' The item order matters: index 0 is the item list and 1 to 3 are lend-list modes, matched by
    ''' the lend test and the Select Case below.
    ''' </summary>
    Friend WithEvents cmb004LSR010F010 As New ComboBox With {.Location = New Point(110, 96), .Size = New Size(200, 20), .DropDownStyle = ComboBoxStyle.DropDownList, .Name = "cmb004LSR010F010"}
    Friend WithEvents btn005LSR010F010 As New Button With {.Location = New Point(110, 130), .Size = New Size(85, 23), .Text = "検索", .Name = "btn005LSR010F010"}
    Friend WithEvents btn006LSR010F010 As New Button With {.Location = New Point(206, 130), .Size = New Size(85, 23), .Text = "閉じる", .Name = "btn006LSR010F010"}

    Public Sub New()
        MyBase.New()
        Me.Name = "LSR010F010"
        Me.Text = "検索（貸出管理）"
        Me.ClientSize = New Size(400, 180)
        cmb004LSR010F010.Items.AddRange(New Object() {"管理物一覧", "貸出一覧（全て）", "貸出一覧（条件の貸出）", "貸出一覧（最新）"})
        cmb004LSR010F010.SelectedIndex = 0
        Me.Controls.AddRange(New Control() {New Label With {.Location = New Point(12, 15), .AutoSize = True, .Text = "患者番号"}, _
                             New Label With {.Location = New Point(12, 43), .AutoSize = True, .Text = "管理物コード"}, _
                             New Label With {.Location = New Point(12, 99), .AutoSize = True, .Text = "一覧"}, _
                             txt001LSR010F010, txt002LSR010F010, chk003LSR010F010, cmb004LSR010F010, btn005LSR010F010, btn006LSR010F010})
    End Sub

    ''' <summary>
    ''' 検索：条件に合う管理物（または貸出）を検索結果に書き、一覧を開く
    ''' </summary>
    Private Sub btn005LSR010F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn005LSR010F010.Click
        log(clsSysMst.logLevel.NRM, "btn005LSR010F010_Click", "検索 START")
        Try
            ' Any lend-list choice (index 1 to 3) stores the lend serial and forces an inner join.
            Dim lend As Boolean = cmb004LSR010F010.SelectedIndex > 0
            ' 1=1 lets each filled condition be appended with AND; with only the patient number
            ' entered the clause becomes WHERE 1=1 AND A.PATIENT_NO=@PATIENT_NO, and with nothing
            ' entered every joined row qualifies.
            Dim where As String = " WHERE 1=1"
            If txt001LSR010F010.Text.Length > 0 Then where &= " AND A.PATIENT_NO=@PATIENT_NO"
            If txt002LSR010F010.Text.Length > 0 Then where &= " AND A.MNGITEM_CD=@MNGITEM_CD"
            ' This condition refers to the lend table, so checking it also switches the join to
            ' INNER below.
            If chk003LSR010F010.Checked Then where &= " AND L.BACK_DT IS NULL"
            Dim searchNo As Integer
            Dim cnt As Integer
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Dim dt As New DataTable
                ' The number is per user: a user whose searches are numbered 1 to 5 gets 6, and a
                ' first search gets 1. It is read before the transaction begins.
                db.setSQLDa("SELECT ISNULL(MAX(SEARCH_NO),0)+1 AS SEARCH_NO FROM LTT_RESULT_INFO WHERE USER_CD=@USER_CD", False)
                db.setParamDa("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setValDa("@USER_CD", _userID)
                db.execQueryDa(dt)
                searchNo = CInt(dt.Rows(0)("SEARCH_NO"))
                db.ctlTran(clsDB.Enum_TranMode.Begin)
                Try
                    ' LENDSERIAL_NO is filled only for lend lists; for the item list without the
                    ' lending filter, the LEFT JOIN keeps items that were never lent.
                    db.setSQL("INSERT INTO LTT_RESULT_INFO (PATIENT_NO,MNGITEM_CD,SERIAL_NO,USER_CD,SEARCH_NO,LENDSERIAL_NO,LASTUPDUSER_CD,LASTUPD_DT)" _
                            & " SELECT A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,@USER_CD,@SEARCH_NO," & If(lend, "L.LENDSERIAL_NO", "NULL") & ",@USER_CD,@NOW" _
                            & " FROM LTI_MNGITEMINFO A " & If(lend OrElse chk003LSR010F010.Checked, "INNER", "LEFT") & " JOIN LTI_LENDINFO L" _
                            & " ON A.PATIENT_NO=L.PATIENT_NO AND A.MNGITEM_CD=L.MNGITEM_CD AND A.SERIAL_NO=L.SERIAL_NO" & where, False)
                    ' All five parameters are bound even when the WHERE clause uses fewer of them.
                    setParam(db, searchNo)
                    ' The inserted row count decides whether a list opens and is stored for the
                    ' conditional mode.
                    cnt = db.execNonQuery()
                    ' Only the conditional lend list records its condition: one row with SERIAL_NO
                    ' 1 and TABLE_CD '3', holding the WHERE text with parameter names rather than
                    ' the entered values, plus the count as text.
                    If cmb004LSR010F010.SelectedIndex = 2 Then
                        db.setSQL("INSERT INTO LTT_SEARCH_CNT_INFO (USER_CD,SEARCH_NO,SERIAL_NO,TABLE_CD,SQL_SNT,SQL_CNT,LASTUPDUSER_CD,LASTUPD_DT)" _
                                & " VALUES (@USER_CD,@SEARCH_NO,1,'3',@SQL_SNT,@SQL_CNT,@USER_CD,@NOW)", False)
                        setParam(db, searchNo)
                        db.setParam("@SQL_SNT", clsDB.Enum_dbType.dbNVarChar)
                        db.setParam("@SQL_CNT", clsDB.Enum_dbType.dbNVarChar)
                        db.setVal("@SQL_SNT", where)
                        db.setVal("@SQL_CNT", CStr(cnt))
                        db.execNonQuery()
                    End If
                    ' The result rows and the condition row commit together.
                    db.ctlTran(clsDB.Enum_TranMode.Commit)
                Catch
                    db.ctlTran(clsDB.Enum_TranMode.RollBack)
                    Throw
                End Try
            End Using
            ' Zero rows shows E0010 and stays here; the transaction has already committed, so for
            ' index 2 a condition row with count 0 remains.
            If cnt = 0 Then
                showMsg("E0010")
                Exit Sub
            End If
            ' Each list is opened with the new search number; indexes 1 to 3 choose the lend
            ' list's mode.
            Select Case cmb004LSR010F010.SelectedIndex
                Case 0 : nextForm(New LSR010F060(searchNo))
                Case 1 : nextForm(New LSR010F080(searchNo, LSR010F080.Enum_LSR010F080_SearchMode.M_DEF_SEARCHMODE_ALL))
                Case 2 : nextForm(New LSR010F080(searchNo, LSR010F080.Enum_LSR010F080_SearchMode.eConfidion))
                Case 3 : nextForm(New LSR010F080(searchNo, LSR010F080.Enum_LSR010F080_SearchMode.M_DEF_SEARCHMODE_NEW))
            End Select
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub setParam(ByVal db As clsDB, ByVal searchNo As Integer)
        db.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
        db.setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
        db.setParam("@NOW", clsDB.Enum_dbType.dbDateTime)
        db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
        db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
        db.setVal("@USER_CD", _userID)
        db.setVal("@SEARCH_NO", searchNo, False)
        db.setVal("@NOW", DateTime.Now)
        db.setVal("@PATIENT_NO", txt001LSR010F010.Text)
        db.setVal("@MNGITEM_CD", txt002LSR010F010.Text)
    End Sub

    ''' <summary>
    ''' 一覧から戻った時：「閉じる」（CANSEL）ならこの画面も閉じる。一覧が開けなかった時（キャンセルフラグ）と
    ''' 「検索へ」（BACK）はこの画面に残る。
    ''' </summary>
    Public Overrides Sub rcvData(ByVal ret As frmBase.Enum_FormReturn, ByVal de As DictionaryEntry)
        If ret = frmBase.Enum_FormReturn.CANSEL AndAlso Not getCancelFlg() Then
            ' BeginInvoke posts the close to run after rcvData returns, instead of closing inside
            ' the callback from the closing list.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End If
    End Sub

    Private Sub btn006LSR010F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn006LSR010F010.Click
        Me.Close()
    End Sub

    Public Overrides Function F12KeyProc() As Boolean
        ' F12 closes the screen like the close button.
        Me.Close()
        Return True
    End Function

End Class
