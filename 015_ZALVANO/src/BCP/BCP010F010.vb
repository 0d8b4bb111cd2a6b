Imports System.Drawing.Printing

Namespace Global.BCP

    ''' <summary>
    ''' バーコードラベル印刷（BCP010F010）。受領タブから貸出単位と選択行（PATIENT_NO, HSP_HISTORY_NO, CH_NO）を受け取り
    ''' （メニューからは行なし：入院単位で、患者番号を入力して追加した患者の入院歴）、
    ''' BRIVIVEL.clsBarcode が読む並び（XTM_ENV 160: I 患者番号 / K 診療科 / D 入院日）のラベルを一覧し、印刷する。
    ''' </summary>
    Public Class BCP010F010
        Inherits TELREMEX.frmBase

        ''' <summary>
        ''' Lending unit as the string form of a TELREMEX.clsConst.Enum_LendUnit value. makeLabels
        ''' compares it with CInt(...).ToString, so it must hold the bare integer text.
        ''' </summary>
        Private pUnitCd As String
        ''' <summary>
        ''' Source rows for the labels. When none are passed in, the constructor builds an empty
        ''' table with the same three columns, and the Add button fills it.
        ''' </summary>
        Private pPatients As DataTable
        ''' <summary>
        ''' Index of the next label to draw. It is kept across PrintPage calls so each page
        ''' continues where the last one stopped, and F7KeyProc resets it to 0 before every print.
        ''' </summary>
        Private pPrintIdx As Integer

        ''' <summary>印刷するラベル（PATIENT_NO, HSP_HISTORY_NO, CH_NO, BARCODE）</summary>
        Public ReadOnly Property Labels As New DataTable("LABEL")

        Protected WithEvents dgv001BCP010F010 As New DataGridView
        Protected WithEvents btn002BCP010F010 As New Button
        Protected WithEvents btn003BCP010F010 As New Button
        Protected WithEvents pdc004BCP010F010 As New PrintDocument
        Protected WithEvents txt005BCP010F010 As New TELREMEX.BT_Mask
        Protected WithEvents btn006BCP010F010 As New Button

        'メニューから（選択行なし）
        Public Sub New()
            ' Passing Nothing makes the main constructor create the empty source table and show
            ' the patient-number box and the Add button.
            Me.New(CInt(TELREMEX.clsConst.Enum_LendUnit.Each_Hosp).ToString, Nothing)
        End Sub

        Public Sub New(ByVal pUnit_Cd As String, ByVal pDt As DataTable)
            MyBase.New()
            pUnitCd = pUnit_Cd
            pPatients = pDt
            Me.Name = "BCP010F010"
            Me.Text = "バーコード印刷"
            Me.ClientSize = New Size(520, 432)
            dgv001BCP010F010.Name = "dgv001BCP010F010"
            btn002BCP010F010.Name = "btn002BCP010F010"
            btn003BCP010F010.Name = "btn003BCP010F010"
            dgv001BCP010F010.SetBounds(8, 8, 504, 350)
            dgv001BCP010F010.ReadOnly = True
            dgv001BCP010F010.AllowUserToAddRows = False
            dgv001BCP010F010.RowHeadersVisible = False
            btn002BCP010F010.SetBounds(324, 368, 90, 40)
            btn002BCP010F010.Text = "印刷" & vbCrLf & "(F7)"
            btn003BCP010F010.SetBounds(422, 368, 90, 40)
            btn003BCP010F010.Text = "閉じる" & vbCrLf & "(F12)"
            btn003BCP010F010.CausesValidation = False
            AddHandler dgv001BCP010F010.ColumnAdded, Sub(g, e) e.Column.HeaderText = Labels.Columns(e.Column.DataPropertyName).Caption
            Labels.Columns.Add("PATIENT_NO", GetType(String)).Caption = "患者番号"
            Labels.Columns.Add("HSP_HISTORY_NO", GetType(Integer)).Caption = "入番"
            Labels.Columns.Add("CH_NO", GetType(Integer)).Caption = "科番"
            Labels.Columns.Add("BARCODE", GetType(String)).Caption = "バーコード"
            Me.Controls.AddRange(New Control() {dgv001BCP010F010, btn002BCP010F010, btn003BCP010F010})
            ' The Add controls are only placed on the form when no rows were passed in. Otherwise
            ' they exist but are never shown.
            If pPatients Is Nothing Then
                pPatients = New DataTable
                pPatients.Columns.Add("PATIENT_NO", GetType(String))
                pPatients.Columns.Add("HSP_HISTORY_NO", GetType(Integer))
                pPatients.Columns.Add("CH_NO", GetType(Integer))
                txt005BCP010F010.Name = "txt005BCP010F010"
                btn006BCP010F010.Name = "btn006BCP010F010"
                txt005BCP010F010.SetBounds(8, 378, 120, 24)
                btn006BCP010F010.SetBounds(136, 368, 90, 40)
                btn006BCP010F010.Text = "追加"
                Me.Controls.AddRange(New Control() {txt005BCP010F010, btn006BCP010F010})
            End If
        End Sub

        Private Sub BCP010F010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            log(TELREMEX.clsSysMst.logLevel.NRM, "BCP010F010_Load", "バーコードラベル作成 START")
            Try
                ' Labels are built before binding, so the grid generates its columns from a filled
                ' table.
                makeLabels()
                dgv001BCP010F010.DataSource = Labels
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>選択行ごとのバーコード文字列を作る</summary>
        Public Sub makeLabels()
            ' The table is cleared first because Add calls this again. Every call rebuilds from
            ' all of pPatients instead of appending duplicates.
            Labels.Clear()
            Dim order As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00160)
            ' Any order string that is not exactly three characters including I, K and D falls
            ' back to "IKD". "DKI" is kept, while "IKK" or "IKDD" becomes "IKD".
            If order Is Nothing OrElse order.Length <> 3 OrElse Not (order.Contains("I") AndAlso order.Contains("K") AndAlso order.Contains("D")) Then order = "IKD"
            Dim lenPno As Integer
            ' Number of trailing patient-number digits to print. Non-numeric values or values
            ' outside 1..10 become 10.
            If Not Integer.TryParse(TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00121), lenPno) OrElse lenPno < 1 OrElse lenPno > 10 Then lenPno = 10
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                For Each r As DataRow In pPatients.Rows
                    Dim pno As String = r("PATIENT_NO").ToString
                    ' Default code for the per-patient unit, or when the admission row is not
                    ' found: the number left-padded to 10, so "123" becomes "0000000123".
                    Dim code As String = pno.PadLeft(10, "0"c)
                    ' Every unit except per-patient reads the admission date and the admission and
                    ' department departments for the row.
                    If pUnitCd <> CInt(TELREMEX.clsConst.Enum_LendUnit.Each_Patient).ToString Then
                        Dim dt As New DataTable
                        db.setSQLDa("SELECT H.HSP_DT, H.DEPT_CD AS HSP_DEPT_CD, C.DEPT_CD AS CH_DEPT_CD FROM LORRIRIA_HSP H" &
                                    " LEFT JOIN LORRIRIA_CH C ON C.PATIENT_NO = H.PATIENT_NO AND C.HSP_HISTORY_NO = H.HSP_HISTORY_NO AND C.CH_NO = @CH_NO" &
                                    " WHERE H.PATIENT_NO = @PATIENT_NO AND H.HSP_HISTORY_NO = @HSP_HISTORY_NO")
                        db.setParamDa("@CH_NO", SqlDbType.Int)
                        db.setParamDa("@PATIENT_NO", SqlDbType.NVarChar)
                        db.setParamDa("@HSP_HISTORY_NO", SqlDbType.Int)
                        db.setValDa("@CH_NO", CInt(r("CH_NO")))
                        db.setValDa("@PATIENT_NO", pno)
                        db.setValDa("@HSP_HISTORY_NO", CInt(r("HSP_HISTORY_NO")))
                        db.execQueryDa(dt)
                        If dt.Rows.Count > 0 Then
                            ' The department unit uses the CH department when the joined CH row
                            ' exists. Otherwise the admission department is used. It is padded to
                            ' two digits, so "5" becomes "05".
                            Dim dept As String = If(pUnitCd = CInt(TELREMEX.clsConst.Enum_LendUnit.Each_Dept).ToString AndAlso Not IsDBNull(dt.Rows(0)("CH_DEPT_CD")), dt.Rows(0)("CH_DEPT_CD"), dt.Rows(0)("HSP_DEPT_CD")).ToString.PadLeft(2, "0"c)
                            ' A null admission date contributes nothing, so the code becomes eight
                            ' characters shorter.
                            Dim hspDt As String = If(IsDBNull(dt.Rows(0)("HSP_DT")), "", CDate(dt.Rows(0)("HSP_DT")).ToString("yyyyMMdd"))
                            code = ""
                            For Each c As Char In order
                                Select Case c
                                    ' For example, with lenPno 7, "123" padded to "0000000123"
                                    ' gives "0000123". With order IKD the code is "0000123" + "05"
                                    ' + the eight-digit date.
                                    Case "I"c : code &= Strings.Right(pno.PadLeft(10, "0"c), lenPno)
                                    Case "K"c : code &= dept
                                    Case "D"c : code &= hspDt
                                End Select
                            Next
                        End If
                    End If
                    ' The row keeps the original number and keys, and it is added even when no
                    ' admission row was found.
                    Labels.Rows.Add(pno, r("HSP_HISTORY_NO"), r("CH_NO"), code)
                Next
            End Using
        End Sub

        '追加：入力した患者番号の入院歴（入院単位）を一覧に加える
        Private Sub btn006BCP010F010_Click(sender As Object, e As EventArgs) Handles btn006BCP010F010.Click
            Try
                Dim dt As New DataTable
                Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                    ' The menu path works per admission, so CH_NO is fixed at 0 for every returned
                    ' row.
                    db.setSQLDa("SELECT PATIENT_NO, HSP_HISTORY_NO, 0 AS CH_NO FROM LORRIRIA_HSP WHERE PATIENT_NO = @PATIENT_NO ORDER BY HSP_HISTORY_NO")
                    db.setParamDa("@PATIENT_NO", SqlDbType.NVarChar)
                    db.setValDa("@PATIENT_NO", txt005BCP010F010.Text.Trim)
                    db.execQueryDa(dt)
                End Using
                ' When nothing is found, the message is shown and the list is left unchanged.
                If dt.Rows.Count = 0 Then
                    showMsg("I0001")
                    Return
                End If
                For Each r As DataRow In dt.Rows
                    ' Rows are appended without checking, so adding the same number twice lists
                    ' its admissions twice.
                    pPatients.Rows.Add(r("PATIENT_NO"), r("HSP_HISTORY_NO"), r("CH_NO"))
                Next
                ' The labels are rebuilt, and the grid is already bound to Labels, so it shows the
                ' new rows.
                makeLabels()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        Private Sub btn002BCP010F010_Click(sender As Object, e As EventArgs) Handles btn002BCP010F010.Click
            F7KeyProc()
        End Sub

        Private Sub btn003BCP010F010_Click(sender As Object, e As EventArgs) Handles btn003BCP010F010.Click
            F12KeyProc()
        End Sub

        '印刷
        Public Overrides Function F7KeyProc() As Boolean
            log(TELREMEX.clsSysMst.logLevel.NRM, "F7KeyProc", "バーコードラベル印刷 START")
            Try
                If Labels.Rows.Count = 0 Then Return True
                ' Printing always starts from the first label. PrintPage advances the index.
                pPrintIdx = 0
                If PrinterSettings.InstalledPrinters.Count = 0 Then
                    printToFile()
                Else
                    ' StandardPrintController prints without the default progress dialog.
                    pdc004BCP010F010.PrintController = New StandardPrintController
                    pdc004BCP010F010.Print()
                End If
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
            Return True
        End Function

        'プリンタが無い時：PrintPage が描くページを A4（100dpi）の画像にして一時フォルダ（BCP010F010_1.png, _2.png ...）へ書く
        '（ファイルは .NET の FileStream で開く：libgdiplus はパスを自分で開き、MONO_IOMAP は BT4.config の ..\Temp の \ を読み替えない）
        Private Sub printToFile()
            Dim dir As String = TELREMEX.clsSysMst.getTempPath()
            IO.Directory.CreateDirectory(dir)
            Dim page As Integer = 0
            Dim more As Boolean = True
            While more
                page += 1
                ' At 100 dpi, 827x1169 pixels is A4 (8.27x11.69 inches). The margin rectangle
                ' leaves 100 pixels on each side (100+627 = 727 = 827-100).
                Using bmp As New Bitmap(827, 1169), g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    Dim e As New PrintPageEventArgs(g, New Rectangle(100, 100, 627, 969), New Rectangle(0, 0, 827, 1169), Nothing)
                    ' The PrintPage handler is called directly, so it advances pPrintIdx exactly
                    ' as it would during real printing.
                    pdc004BCP010F010_PrintPage(pdc004BCP010F010, e)
                    ' File.Create overwrites any earlier file of the same page number, for example
                    ' BCP010F010_2.png.
                    Using fs As IO.Stream = IO.File.Create(IO.Path.Combine(dir, Me.Name & "_" & page & ".png"))
                        bmp.Save(fs, Imaging.ImageFormat.Png)
                    End Using
                    ' The loop stops once the handler reports no more labels remain.
                    more = e.HasMorePages
                End Using
            End While
        End Sub

        '1ページに収まるだけラベル（バーコード文字列を *...* で囲んだ行と患者番号）を描く
        Private Sub pdc004BCP010F010_PrintPage(sender As Object, e As PrintPageEventArgs) Handles pdc004BCP010F010.PrintPage
            Dim y As Single = e.MarginBounds.Top
            Using fBar As New Font(FontFamily.GenericMonospace, 20), fTxt As New Font(FontFamily.GenericSansSerif, 9)
                ' Each label takes 60 units and is drawn only while y+50 is above the bottom
                ' margin. In the file mode (margins 100..1069) that gives y = 100, 160, ... 1000,
                ' or 16 labels per page.
                While pPrintIdx < Labels.Rows.Count AndAlso y + 50 < e.MarginBounds.Bottom
                    Dim r As DataRow = Labels.Rows(pPrintIdx)
                    ' The barcode text is drawn between asterisks in a monospaced font, 32 units
                    ' above its caption line.
                    e.Graphics.DrawString("*" & r("BARCODE").ToString & "*", fBar, Brushes.Black, e.MarginBounds.Left, y)
                    e.Graphics.DrawString(r("PATIENT_NO").ToString & " - " & r("HSP_HISTORY_NO").ToString & " - " & r("CH_NO").ToString, fTxt, Brushes.Black, e.MarginBounds.Left, y + 32)
                    y += 60
                    pPrintIdx += 1
                End While
            End Using
            ' This stays True while labels remain, which makes PrintDocument (or printToFile)
            ' request another page.
            e.HasMorePages = pPrintIdx < Labels.Rows.Count
        End Sub

        '閉じる
        Public Overrides Function F12KeyProc() As Boolean
            ' Validation is turned off so that invalid input cannot block closing.
            Me.AutoValidate = AutoValidate.Disable
            Me.Close()
            Return True
        End Function

        Private Sub BCP010F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            Call setCloseFlg()
            ' The owning frmBase is restored only when it is the owner; other owners are left
            ' alone.
            If TypeOf Me.Owner Is TELREMEX.frmBase Then CType(Me.Owner, TELREMEX.frmBase).backForm(False)
        End Sub

    End Class

End Namespace
