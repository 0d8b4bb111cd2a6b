''' <summary>
''' For a default cell font of exactly 11.25 points, setGridHeight assigns a cloned row template
''' with MinimumHeight 22, so rows added afterwards are at least that tall; other sizes are left
''' unchanged.
''' </summary>
Public Class clsGridStyle
    '2014/4/23 由於 windows 7 之後的DPI 設定要再splittercontainer 的 scaling 要相同
    '因此改為splittercontainer 再設定為none 
    Public Sub setGridHeight(ByVal pDgv As DataGridView)
        Try
            If (pDgv.DefaultCellStyle.Font IsNot Nothing) Then
                Dim fontsize As Single = pDgv.DefaultCellStyle.Font.Size
                If fontsize = 11.25F Then
                    Dim r As DataGridViewRow = CType(pDgv.RowTemplate.Clone(), DataGridViewRow)
                    '2016-01-23 這3個高度重新設定
                    r.MinimumHeight = 22
                    pDgv.RowTemplate = r
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
