' Form that takes a search number, lists results in its grid, and on the output button opens
' MSR110F020 with that grid, but only if the CHK_ON check passes.
Imports TELREMEX
Imports BRIVIVEL
Imports MRP
Imports MST
Imports MEN
Imports ZALVANO

Partial Public Class MSR110F010
    Inherits MSR000F020

    Sub New(ByVal pSearchNo As Integer)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.pSearchNo = pSearchNo
        ' dgvList must point at this grid before the output button, because it is passed to
        ' MSR110F020.
        dgvList = dgv001MSR110F010
    End Sub

    Private Sub btn006MSR000F020_Click(sender As System.Object, e As System.EventArgs) Handles btn006MSR000F020.Click
        log(clsSysMst.logLevel.NRM, "btn006MSR000F020_Click", "出力ボタンクリック START")
        Dim subform As MSR110F020
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Opens nothing when the check returns False.
            If (chkGridCnt(MSR000F020.ENUM_CHKSELECT.CHK_ON) = True) Then
                subform = New MSR110F020(dgvList)
                Call nextForm(subform)
            End If
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            subform = Nothing
            ' Runs in Finally, so the wait cursor is cleared even after an error.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
