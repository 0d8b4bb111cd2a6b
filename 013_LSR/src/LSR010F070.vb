Imports TELREMEX

''' <summary>
''' 管理物一覧の出力：一覧で選択（SELECTED）された行の表示列を CSV に出力する。New(一覧グリッド, 表示項目一覧)。
''' 閉じる時に backForm で一覧へ戻る（キーは画面名）。
''' </summary>
Public Class LSR010F070
    Inherits frmBase

    Protected pGrid As DataGridView
    Protected pItemList As ArrayList
    Private mFrm As frmBase

    Friend WithEvents txt001LSR010F070 As New TextBox With {.Location = New Point(80, 12), .Size = New Size(420, 20), .Name = "txt001LSR010F070"}
    Friend WithEvents btn002LSR010F070 As New Button With {.Location = New Point(506, 10), .Size = New Size(60, 23), .Text = "参照", .Name = "btn002LSR010F070"}
    Friend WithEvents btn003LSR010F070 As New Button With {.Location = New Point(80, 44), .Size = New Size(85, 23), .Text = "出力", .Name = "btn003LSR010F070"}
    Friend WithEvents btn004LSR010F070 As New Button With {.Location = New Point(176, 44), .Size = New Size(85, 23), .Text = "閉じる", .Name = "btn004LSR010F070"}

    Public Sub New(ByVal pDgv As DataGridView, ByVal pItem As ArrayList)
        MyBase.New()
        pGrid = pDgv
        pItemList = pItem
        ' GetType returns the runtime type, so an LSR010F090 instance is named LSR010F090. That
        ' name becomes the CSV file prefix and the key passed to backForm.
        Me.Name = Me.GetType().Name
        Me.Text = "出力"
        Me.ClientSize = New Size(580, 92)
        Me.Controls.AddRange(New Control() {New Label With {.Location = New Point(12, 15), .AutoSize = True, .Text = "出力先"}, _
                             txt001LSR010F070, btn002LSR010F070, btn003LSR010F070, btn004LSR010F070})
    End Sub

    Private Sub LSR010F070_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' mFrm stays Nothing when the owner is not a frmBase, and FormClosing then skips the
        ' return to the list.
        mFrm = TryCast(Me.Owner, frmBase)
        txt001LSR010F070.Text = IO.Path.Combine(BRIVIVEL.clsCSV.getCSVPath(), Me.Name & "_" & DateTime.Now.ToString("yyyyMMddHHmmss") & ".csv")
    End Sub

    Private Sub btn002LSR010F070_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn002LSR010F070.Click
        ' The dialog opens on the current file name and folder. An empty result, such as a cancel,
        ' leaves the text unchanged.
        Dim s As String = New BRIVIVEL.clsCom().setSaveFileDialog(IO.Path.GetFileName(txt001LSR010F070.Text), _
                            IO.Path.GetDirectoryName(txt001LSR010F070.Text), BRIVIVEL.clsCom.Enum_FileDialogType.eCSV)
        If Not String.IsNullOrEmpty(s) Then txt001LSR010F070.Text = s
    End Sub

    ''' <summary>
    ''' 出力：見出し行（表示列の見出し）と選択行を CSV に書く
    ''' </summary>
    Private Sub btn003LSR010F070_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003LSR010F070.Click
        log(clsSysMst.logLevel.NRM, "btn003_Click", "出力 START")
        Try
            If String.IsNullOrEmpty(txt001LSR010F070.Text) Then
                showMsg("E0001", "出力先")
                Exit Sub
            End If
            ' Only visible, data-bound columns are written, and the SELECTED checkbox column is
            ' left out.
            Dim cols As New List(Of DataGridViewColumn)
            For Each c As DataGridViewColumn In pGrid.Columns
                If c.Visible AndAlso Not String.IsNullOrEmpty(c.DataPropertyName) AndAlso c.DataPropertyName <> "SELECTED" Then cols.Add(c)
            Next
            ' Columns are sorted by DisplayIndex so the CSV follows the on-screen column order,
            ' which can differ from the order of the Columns collection.
            cols.Sort(Function(a, b) a.DisplayIndex.CompareTo(b.DisplayIndex))
            Dim rows As New List(Of DataGridViewRow)
            ' Rows are read from the caller's grid at click time, so the check state is the one
            ' shown at that moment.
            For Each r As DataGridViewRow In pGrid.Rows
                ' The cast assumes each row is bound through a DataRowView. A DBNull SELECTED
                ' value counts as unchecked.
                Dim v As Object = CType(r.DataBoundItem, DataRowView)("SELECTED")
                If Not IsDBNull(v) AndAlso CBool(v) Then rows.Add(r)
            Next
            ' With no checked rows, E0004 is shown and no file is created or deleted.
            If rows.Count = 0 Then
                showMsg("E0004")
                Exit Sub
            End If
            Using csv As New BRIVIVEL.clsCSV(txt001LSR010F070.Text)
                ' An existing file at the chosen path is removed first, so each run starts from an
                ' empty file.
                If csv.chkFileFind() Then csv.delFile()
                csv.putCSV(cols.Select(Function(c) c.HeaderText).ToArray())
                For Each r As DataGridViewRow In rows
                    ' FormattedValue writes each cell as the grid displays it. A cell whose
                    ' formatted value is Nothing becomes an empty string.
                    csv.putCSV(cols.Select(Function(c) If(r.Cells(c.Index).FormattedValue, "").ToString()).ToArray())
                Next
            End Using
            showMsg("I0011", "CSV出力")
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub btn004LSR010F070_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn004LSR010F070.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F12 goes through Close, so the FormClosing handler still reports back to the list screen.
    ''' </summary>
    Public Overrides Function F12KeyProc() As Boolean
        Me.Close()
        Return True
    End Function

    ''' <summary>
    ''' This runs for every way of closing: the close button, F12 and the window's own close.
    ''' </summary>
    Private Sub LSR010F070_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        If mFrm Is Nothing Then Exit Sub
        mFrm.setCloseFlg()
        mFrm.Select()
        mFrm.backForm(False, frmBase.Enum_FormReturn.OK, New DictionaryEntry(Me.Name, Nothing))
    End Sub

End Class

''' <summary>
''' 貸出一覧の出力（LSR010F070 と同じ：選択行の表示列を CSV に出力する）
''' </summary>
Public Class LSR010F090
    Inherits LSR010F070

    ''' <summary>
    ''' Only the constructor is declared; the behaviour is inherited, and only the form name
    ''' differs.
    ''' </summary>
    Public Sub New(ByVal pDgv As DataGridView, ByVal pItem As ArrayList)
        MyBase.New(pDgv, pItem)
    End Sub

End Class
