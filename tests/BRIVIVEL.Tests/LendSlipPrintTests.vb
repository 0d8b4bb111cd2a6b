' The lend slip's preview from the management status screen (BRIVIVEL080F010) on the shipped print setting and template
' (015_ZALVANO/Template/BRIVIVEL080E010.xls): the workbook Excel shows (written by the Excel stand-in to the output
' folder) holds the loan's values on its slip sheet.
Imports BRIVIVEL
Imports TELREMEX
Imports Xunit

Public Class LendSlipPrintTests
    <Fact>
    Public Sub LendSlipPreviewShowsTheLoan()
        Dim undo = LendTests.Seed()
        clsSysMst.ctlConfigData.TemplateDir = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "Template"))
        Exec("INSERT INTO LORRIRIA_LEND (PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD,LENDSERIAL_NO,SLIP_CD,LENDAIM_CD,LCT_CD,ISSUE_DT,EXPECTBACK_DT,BORROWER_DIV,BORROWER_CD,BORROWER_NM,LENDCLERK_CD,LASTUPDUSER_CD,LASTUPD_DT) " &
             "VALUES (@P,1,0,'1',1,'D9018-0001','01','001','2026-11-02','2026-11-16','901','T9018',N'試験　医師','0001','ZZZZ',GETDATE())", "@P", LendTests.PNO)
        Dim out = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Output")
        If IO.Directory.Exists(out) Then IO.Directory.Delete(out, True)
        Dim said As String = Nothing
        Try
            Run(Sub(msgs)
                    Dim f = New Owner().Open(New BRIVIVEL080F010(BRIVIVEL080F010.Enum_UpdateMode.UpdatableMode, BRIVIVEL080F010.Enum_ExecMode.MENMode, LendTests.PNO, 1, 1))
                    Dim g = Ctl(Of DataGridView)(f, "dgv059BRIVIVEL080F010")
                    g.CurrentCell = g.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                    Click(f, "btn053BRIVIVEL080F010")                               '貸出票 プレビュー
                    said = String.Join(" / ", msgs)
                End Sub)
            Dim files = If(IO.Directory.Exists(out), IO.Directory.GetFiles(out, "*.xls"), {})
            Assert.True(files.Length = 1, "no slip shown: " & said)
            'the slip sheet's formulas as the written book holds their results, shown in each cell's format, as Excel shows them
            Dim ws = NPOI.SS.UserModel.WorkbookFactory.Create(files(0)).GetSheet("貸出票")
            Dim shown = Function(r As Integer)
                            Dim c = ws.GetRow(r - 1).GetCell(1)
                            Return If(c.CachedFormulaResultType = NPOI.SS.UserModel.CellType.String, c.StringCellValue,
                                      New NPOI.SS.UserModel.DataFormatter().FormatRawCellContents(c.NumericCellValue, c.CellStyle.DataFormat, c.CellStyle.GetDataFormatString()))
                        End Function
            '伝票番号, 貸出日, 返却予定日, 貸出目的, 借用者, 帯出者, 貸出コメント (none), 患者番号, 生年月日, 入院日, 退院日, 保管場所 (none)
            Assert.Equal({"D9018-0001", "2026/11/02", "2026/11/16", "診療", "試験　医師", "", "", LendTests.PNO, "1970/04/01", "2026/10/01", "2026/10/20", ""},
                         {3, 4, 5, 6, 8, 9, 11, 13, 16, 19, 20, 22}.Select(shown).ToArray())
        Finally
            LendTests.Clean()
            BrivivelTest.Undo(undo)
        End Try
    End Sub
End Class
