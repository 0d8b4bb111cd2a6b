''' <summary>
''' Runs a search into the grid dgv001XMS000F020 and resets the form. The search button and the F11
''' key both go through F11KeyProc, which uses a clsMstMenteCom helper over the form to fill the
''' grid and keeps the returned object in PrevSearch. The visibility of btn001XMS000F030 decides
''' whether this is a new search or one carried over from a previous screen. Clearing empties the
''' grid, resets the screen and replaces PrevSearch with a fresh object, so both paths overwrite
''' that shared state, and both leave btn007XMS000F010 disabled.
''' </summary>
Public Class XMS000F030

    'イベントプロシージャ    
    ''' <summary>
    ''' 検索ボタンクリック 
    ''' </summary>
    Private Sub btn001XMS000F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn001XMS000F030.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn001XMS000F030_Click", "検索ボタンクリック START")

        Try
            '---F11キー処理
            F11KeyProc()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' クリアボタンクリック　時
    ''' </summary>
    Private Sub btn002XMS000F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn002XMS000F030.Click
        log(TELREMEX.clsSysMst.logLevel.NRM, "btn002XMS000F030_Click", "クリアボタンクリック START")

        Try
            '---グリッドをクリア
            If dgv001XMS000F020.Rows.Count > 0 Then
                ' Clone copies the DataTable's columns but no rows, so the grid keeps its layout
                ' and shows nothing. When the grid already has no rows, DataSource is left as it
                ' is.
                dgv001XMS000F020.DataSource = DirectCast(dgv001XMS000F020.DataSource, DataTable).Clone
            End If

            '---画面クリア、使用不可状態にする
            Using mstMente As New clsMstMenteCom(Me)
                mstMente.clearScreen(True)  '---品名区分は消さない
                mstMente.setFocus()
            End Using

            '---前回検索テーブルを生成し直す
            PrevSearch = New clsMstMenteCom(Me, True)

            btn007XMS000F010.Enabled = False
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' F11キー処理
    ''' </summary>
    Public Overrides Function F11KeyProc() As Boolean
        Dim result As Boolean
        If Not Me.DesignMode Then
            log(TELREMEX.clsSysMst.logLevel.NRM, "F11KeyProc", "Ｆ１１キーイン Start")
        End If

        '--MainLoop
        Try
            ' The Finally block restores the default cursor whether the search succeeds or fails.
            Me.Cursor = Cursors.WaitCursor
            '---コントロール項目
            Using mstMente As New clsMstMenteCom(Me)
                If btn001XMS000F030.Visible Then
                    '---検索ボタン有　新規検索の場合
                    PrevSearch = mstMente.setDataToGridFromSearch(True)
                Else
                    '---検索ボタン無　前画面から情報を引き継ぎの場合
                    PrevSearch = mstMente.setDataToGridFromSearch(False)
                End If

            End Using

            btn007XMS000F010.Enabled = False
            result = True
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        ' result is True only after a successful search; an error is reported through ErrorProc
        ' and returns False.
        Return result
    End Function
End Class
