''' <summary>
''' 使用製品一覧：使用端末登録（XSY030F020）の親画面。製品の一覧（XSY030F020 が受け取るグリッド：PRD_NO, PRD_NM,
''' REQ_ACTIVATION, LIC_NUM）を表示し、ライセンスが無効な製品の行は赤で示す（XSY030F020 はその製品を選ばせない）。
''' </summary>
Public Class XSY030F010
    Inherits XSY000F010

    ''' <summary>ライセンスエラー時の背景色（XSY030F020 と同じ）</summary>
    Private Shared ReadOnly CST_LICENSE_ERROR_BACKCOLOR As Color = Color.Red
    ''' <summary>
    ''' Set to True only when setStartStatus fails during load; FormClosing then skips
    ''' delStartStatus, so a form that never got its start status does not release one.
    ''' </summary>
    Private pbExclusive As Boolean = False

    Private Sub XSY030F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        log(TELREMEX.clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "フォームロード START")
        Try
            ' When setStartStatus returns False, the close flag is set and the form ends at once,
            ' before any product list is read.
            If Not (setStartStatus(False)) Then
                setCloseFlg()
                pbExclusive = True
                EndProc()
                Exit Sub
            End If
            setScreen()
        Catch ex As Exception
            ' Any load failure is reported and the form is closed, so the screen is never left
            ' half-filled.
            ErrorProc(ex, True)
            EndProc()
        End Try
    End Sub

    Private Sub XSY030F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not pbExclusive Then delStartStatus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>製品一覧を表示し、ライセンス（XTM_PRODUCT.HASH_CD）が無効な行を赤にする</summary>
    Private Sub setScreen()
        Dim dt As New DataTable
        Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            db.setSQLDa("SELECT PRD_NO,PRD_NM,REQ_ACTIVATION,LIC_NUM,HASH_CD,PRD_START_DT,PRD_END_DT FROM XTM_PRODUCT ORDER BY DSPORDER", False)
            db.execQueryDa(dt)
        End Using
        ' Rows are walked only after binding, so each grid row's DataBoundItem gives back the
        ' DataRow that carries HASH_CD and the dates that are not shown.
        dgv003XSY030F010.DataSource = dt
        For Each r As DataGridViewRow In dgv003XSY030F010.Rows
            ' A row turns red when HASH_CD is empty or chkHash rejects it; a NULL LIC_NUM is
            ' passed as 0, NULL dates as Nothing, and other dates as yyyy/MM/dd text.
            Dim dr As DataRow = CType(r.DataBoundItem, DataRowView).Row
            ' clsXTM_PRODUCT.getLicense と同じ検査
            If String.IsNullOrEmpty(dr("HASH_CD").ToString()) OrElse Not TELREMEX.clsLicense.chkHash(dr("HASH_CD").ToString(), dr("PRD_NO").ToString(), CInt(dr("REQ_ACTIVATION")), CInt(If(IsDBNull(dr("LIC_NUM")), 0, dr("LIC_NUM"))),
                    If(IsDBNull(dr("PRD_START_DT")), Nothing, CDate(dr("PRD_START_DT")).ToString("yyyy/MM/dd")), If(IsDBNull(dr("PRD_END_DT")), Nothing, CDate(dr("PRD_END_DT")).ToString("yyyy/MM/dd"))) Then
                r.DefaultCellStyle.BackColor = CST_LICENSE_ERROR_BACKCOLOR
            End If
        Next
    End Sub

    ''' <summary>使用端末登録を開く</summary>
    Private Sub nextTerminal()
        ' The grid control itself is handed to XSY030F020, so the child reads the same rows and
        ' colours that are on screen.
        nextForm(New XSY030F020(dgv003XSY030F010))
    End Sub

    Public Overrides Sub rcvData(ByVal ret As TELREMEX.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        Try
            ' Coming back from the child reloads the list, which also works out the red rows again
            ' from the current table contents.
            setScreen()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn002XSY030F010_Click(sender As Object, e As System.EventArgs) Handles btn002XSY030F010.Click
        Try
            nextTerminal()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn004XSY000F010_Click(sender As Object, e As System.EventArgs) Handles btn004XSY000F010.Click
        Try
            MyBase.EndProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Public Overrides Function F7KeyProc() As Boolean
        ' F7 runs the same path as the terminal button before the base handler runs.
        nextTerminal()
        Return MyBase.F7KeyProc
    End Function

    Public Overrides Function F12KeyProc() As Boolean
        MyBase.EndProc()
        Return MyBase.F12KeyProc
    End Function

End Class
