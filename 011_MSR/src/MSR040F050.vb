Imports TELREMEX

''' <summary>
''' ＤＰＣ情報（入退院情報一覧のＤＰＣボタンから開く）
''' 一覧で選択された入院の LORRIRIA_DPC を表示する。
''' </summary>
Public Class MSR040F050
    Inherits MSR000F010

    ''' <summary>
    ''' Caller's list grid. RunProc reads its bound rows for the SELECTED, PATIENT_NO and
    ''' HSP_HISTORY_NO columns.
    ''' </summary>
    Private pDgvList As DataGridView
    Protected WithEvents dgvList As DataGridView

    Public Sub New(ByVal pDgv As DataGridView)
        MyBase.New()
        pDgvList = pDgv
        Title = "ＤＰＣ情報"
        ' Read-only result grid anchored on all four sides, so it grows and shrinks with the form.
        dgvList = New DataGridView With {.Name = "dgvList", .Location = New Point(8, 62), .Size = New Size(776, 400),
                                         .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                                         .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right}
        Controls.Add(dgvList)
    End Sub

    Private Sub MSR040F050_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        log(clsSysMst.logLevel.NRM, "MSR040F050_Load", "フォームロード START")
        Try
            RunProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 選択された入院のＤＰＣ情報を表示
    ''' </summary>
    Protected Overrides Sub RunProc()
        ' One table receives the output of every execQueryDa call. If no row is ticked, it stays
        ' empty and the grid shows nothing.
        Dim dt As New DataTable
        Using db As New clsDB(clsSysMst.ctlConfigData, False)
            For Each row As DataGridViewRow In pDgvList.Rows
                ' A row whose DataBoundItem is not a DataRowView makes this cast fail. The error
                ' then reaches ErrorProc through the Load handler.
                Dim dr As DataRow = CType(row.DataBoundItem, DataRowView).Row
                ' CStr of an enum yields its number as text, so SELECTED must hold that numeric
                ' code for the row to count as ticked.
                If dr.Item("SELECTED").ToString <> CStr(clsConst.Enum_Chk.ChkOn) Then Continue For
                db.setSQLDa("SELECT * FROM LORRIRIA_DPC WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO ORDER BY HSP_DT", False)
                db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setValDa("@PATIENT_NO", dr.Item("PATIENT_NO").ToString)
                db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                ' CInt throws when HSP_HISTORY_NO is DBNull.
                db.setValDa("@HSP_HISTORY_NO", CInt(dr.Item("HSP_HISTORY_NO")))
                db.execQueryDa(dt)
            Next
        End Using
        ' Binding happens after End Using, so the connection object is disposed before the grid
        ' shows the rows.
        dgvList.DataSource = dt
    End Sub

    Private Sub MSR040F050_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            FormClosingProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

End Class
