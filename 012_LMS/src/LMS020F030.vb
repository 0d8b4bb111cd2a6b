''' <summary>
''' 物番号の詳細設定（患者番号設定フラグ・患者番号開始位置・患者番号桁数・重複チェックフラグ）。
''' LMS020F010 の詳細設定ボタン(btn124)から管理物の1件(datLTM_MNGITEM_OneRec)を受け取って開く。
''' 保存(F7)で値を受け取った1件に書き戻して閉じる。閉じると呼出し元の rcvData へ (画面名, 1件) を返し、
''' 呼出し元が管理物の保存で LTM_MNGITEM に書く。
''' </summary>
Public Class LMS020F030
    Inherits LMS000F010

    ''' <summary>
    ''' Record handed in by the caller: Load copies its fields into the controls and saveProc writes
    ''' them back, and FormClosing passes this same reference to the owner.
    ''' </summary>
    Private pRec As BRIVIVEL.datLTM_MNGITEM_OneRec
    ''' <summary>
    ''' Owner taken as a frmBase on Load; when the owner is some other form this stays Nothing and
    ''' no result is sent back.
    ''' </summary>
    Private pFrm As TELREMEX.frmBase
    Public WithEvents chk009LMS020F030 As New CheckBox With {.Text = "患者番号を物番号から設定する", .AutoSize = True}
    ''' <summary>
    ''' Both spinners allow 0 to 99, which is why Load clamps stored values into that range.
    ''' </summary>
    Public WithEvents num010LMS020F030 As New NumericUpDown With {.Minimum = 0, .Maximum = 99}
    Public WithEvents num011LMS020F030 As New NumericUpDown With {.Minimum = 0, .Maximum = 99}
    Public WithEvents chk012LMS020F030 As New CheckBox With {.Text = "物番号の重複をチェックする", .AutoSize = True}

    Public Sub New(ByVal rec As BRIVIVEL.datLTM_MNGITEM_OneRec)
        pRec = rec
        Me.Name = "LMS020F030"
        Me.Title = "物番号詳細設定"
        Me.Text = Me.Title
        Me.ClientSize = New Size(620, 200)
        pnl001LMS000F010.Width = Me.ClientSize.Width
        btn004LMS000F010.Visible = False
        btn005LMS000F010.Visible = False
        btn007LMS000F010.Visible = False
        btn006LMS000F010.Location = New Point(385, 3)
        btn008LMS000F010.Location = New Point(500, 3)
        Dim y As Integer = pnl001LMS000F010.Height + 15
        chk009LMS020F030.Location = New Point(20, y)
        Controls.Add(chk009LMS020F030)
        Controls.Add(New Label With {.Text = "患者番号開始位置", .AutoSize = True, .Location = New Point(40, y + 33)})
        num010LMS020F030.SetBounds(180, y + 30, 60, 22)
        Controls.Add(num010LMS020F030)
        Controls.Add(New Label With {.Text = "患者番号桁数", .AutoSize = True, .Location = New Point(40, y + 63)})
        num011LMS020F030.SetBounds(180, y + 60, 60, 22)
        Controls.Add(num011LMS020F030)
        chk012LMS020F030.Location = New Point(20, y + 95)
        Controls.Add(chk012LMS020F030)
    End Sub

    Private Sub LMS020F030_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        pFrm = TryCast(Owner, TELREMEX.frmBase)
        chk009LMS020F030.Checked = (pRec.PATIENT_NO_SET_FLG = "1")
        ' Clamping keeps an out-of-range stored value from making the Value setter throw: a stored
        ' 150 shows as 99, and -3 shows as 0.
        num010LMS020F030.Value = Math.Min(Math.Max(pRec.PATIENT_NO_STA_POS, 0), 99)
        num011LMS020F030.Value = Math.Min(Math.Max(pRec.PATIENT_NO_DIGITS, 0), 99)
        chk012LMS020F030.Checked = (pRec.DUPLICATION_CHK_FLG = "1")
        ' Called directly because assigning Checked an unchanged value raises no CheckedChanged,
        ' so the spinners would otherwise keep their initial enabled state.
        setEnabled()
    End Sub

    Private Sub setEnabled() Handles chk009LMS020F030.CheckedChanged
        num010LMS020F030.Enabled = chk009LMS020F030.Checked
        num011LMS020F030.Enabled = chk009LMS020F030.Checked
    End Sub

    ''' <summary>
    ''' 入力値を1件に書き戻す。患者番号を設定する場合は開始位置・桁数が1以上。
    ''' </summary>
    Public Function saveProc() As Boolean
        ' Start position and digit count are checked only when the flag is on; if both are below
        ' 1, the message names the start position.
        If chk009LMS020F030.Checked AndAlso (num010LMS020F030.Value < 1 OrElse num011LMS020F030.Value < 1) Then
            showMsg("E0001", If(num010LMS020F030.Value < 1, "患者番号開始位置", "患者番号桁数"))
            Return False
        End If
        pRec.PATIENT_NO_SET_FLG = If(chk009LMS020F030.Checked, "1", "0")
        ' With the flag off both numbers are stored as 0, whatever the spinners show.
        pRec.PATIENT_NO_STA_POS = If(chk009LMS020F030.Checked, CInt(num010LMS020F030.Value), 0)
        pRec.PATIENT_NO_DIGITS = If(chk009LMS020F030.Checked, CInt(num011LMS020F030.Value), 0)
        pRec.DUPLICATION_CHK_FLG = If(chk012LMS020F030.Checked, "1", "0")
        ' All four fields are written before EndProc so the closing handler returns the edited
        ' record.
        EndProc()
        Return True
    End Function

    Private Sub btn006LMS000F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn006LMS000F010.Click
        Try
            ' A False result leaves the form open after the message.
            saveProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Public Overrides Function F7KeyProc() As Boolean
        ' F7 goes through the same click handler as the button, so both share its exception
        ' handling.
        MyBase.F7KeyProc()
        btn006LMS000F010.PerformClick()
        Return True
    End Function

    Private Sub LMS020F030_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            setCloseFlg()
            ' OK is sent on every close, so closing without saving returns the record as it was
            ' received.
            If pFrm IsNot Nothing Then pFrm.backForm(False, Enum_FormReturn.OK, New DictionaryEntry(Me.Name, pRec))
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Cleared in Finally so the owner reference is dropped even when backForm throws.
            pFrm = Nothing
        End Try
    End Sub
End Class
