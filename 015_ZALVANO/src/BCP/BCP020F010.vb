Namespace Global.BCP

    ''' <summary>
    ''' バーコードラベル印刷（貸出管理：BCP020F010）。患者番号を入力して追加した患者の管理物（LTI_MNGITEMINFO）を一覧し、
    ''' BRIVIVEL.clsBarcode.getLendBarcode が読む並び（XTM_ENV 00105: MI / IM / I、00106・00107: 患者番号10桁のうち
    ''' 出力する先頭桁・最終桁）のバーコードを、印刷ワーク（LTW_PRINT_TABLE）とヘッダーワークに書いて
    ''' Access レポート（BCP020R010 / R020 / R030、BT4bcpr.mdb）で印刷する。
    ''' </summary>
    Public Class BCP020F010
        Inherits TELREMEX.frmBase

        ''' <summary>印刷するラベル（PATIENT_NO, PATIENT_NM, PATIENT_KNM, MNGITEM_CD, MNGITEM_NM, BARCODE）</summary>
        Public ReadOnly Property Labels As New DataTable("LABEL")

        Protected WithEvents dgv001BCP020F010 As New DataGridView
        Protected WithEvents btn002BCP020F010 As New Button
        Protected WithEvents btn003BCP020F010 As New Button
        Protected WithEvents txt005BCP020F010 As New TELREMEX.BT_Mask
        Protected WithEvents btn006BCP020F010 As New Button
        Protected WithEvents rdo007BCP020F010 As New RadioButton
        Protected WithEvents rdo008BCP020F010 As New RadioButton
        Protected WithEvents rdo009BCP020F010 As New RadioButton

        Public Sub New()
            MyBase.New()
            Me.Name = "BCP020F010"
            Me.Text = "バーコード印刷（貸出管理）"
            Me.ClientSize = New Size(520, 462)
            dgv001BCP020F010.Name = "dgv001BCP020F010"
            btn002BCP020F010.Name = "btn002BCP020F010"
            btn003BCP020F010.Name = "btn003BCP020F010"
            txt005BCP020F010.Name = "txt005BCP020F010"
            btn006BCP020F010.Name = "btn006BCP020F010"
            rdo007BCP020F010.Name = "rdo007BCP020F010"
            rdo008BCP020F010.Name = "rdo008BCP020F010"
            rdo009BCP020F010.Name = "rdo009BCP020F010"
            dgv001BCP020F010.SetBounds(8, 8, 504, 350)
            dgv001BCP020F010.ReadOnly = True
            dgv001BCP020F010.AllowUserToAddRows = False
            dgv001BCP020F010.RowHeadersVisible = False
            rdo007BCP020F010.SetBounds(8, 364, 110, 24)
            rdo007BCP020F010.Text = "BCP020R010"
            ' The radio button texts double as report IDs in F7KeyProc, and R010 is the default.
            rdo007BCP020F010.Checked = True
            rdo008BCP020F010.SetBounds(124, 364, 110, 24)
            rdo008BCP020F010.Text = "BCP020R020"
            rdo009BCP020F010.SetBounds(240, 364, 110, 24)
            rdo009BCP020F010.Text = "BCP020R030"
            txt005BCP020F010.SetBounds(8, 408, 120, 24)
            btn006BCP020F010.SetBounds(136, 398, 90, 40)
            btn006BCP020F010.Text = "追加"
            btn002BCP020F010.SetBounds(324, 398, 90, 40)
            btn002BCP020F010.Text = "印刷" & vbCrLf & "(F7)"
            btn003BCP020F010.SetBounds(422, 398, 90, 40)
            btn003BCP020F010.Text = "閉じる" & vbCrLf & "(F12)"
            btn003BCP020F010.CausesValidation = False
            Me.Controls.AddRange(New Control() {dgv001BCP020F010, rdo007BCP020F010, rdo008BCP020F010, rdo009BCP020F010,
                                                txt005BCP020F010, btn006BCP020F010, btn002BCP020F010, btn003BCP020F010})
            ' The header handler is attached before the columns are added and before DataSource is
            ' set, so each generated grid column takes the Labels caption.
            AddHandler dgv001BCP020F010.ColumnAdded, Sub(g, e) e.Column.HeaderText = Labels.Columns(e.Column.DataPropertyName).Caption
            Labels.Columns.Add("PATIENT_NO", GetType(String)).Caption = "患者番号"
            Labels.Columns.Add("PATIENT_NM", GetType(String)).Caption = "氏名"
            Labels.Columns.Add("PATIENT_KNM", GetType(String)).Caption = "カナ"
            Labels.Columns.Add("MNGITEM_CD", GetType(String)).Caption = "管理物コード"
            Labels.Columns.Add("MNGITEM_NM", GetType(String)).Caption = "管理物"
            Labels.Columns.Add("BARCODE", GetType(String)).Caption = "バーコード"
            ' The grid is bound from the start, so rows added by the Add button appear
            ' immediately.
            dgv001BCP020F010.DataSource = Labels
        End Sub

        '追加：入力した患者番号の管理物を一覧に加える
        Private Sub btn006BCP020F010_Click(sender As Object, e As EventArgs) Handles btn006BCP020F010.Click
            Try
                Dim dt As New DataTable
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    ' The INNER JOIN drops items without an LTM_MNGITEM row. The LEFT JOIN keeps
                    ' items whose patient has no basic info, leaving the name and kana null.
                    db.setSQLDa("SELECT I.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, I.MNGITEM_CD, M.MNGITEM_NM FROM LTI_MNGITEMINFO I" &
                                " INNER JOIN LTM_MNGITEM M ON M.MNGITEM_CD = I.MNGITEM_CD" &
                                " LEFT JOIN QUAVOTEC_BASICINFO B ON B.PATIENT_NO = I.PATIENT_NO" &
                                " WHERE I.PATIENT_NO = @PATIENT_NO ORDER BY I.MNGITEM_CD, I.SERIAL_NO")
                    db.setParamDa("@PATIENT_NO", SqlDbType.NVarChar)
                    db.setValDa("@PATIENT_NO", txt005BCP020F010.Text.Trim)
                    db.execQueryDa(dt)
                End Using
                ' When nothing is found, the message is shown and the list is not changed.
                If dt.Rows.Count = 0 Then
                    showMsg("I0001")
                    Return
                End If
                Dim order As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00105)
                ' First and last are 1-based inclusive positions within the 10-digit number. A
                ' non-numeric setting makes CInt throw, and the Catch reports it through
                ' ErrorProc.
                Dim first As Integer = CInt(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00106))
                Dim last As Integer = CInt(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00107))
                For Each r As DataRow In dt.Rows
                    ' For example, first 4 and last 10 turn "123" into "0000000123".Substring(3,
                    ' 7), which is "0000123". Positions outside the padded string make Substring
                    ' throw before any row is added.
                    Dim pno As String = r("PATIENT_NO").ToString.PadLeft(10, "0"c).Substring(first - 1, last - first + 1)
                    ' With item code "A01" and number "0000123", "MI" gives "A010000123" and "IM"
                    ' gives "0000123A01". Any other setting gives only the number.
                    Dim code As String = If(order = "MI", r("MNGITEM_CD") & pno, If(order = "IM", pno & r("MNGITEM_CD"), pno))
                    ' Rows are appended without checking, so adding a patient again repeats its
                    ' items.
                    Labels.Rows.Add(r("PATIENT_NO"), r("PATIENT_NM"), r("PATIENT_KNM"), r("MNGITEM_CD"), r("MNGITEM_NM"), code)
                Next
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        Private Sub btn002BCP020F010_Click(sender As Object, e As EventArgs) Handles btn002BCP020F010.Click
            F7KeyProc()
        End Sub

        Private Sub btn003BCP020F010_Click(sender As Object, e As EventArgs) Handles btn003BCP020F010.Click
            F12KeyProc()
        End Sub

        '印刷：選んだレポートの印刷ワークとヘッダーを書き、Access レポートを印刷する
        Public Overrides Function F7KeyProc() As Boolean
            log(TELREMEX.clsSysMst.logLevel.NRM, "F7KeyProc", "バーコードラベル印刷 START")
            Try
                If Labels.Rows.Count = 0 Then Return True
                ' R020 is used if its button is checked, then R030, and R010 otherwise. The button
                ' text is the report ID.
                Dim rpt As String = If(rdo008BCP020F010.Checked, rdo008BCP020F010.Text, If(rdo009BCP020F010.Checked, rdo009BCP020F010.Text, rdo007BCP020F010.Text))
                Dim setting As BRIVIVEL.datXTM_PRINTSETTING_ACCESS_OneRec = New BRIVIVEL.clsXTM_PRINTSETTING_ACCESS().getAccessSettingOneRec(Me.Name, rpt)
                ' Without a print setting for this form and report, nothing is printed and no
                ' message is shown.
                If setting Is Nothing Then Return True
                Using rep As New BRIVIVEL.clsReportFunc(Me, New BRIVIVEL.clsCom().setReportPath(setting.FILE_NM), setting.REPORT_NM, True)
                    Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                        ' This host's earlier work rows are removed first so that only the current
                        ' list is printed.
                        rep.exeWorkDel(db, "DELETE FROM LTW_PRINT_TABLE WHERE HOST_NM = @HOST_NM", "@HOST_NM", True)
                        For i As Integer = 0 To Labels.Rows.Count - 1
                            Dim r As DataRow = Labels.Rows(i)
                            db.setSQL("INSERT INTO LTW_PRINT_TABLE (HOST_NM, PATIENT_NO, PATIENT_NM, PATIENT_KNM, MNGITEM_CD, MNGITEM_NM, BARCODE, DSPORDER, LASTUPDUSER_CD)" &
                                      " VALUES (@HOST_NM, @PATIENT_NO, @PATIENT_NM, @PATIENT_KNM, @MNGITEM_CD, @MNGITEM_NM, @BARCODE, @DSPORDER, @LASTUPDUSER_CD)", False)
                            For Each c As String In {"@HOST_NM", "@PATIENT_NO", "@PATIENT_NM", "@PATIENT_KNM", "@MNGITEM_CD", "@MNGITEM_NM", "@BARCODE", "@LASTUPDUSER_CD"}
                                db.setParam(c, TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                            Next
                            db.setParam("@DSPORDER", TELREMEX.clsDB.Enum_dbType.dbInt)
                            db.setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)
                            ' ToString turns DBNull (a missing name or kana) into an empty string
                            ' before the insert.
                            For Each c As String In {"PATIENT_NO", "PATIENT_NM", "PATIENT_KNM", "MNGITEM_CD", "MNGITEM_NM", "BARCODE"}
                                db.setVal("@" & c, r(c).ToString)
                            Next
                            ' DSPORDER is 1-based and follows the grid order, so the third row
                            ' gets 3.
                            db.setVal("@DSPORDER", i + 1)
                            db.setVal("@LASTUPDUSER_CD", TELREMEX.clsSysMst.getLoginId())
                            db.execNonQuery()
                        Next
                        ' The header for this report is replaced: the old row is deleted, then one
                        ' with this report ID and the form title is inserted.
                        rep.exeHeaderDel(db, setting.REPORT_NM, True)
                        rep.exeHeaderIns(db, New BRIVIVEL.datHeader With {.PRT_ID = rpt, .TITLE_NM = Me.Text}, True)
                    End Using
                    ' Printing runs after the work and header rows are written and the connection
                    ' is disposed. Copies come from the print setting.
                    rep.AcPrint(setting.NUMBERPRINTED)
                End Using
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
            Return True
        End Function

        '閉じる
        Public Overrides Function F12KeyProc() As Boolean
            ' Validation is turned off so that invalid input cannot block closing.
            Me.AutoValidate = AutoValidate.Disable
            Me.Close()
            Return True
        End Function

        Private Sub BCP020F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            Call setCloseFlg()
        End Sub

    End Class

End Namespace
