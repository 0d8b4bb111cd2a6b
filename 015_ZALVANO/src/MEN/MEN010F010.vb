Imports System.Data.SqlClient

Namespace Global.MEN

    ''' <summary>
    ''' 入院歴登録（MEN010F010）。呼出元（受領貸出・督促・一覧）から患者番号・入院歴番号・診療科歴番号を受け取り（メニューからは患者番号入力 BRIVIVEL170F010 で選び）、
    ''' LORRIRIA_HSP の該当行を項目／値の一覧で表示し、変更した項目を登録する。
    ''' </summary>
    Public Class MEN010F010
        Inherits TELREMEX.frmBase

        Protected pPatientNo As String
        Protected pHspHistoryNo As Integer
        Protected pChNo As Integer
        Protected pReadOnly As Boolean

        ''' <summary>表示中の入院歴（1行）</summary>
        Public ReadOnly Property HspTable As New DataTable("LORRIRIA_HSP")

        ''' <summary>
        ''' The controls are created in field initializers, so the constructor can lay them out, and
        ''' WithEvents lets the Handles clauses below bind to them.
        ''' </summary>
        Protected WithEvents lbl001MEN010F010 As New Label
        Protected WithEvents dgv002MEN010F010 As New DataGridView
        Protected WithEvents btn003MEN010F010 As New Button
        Protected WithEvents btn004MEN010F010 As New Button
        Protected WithEvents btn005MEN010F010 As New Button

        ''' <summary>
        ''' These columns are listed but never editable, and saveHsp skips them. The two update
        ''' columns are written by the UPDATE itself, with the login ID and GETDATE().
        ''' </summary>
        Private Shared ReadOnly C_KEY_COLS As String() = {"PATIENT_NO", "HSP_HISTORY_NO", "LASTUPDUSER_CD", "LASTUPD_DT"}

        'メニューから（患者なし）：表示すると患者番号入力（BRIVIVEL170F010）で患者を選ぶ
        Public Sub New()
            ' A Nothing patient makes Load do nothing. Shown then opens the patient-number input,
            ' and rcvData fills in the patient afterwards.
            Me.New(Nothing, 0, 0, False)
        End Sub

        '入院歴番号を省くと（0）その患者の最新の入院歴を開く
        Public Sub New(ByVal pPatient_No As String, Optional ByVal pHsp_History_No As Integer = 0, Optional ByVal pCh_No As Integer = 0)
            Me.New(pPatient_No, pHsp_History_No, pCh_No, False)
        End Sub

        ''' <summary>
        ''' Both screens share this constructor. pRead alone picks the form name and caption, hides
        ''' the 登録 button and makes every grid row read-only in Load.
        ''' </summary>
        Protected Sub New(ByVal pPatient_No As String, ByVal pHsp_History_No As Integer, ByVal pCh_No As Integer, ByVal pRead As Boolean)
            MyBase.New()
            pPatientNo = pPatient_No
            pHspHistoryNo = pHsp_History_No
            pChNo = pCh_No
            pReadOnly = pRead
            Me.Name = If(pRead, "MEN140F010", "MEN010F010")
            Me.Text = If(pRead, "入院歴参照", "入院歴登録")
            Me.ClientSize = New Size(640, 574)
            lbl001MEN010F010.Name = "lbl001MEN010F010"
            dgv002MEN010F010.Name = "dgv002MEN010F010"
            btn003MEN010F010.Name = "btn003MEN010F010"
            btn004MEN010F010.Name = "btn004MEN010F010"
            btn005MEN010F010.Name = "btn005MEN010F010"
            lbl001MEN010F010.SetBounds(8, 8, 620, 20)
            dgv002MEN010F010.SetBounds(8, 32, 620, 470)
            dgv002MEN010F010.AllowUserToAddRows = False
            dgv002MEN010F010.AllowUserToDeleteRows = False
            dgv002MEN010F010.RowHeadersVisible = False
            ' The grid is a transposed view of one table row: each HspTable column becomes a grid
            ' row of column name and value text.
            dgv002MEN010F010.Columns.Add("ITEM", "項目")
            dgv002MEN010F010.Columns.Add("VALUE", "値")
            ' Only the item column is locked here; whether a value cell can be edited is set row
            ' by row in Load.
            dgv002MEN010F010.Columns(0).ReadOnly = True
            dgv002MEN010F010.Columns(0).Width = 220
            dgv002MEN010F010.Columns(1).Width = 370
            btn003MEN010F010.SetBounds(440, 510, 90, 40)
            btn003MEN010F010.Text = "登録" & vbCrLf & "(F7)"
            btn003MEN010F010.Visible = Not pRead
            btn004MEN010F010.SetBounds(538, 510, 90, 40)
            btn004MEN010F010.Text = "閉じる" & vbCrLf & "(F12)"
            ' With CausesValidation off, the close button still works while a cell holds a value
            ' that fails validation.
            btn004MEN010F010.CausesValidation = False
            btn005MEN010F010.SetBounds(8, 510, 90, 40)
            btn005MEN010F010.Text = "管理状況"
            Me.Controls.AddRange(New Control() {lbl001MEN010F010, dgv002MEN010F010, btn003MEN010F010, btn004MEN010F010, btn005MEN010F010})
        End Sub

        Private Sub MEN010F010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            log(TELREMEX.clsSysMst.logLevel.NRM, "MEN010F010_Load", "入院歴表示 START")
            ' No patient yet means there is nothing to query; the form stays empty until rcvData
            ' sets one and calls Load again.
            If pPatientNo Is Nothing Then Return
            Try
                ' Clearing first keeps a reload, after a save or after rcvData, from adding a
                ' second row to the table.
                HspTable.Clear()
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    ' A number of 0 selects the patient's highest HSP_HISTORY_NO through the
                    ' subquery; for stays 1, 2 and 3 it reads stay 3. The @HSP_HISTORY_NO
                    ' parameter is added only when the number is given.
                    db.setSQLDa("SELECT * FROM LORRIRIA_HSP WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = " &
                                If(pHspHistoryNo > 0, "@HSP_HISTORY_NO", "(SELECT MAX(HSP_HISTORY_NO) FROM LORRIRIA_HSP WHERE PATIENT_NO = @PATIENT_NO)"))
                    db.setParamDa("@PATIENT_NO", SqlDbType.NVarChar)
                    db.setValDa("@PATIENT_NO", pPatientNo)
                    If pHspHistoryNo > 0 Then
                        db.setParamDa("@HSP_HISTORY_NO", SqlDbType.Int)
                        db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo)
                    End If
                    db.execQueryDa(HspTable)
                End Using
                dgv002MEN010F010.Rows.Clear()
                ' A row is created only when a number was asked for, none exists, and the form can
                ' write. In read-only mode, or when no number was given, an empty result falls
                ' through to E0004.
                If HspTable.Rows.Count = 0 AndAlso pHspHistoryNo > 0 AndAlso Not pReadOnly Then
                    '患者登録（BRIVIVEL180F010）から戻った新しい入院歴：その番号の行を作る
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                        ' Only the key and update columns are filled in; every other column is
                        ' left to the table's defaults.
                        db.setSQL("INSERT INTO LORRIRIA_HSP (PATIENT_NO, HSP_HISTORY_NO, LASTUPDUSER_CD, LASTUPD_DT) VALUES (@PATIENT_NO, @HSP_HISTORY_NO, @LASTUPDUSER_CD, GETDATE())")
                        db.setParam("@PATIENT_NO", SqlDbType.NVarChar)
                        db.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
                        db.setParam("@LASTUPDUSER_CD", SqlDbType.NVarChar)
                        db.setVal("@PATIENT_NO", pPatientNo)
                        db.setVal("@HSP_HISTORY_NO", pHspHistoryNo)
                        db.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
                        db.execNonQuery()
                        'and its 科歴 row (CH_NO from 170F010): 管理状況 and システム連携 find the stay through LORRIRIA_CH
                        Using ch As New BRIVIVEL.clsLORRIRIA_CH
                            ' The CH row is inserted through the same clsDB instance that ran the
                            ' HSP insert.
                            ch.execInsChOneRec(db, New BRIVIVEL.datLORRIRIA_CH_OneRec With {.PATIENT_NO = pPatientNo, .HSP_HISTORY_NO = pHspHistoryNo, .CH_NO = pChNo})
                        End Using
                    End Using
                    ' Load is called again for the row just created; Return stops this first pass
                    ' from going on with the empty table.
                    MEN010F010_Load(sender, e)
                    Return
                End If
                If HspTable.Rows.Count = 0 Then
                    showMsg("E0004")
                    Return
                End If
                ' The number actually read replaces the requested one, so a form opened with 0
                ' saves to, and passes on, the real stay, for example 3.
                pHspHistoryNo = CInt(HspTable.Rows(0)("HSP_HISTORY_NO"))
                lbl001MEN010F010.Text = "患者番号 " & pPatientNo & "　入院歴 " & pHspHistoryNo & "　診療科歴 " & pChNo
                For Each col As DataColumn In HspTable.Columns
                    Dim v As Object = HspTable.Rows(0)(col)
                    ' DBNull is shown as an empty string and a Date as yyyy/MM/dd with no time
                    ' part; saveHsp formats the stored value the same way to find changes.
                    Dim i As Integer = dgv002MEN010F010.Rows.Add(col.ColumnName, If(IsDBNull(v), "", If(TypeOf v Is Date, CDate(v).ToString("yyyy/MM/dd"), v.ToString)))
                    ' Add returns the new row's index, which is used here to lock key columns, or
                    ' every row when the form is read-only.
                    dgv002MEN010F010.Rows(i).ReadOnly = pReadOnly OrElse Array.IndexOf(C_KEY_COLS, col.ColumnName) >= 0
                Next
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>変更した項目を LORRIRIA_HSP に書き込む。書いた列数を返す</summary>
        Public Function saveHsp() As Integer
            ' With nothing loaded, or in read-only mode, nothing is written and 0 is returned.
            If pReadOnly OrElse HspTable.Rows.Count = 0 Then Return 0
            Dim cols As New List(Of DataColumn)
            Dim vals As New List(Of Object)
            For Each r As DataGridViewRow In dgv002MEN010F010.Rows
                ' The first cell holds the column name, so the DataColumn is found by name.
                Dim col As DataColumn = HspTable.Columns(r.Cells(0).Value.ToString)
                If Array.IndexOf(C_KEY_COLS, col.ColumnName) >= 0 Then Continue For
                ' A Nothing cell counts as empty. The text is trimmed, so changes made only in
                ' whitespace are not saved.
                Dim s As String = If(r.Cells(1).Value, "").ToString.Trim
                Dim old As Object = HspTable.Rows(0)(col)
                Dim oldS As String = If(IsDBNull(old), "", If(TypeOf old Is Date, CDate(old).ToString("yyyy/MM/dd"), old.ToString))
                ' The comparison is on text, so a date whose day is unchanged is not rewritten and
                ' its stored time part is kept.
                If s = oldS Then Continue For
                cols.Add(col)
                ' A cleared cell becomes NULL. Other text is converted to the column's type; text
                ' that cannot be converted throws before any SQL runs, and F7KeyProc reports the
                ' error.
                If s = "" Then
                    vals.Add(DBNull.Value)
                Else
                    vals.Add(Convert.ChangeType(s, col.DataType))
                End If
            Next
            If cols.Count = 0 Then Return 0
            ' Changed columns become numbered parameters. With changes to A and B, this gives "SET
            ' A = @P0, B = @P1, LASTUPDUSER_CD = …, LASTUPD_DT = GETDATE() WHERE …". The column
            ' names come from the table schema.
            Dim sql As String = "UPDATE LORRIRIA_HSP SET "
            For i As Integer = 0 To cols.Count - 1
                sql &= cols(i).ColumnName & " = @P" & i & ", "
            Next
            sql &= "LASTUPDUSER_CD = @LASTUPDUSER_CD, LASTUPD_DT = GETDATE() WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                db.setSQL(sql)
                For i As Integer = 0 To cols.Count - 1
                    db.setParam("@P" & i, getSqlType(cols(i).DataType))
                    ' Cleared values use the one-argument setVal form; other values are passed as
                    ' converted.
                    If IsDBNull(vals(i)) Then db.setVal("@P" & i) Else db.setVal("@P" & i, vals(i))
                Next
                db.setParam("@LASTUPDUSER_CD", SqlDbType.NVarChar)
                db.setParam("@PATIENT_NO", SqlDbType.NVarChar)
                db.setParam("@HSP_HISTORY_NO", SqlDbType.Int)
                db.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo)
                db.execNonQuery()
            End Using
            ' The count covers only edited columns; the two update columns are not counted.
            Return cols.Count
        End Function

        ''' <summary>
        ''' A DataColumn type is mapped to a parameter type; any type not listed, such as String or
        ''' Boolean, is sent as NVarChar.
        ''' </summary>
        Private Shared Function getSqlType(ByVal t As Type) As SqlDbType
            Select Case Type.GetTypeCode(t)
                Case TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Byte : Return SqlDbType.Int
                Case TypeCode.DateTime : Return SqlDbType.DateTime
                Case TypeCode.Double, TypeCode.Single : Return SqlDbType.Float
                Case TypeCode.Decimal : Return SqlDbType.Decimal
                Case Else : Return SqlDbType.NVarChar
            End Select
        End Function

        Private Sub btn003MEN010F010_Click(sender As Object, e As EventArgs) Handles btn003MEN010F010.Click
            F7KeyProc()
        End Sub

        Private Sub btn004MEN010F010_Click(sender As Object, e As EventArgs) Handles btn004MEN010F010.Click
            F12KeyProc()
        End Sub

        '管理状況（BRIVIVEL080F010、MEN から開くモード）
        Private Sub btn005MEN010F010_Click(sender As Object, e As EventArgs) Handles btn005MEN010F010.Click
            ' The 管理状況 screen opens read-only when this form is read-only, and gets the stay
            ' number resolved in Load.
            nextForm(New BRIVIVEL.BRIVIVEL080F010(If(pReadOnly, BRIVIVEL.BRIVIVEL080F010.Enum_UpdateMode.ReadOnlyMode, BRIVIVEL.BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode),
                                                  BRIVIVEL.BRIVIVEL080F010.Enum_ExecMode.MENMode, pPatientNo, pHspHistoryNo, pChNo))
        End Sub

        Private Sub MEN010F010_Shown(sender As Object, e As EventArgs) Handles Me.Shown
            ' Shown comes after Load. On the menu path, the patient input opens in reference mode
            ' or insert mode according to pReadOnly, and its answer comes back through rcvData.
            If pPatientNo Is Nothing Then
                nextForm(New BRIVIVEL.BRIVIVEL170F010(If(pReadOnly, BRIVIVEL.BRIVIVEL170F010.Enum_ExeMode.eMedicalReference, BRIVIVEL.BRIVIVEL170F010.Enum_ExeMode.eMedicalIns)))
            End If
        End Sub

        '患者番号入力（BRIVIVEL170F010）から：{患者, 入院歴番号, 診療科歴番号, 表示区分}。閉じたら終わる
        Public Overrides Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As DictionaryEntry)
            ' Answers from other child forms, such as 管理状況, are ignored.
            If Not "BRIVIVEL170F010".Equals(de.Key) Then Return
            ' A cancelled selection leaves nothing to show, so the form closes.
            If ret <> Enum_FormReturn.OK Then
                F12KeyProc()
                Return
            End If
            ' Index 0 holds the patient record, index 1 the stay number and index 2 the
            ' department-history number.
            Dim ar As ArrayList = CType(de.Value, ArrayList)
            pPatientNo = CType(ar(0), TELREMEX.datQUAVOTEC_BASICINFO_PLUS_OneRec).PATIENT_NO
            pHspHistoryNo = CInt(ar(1))
            pChNo = CInt(ar(2))
            ' The Load event has already run with no patient, so it is run again by hand.
            MEN010F010_Load(Me, EventArgs.Empty)
            'Shown が先に 170F010 を開くため一覧は選ばれておらず、Mono では一覧をクリックしてもキー（F7/F12）が届かない：一覧に渡す
            dgv002MEN010F010.Focus()
        End Sub

        '登録
        Public Overrides Function F7KeyProc() As Boolean
            ' In read-only mode F7 still reports the key as handled but writes nothing.
            If pReadOnly Then Return True
            log(TELREMEX.clsSysMst.logLevel.NRM, "F7KeyProc", "入院歴登録 START")
            Try
                ' EndEdit commits the cell being edited, so saveHsp reads its new text rather than
                ' the old value.
                dgv002MEN010F010.EndEdit()
                ' The grid is reloaded only after a write, so the update user and time shown match
                ' the database.
                If saveHsp() > 0 Then
                    showMsg("I0004")
                    MEN010F010_Load(Me, EventArgs.Empty)
                End If
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
            Return True
        End Function

        '閉じる
        Public Overrides Function F12KeyProc() As Boolean
            ' Turning validation off keeps a failing cell from cancelling Close.
            Me.AutoValidate = AutoValidate.Disable
            Me.Close()
            Return True
        End Function

        Private Sub MEN010F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            Call setCloseFlg()
            ' After the close flag is set, an owner that is a frmBase is told to come back to the
            ' front.
            If TypeOf Me.Owner Is TELREMEX.frmBase Then CType(Me.Owner, TELREMEX.frmBase).backForm(False)
        End Sub

    End Class

    ''' <summary>入院歴参照（MEN140F010）：MEN010F010 と同じ表示で、登録はしない。</summary>
    Public Class MEN140F010
        Inherits MEN010F010

        Public Sub New(ByVal pPatient_No As String, ByVal pHsp_History_No As Integer, ByVal pCh_No As Integer)
            MyBase.New(pPatient_No, pHsp_History_No, pCh_No, True)
        End Sub

        Public Sub New()
            MyBase.New(Nothing, 0, 0, True)
        End Sub

    End Class

End Namespace
