' Lists saved search-condition titles from the database and, when one is picked, loads up to 12
' condition rows for it into CndDt, clears the screen and applies those rows to the condition
' controls. Load binds the list's data before attaching its SelectedIndexChanged handler. It also
' wires each staff button named in CTL_LIST(1) to a click handler that opens staff processing for
' the control at the same index in CTL_LIST(8). CndDt is shared state: it is released when a new
' entry is selected and when the control is disposed. All database reads go through getMstData.
Imports TELREMEX
Imports XCM.clsComFnc

Partial Public Class MSR010C100
    Inherits MSR000C010

    Private Sub MSR010C100_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

        ' TopLevelControl may already be Nothing while the control is being disposed, so logging
        ' is skipped in that case.
        If Not Me.TopLevelControl Is Nothing Then _
            CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "MSR010C100_Disposed", "コントロール廃棄　START")

        Try

        Catch ex As Exception
            Throw
        Finally
            'リストにデータが残っていたら解放する
            If Not CndDt Is Nothing Then
                ' Releases the condition table kept since the last selection, then clears the
                ' reference so a later selection or disposal does not dispose it twice.
                CndDt.Dispose()
                CndDt = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' コントロール初期表示処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR010C100_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "MSR010C100_Load", "コントロールロード START")

        Dim c As Control
        Dim nm As String

        Try
            'リスト生成
            With Me.lst001MSR010C100
                ' Setting DataSource and SelectedIndex here does not trigger condition loading,
                ' because the selection handler is attached only after this block; -1 leaves
                ' nothing selected until the user picks an entry.
                .DataSource = getMstData(ENUM_SQL.SEL_LIST)
                .DisplayMember = "SEARCH_CND_TITLE"
                .SelectedIndex = -1
            End With

            '職員ボタンイベントバインド
            Try
                ' CTL_LIST(1) holds staff button names; names that findControl cannot resolve are
                ' skipped without error.
                For Each nm In Me.CTL_LIST(1)
                    c = findControl(nm)
                    If Not c Is Nothing Then
                        AddHandler c.Click, AddressOf btnStaff_Click
                    End If
                Next
            Finally
                c = Nothing
            End Try

            '選択フレームイベント
            AddHandler Me.lst001MSR010C100.SelectedIndexChanged, AddressOf lst001MSR010C100_SelectedIndexChanged

        Catch ex As Exception
            ' Errors during loading go to the form's error routine instead of propagating to the
            ' caller.
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try

    End Sub

    '------------------------------------------------------------------------
    'コントロールイベント
    '------------------------------------------------------------------------
    ''' <summary>
    ''' リスト選択イベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lst001MSR010C100_SelectedIndexChanged(sender As Object, e As EventArgs)

        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, "lst001MSR010C100_SelectedIndexChanged", "リスト選択 START")

        Dim dr As DataRow

        Try
            With Me.lst001MSR010C100
                ' Nothing is done when no entry is selected, so the previous CndDt and screen
                ' contents stay as they are.
                If .SelectedIndex > -1 Then
                    'リスト切り替えでデータが残っていたら解放する
                    If Not CndDt Is Nothing Then
                        CndDt.Dispose()
                        CndDt = Nothing
                    End If

                    ' The list is bound directly to this DataTable, so the selected index is also
                    ' the row index.
                    dr = CType(.DataSource, DataTable).Rows(.SelectedIndex)
                    ' The division and number are passed in the order getMstData reads them:
                    ' val(0) is MNG_DIV and val(1) is MNG_NO.
                    Me.CndDt = getMstData(ENUM_SQL.SEL_ITEM, dr.Item("MNG_DIV").ToString, dr.Item("MNG_NO").ToString)
                    dr = Nothing

                    '初期化
                    Clear(False)

                    '条件項目反映
                    setConditionControl(Me.CndDt)
                End If
            End With

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try

    End Sub

    '------------------------------------------------------------------------
    ''' <summary>
    ''' 職員ボタンイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnStaff_Click(sender As Object, e As EventArgs)

        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.NRM, _
                                                "btnStaff_Click", "職員ボタンクリック START")

        Dim idx As Integer
        Dim c As Control

        Try
            ' The sender's name is looked up among the staff buttons, and the same index selects
            ' the target control name. For example, the button at index 2 of CTL_LIST(1) acts on
            ' CTL_LIST(8)(2).
            idx = Array.IndexOf(Me.CTL_LIST(1), sender.name)
            If idx > -1 Then
                c = findControl(CTL_LIST(8)(idx))
                If Not c Is Nothing Then StaffFormProc(c)
            End If

        Catch ex As Exception
            CType(Me.TopLevelControl, frmBase).ErrorProc(ex, True)
        End Try

    End Sub

    '------------------------------------------------------------------------
    'アプリケーションメソッド
    '------------------------------------------------------------------------
    ''' <summary>
    ''' マスタデータの取得
    ''' </summary>
    ''' <param name="val"></param>
    ''' <remarks></remarks>
    Private Function getMstData(type As ENUM_SQL, ParamArray val() As Object) As DataTable

        CType(Me.TopLevelControl, frmBase).log(clsSysMst.logLevel.DBG, "getMstData", "マスタデータの設定 START")

        Try
            ' A new database connection object is created for each call and is released when the
            ' Using block ends.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                'データテーブル
                Using dt As New DataTable

                    With db

                        Select Case type
                            Case ENUM_SQL.SEL_LIST

                                ' Ordering by MNG_DIV, MNG_NO fixes the list order, which the
                                ' selection handler relies on when it maps a list index to a row.
                                .setSQLDa("SELECT MNG_DIV,MNG_NO,SEARCH_CND_TITLE FROM MTM_SEARCH_CND_TITLE ORDER BY MNG_DIV,MNG_NO", False)
                                .execQueryDa(dt) : Return dt

                            Case ENUM_SQL.SEL_ITEM
                                ' TOP 12 caps the number of condition rows. The LEFT JOINs keep a
                                ' condition row even when no matching table or field row exists,
                                ' leaving those columns null.
                                .setSQLDa("SELECT TOP 12 " & _
                                          "c.TABLE_CD,t.TABLE_NM,f.FIELD_NM,f.DATA_TYPE,c.JUDGMENT,c.FIELDDSP_NM," & _
                                          "c.SEARCH_METHOD,c.SEARCH_METHOD1,c.SEARCH_METHOD2," & _
                                          "f.CTL_TYPE,f.CTL_SET1,f.CTL_SET2,f.CTL_SET3 " & _
                                          "FROM MTM_SEARCH_DISPOSAL_CND AS c " & _
                                          "     LEFT JOIN MTM_SEARCH_TABLE AS t ON c.TABLE_CD = t.TABLE_CD " & _
                                          "     LEFT JOIN MTM_SEARCH_FIELD AS f ON c.TABLE_CD = f.TABLE_CD " & _
                                          "                                    AND c.FIELD_CD = f.FIELD_CD " & _
                                          "WHERE c.MNG_DIV = @MNG_DIV " & _
                                          "  AND c.MNG_NO  = @MNG_NO " & _
                                          "ORDER BY c.SEARCH_CND_SERIAL_NO", False)
                                ' MNG_DIV is bound as nvarchar and MNG_NO as int, so the caller's
                                ' string number is converted when the parameter is set.
                                .setParamDa("@MNG_DIV", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                .setValDa("@MNG_DIV", val(0))
                                .setParamDa("@MNG_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                .setValDa("@MNG_NO", val(1), False)
                                .execQueryDa(dt) : Return dt

                            Case Else

                        End Select

                    End With

                End Using

            End Using

            ' This is reached only for a type with no matching Case, and it returns Nothing.
            Return Nothing

        Catch ex As Exception
            ' The exception is rethrown unchanged, so the calling event handler reports it through
            ' ErrorProc.
            Throw
        Finally

        End Try

    End Function

End Class
