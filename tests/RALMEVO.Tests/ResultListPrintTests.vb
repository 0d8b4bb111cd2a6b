' RALMEVO030F010: each import's result list printed through its print button (or 明細一括(非標準オーダー)'s grid print
' cell, and its 氏名変更 print); RALMEVO010F010's 氏名変更 print; on the shipped print settings (db/seed/60_PRINTSETTING.sql) and report file
' (stubs/Office/mdb/BT4mdb.mde).
Imports System.IO
Imports System.Reflection
Imports Xunit

Partial Public Class RalmevoTests

    ' 管理物 (BT4LKSDS0) → RALMEVO030R030, 明細一括(貸出情報) (BT4LKSDS1) → RALMEVO030R040, 明細一括(非標準オーダー) (BT4KJNY1L)
    ' item 82's print cell → RALMEVO030R010 and its 氏名変更 print (the patient's name changed) → RALMEVO010R090's report
    ' RW_連携ログ氏名, 患者基本情報 (BT4KJ) → RALMEVO010R080: each report's line in Access.txt.
    <Fact>
    Public Sub LendingImportsPrintTheirResultLists()
        ShippedReports()
        LendingItems()
        Stay()
        ' The patient's managed items are removed and the stored name is set back. The later
        ' imports then start from the same rows, and the name in the 患者基本情報 and 非標準オーダー CSVs
        ' differs from the stored one.
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
        Exec("UPDATE QUAVOTEC_BASICINFO SET PATIENT_NM = '山田　太郎' WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD = '91'")
        ' Item 91 is the code the 管理物 and 貸出情報 CSV rows carry. The row is inserted here and
        ' deleted again at the end.
        Exec("INSERT INTO LTM_MNGITEM (MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, DATE1NEED_FLG, DATE2NEED_FLG, DOCTORDSP_FLG, BYOREKINONEED_FLG, DSPORDER, LASTUPDUSER_CD) VALUES ('91','外来カルテ','外来',0,0,0,0,91,'ZZZZ')")
        Dim out = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Output", "Access.txt")
        ' Holds one entry per print call, in call order, and is compared as a whole sequence at
        ' the end.
        Dim printed As New List(Of String)
        Dim msgs = RunScreen("RALMEVO030F010",
            Sub(frm)
                Dim g = Ctl(Of DataGridView)(frm, "dgv044RALMEVO030F010")
                ' print picks the import's checkbox and its file box, runs the import with btn005,
                ' deletes Access.txt so only this print's lines remain, runs btn, sends Quit, and
                ' records the second word of each OpenReport line. The file box is numbered one
                ' above the checkbox: chk "039" gives CInt 39 + 1 = 40, formatted "000", so the
                ' box is txt040RALMEVO030F010.
                Dim print = Sub(chk As String, csv As String, btn As Action)
                                Pick(frm, "chk" & chk & "RALMEVO030F010", "txt" & (CInt(chk) + 1).ToString("000") & "RALMEVO030F010", csv)
                                ' Only the 非標準オーダー import marks item 82's row as chosen; -1 is
                                ' True in VB's integer form.
                                If chk = "039" Then CType(g.DataSource, DataTable).Select("MNGITEM_CD = '82'")(0)("SELECTED") = -1
                                Click(frm, "btn005RALMEVO000F010")
                                If File.Exists(out) Then File.Delete(out)
                                btn()
                                AccessCalls("Quit")
                                ' A missing file is recorded as an empty string, so each call
                                ' still adds exactly one entry.
                                printed.Add(If(File.Exists(out), String.Join(" ", File.ReadAllLines(out).Where(Function(l) l.StartsWith("OpenReport")).Select(Function(l) l.Split(" "c)(1))), ""))
                            End Sub
                print("022", WriteCsv("BT4LKSDS0.CSV", Item("91", "2024/04/01")), Sub() Click(frm, "btn034RALMEVO030F010"))
                print("072", WriteCsv("BT4LKSDS1.CSV", Lend("91", "2024/05/01")), Sub() Click(frm, "btn078RALMEVO030F010"))
                print("039", WriteCsv("BT4KJNY1L.CSV", Row(50, "A|0000012345|山田　花子|ﾔﾏﾀﾞ ﾊﾅｺ|2|1980/01/23||||01|1||2024/04/01|1".Split("|"c))),
                      Sub()
                          ' The row is found by its bound MNGITEM_CD rather than by its position.
                          ' OnCellClick is raised through reflection because it is not public, as
                          ' a user's click on the c08044 cell would raise it.
                          Dim r = g.Rows.Cast(Of DataGridViewRow).First(Function(x) CType(x.DataBoundItem, DataRowView)("MNGITEM_CD").ToString = "82").Index
                          GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(g.Columns("c08044RALMEVO030F010").Index, r)})
                          Click(frm, "btn048RALMEVO030F010")
                      End Sub)
                print("050", WriteCsv("BT4KJ.CSV", Row(25, "A", "0000012345", "山田　花子", "ﾔﾏﾀﾞ ﾊﾅｺ", "2", "1980/01/23")), Sub() Click(frm, "btn057RALMEVO030F010"))
            End Sub)
        ' The third entry holds two names because the grid cell print and the 氏名変更 print both
        ' write OpenReport lines before the file is read. The failure text carries what was
        ' printed and every screen message.
        Assert.True({"RALMEVO030R030", "RALMEVO030R040", "RALMEVO030R010 RW_連携ログ氏名", "RALMEVO010R080"}.SequenceEqual(printed), String.Join(" , ", printed) & " | " & String.Join(" | ", msgs))
        Exec("DELETE FROM LTI_MNGITEMINFO WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM LTI_LENDINFO WHERE PATIENT_NO = '0000012345'")
        Exec("DELETE FROM LTM_MNGITEM WHERE MNGITEM_CD = '91'")
        Stay(False)
    End Sub

    ' RALMEVO010F010: 患者基本情報 (BT4KJ) imported for the patient under another name, then its 氏名変更 print (btn102) →
    ' RALMEVO010R090's report RW_連携ログ氏名 (its line in Access.txt).
    <Fact>
    Public Sub PatientImportPrintsTheNameChanges()
        ShippedReports()
        Stay()
        Dim out = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Output", "Access.txt")
        Dim csv = WriteCsv("BT4KJ.CSV", Row(25, "A", "0000012345", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", "1", "1980/01/23"))
        Dim msgs = RunScreen("RALMEVO010F010",
            Sub(frm)
                Pick(frm, "chk092RALMEVO010F010", "txt093RALMEVO010F010", csv)
                frm.F7KeyProc()
                If File.Exists(out) Then File.Delete(out)
                Click(frm, "btn102RALMEVO010F010")
                AccessCalls("Quit")
            End Sub)
        Assert.True(File.Exists(out) AndAlso File.ReadAllLines(out).Any(Function(l) l.StartsWith("OpenReport RW_連携ログ氏名 ")), String.Join(" | ", msgs))
        Stay(False)
    End Sub

End Class
