Imports TELREMEX

' 統計（MST）: 検索処理・病名一覧・手術一覧の「統計」ボタンから開く画面。
' 呼出し元が検索結果を検索番号 0（MTT_SEARCH_RESULT / INFO / CND）にコピーしてから開くので、
' ここではログインユーザーの検索番号 0 を集計して一覧表示する。
Namespace Global.MST

    ''' <summary>
    ''' 統計画面の共通部分（集計 SQL の結果を一覧に表示）
    ''' </summary>
    Public Class MST000F010
        Inherits MSR.MSR000F010

        ''' <summary>
        ''' RunProc is the only code that fills this grid: it sets DataSource to the table the
        ''' aggregate query returns. Subclasses change only the SQL, not the grid.
        ''' </summary>
        Protected WithEvents dgvList As DataGridView

        Public Sub New()
            MyBase.New()
            ' The grid is read-only and users cannot add or delete rows, so it only displays the
            ' aggregate. Anchoring on all four sides makes it resize with the form.
            dgvList = New DataGridView With {.Name = "dgvList", .Location = New Point(8, 62), .Size = New Size(776, 388),
                                             .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                                             .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right}
            Controls.Add(dgvList)
        End Sub

        ''' <summary>集計 SQL（@USER_CD、@SEARCH_NO を使う）</summary>
        Protected Overridable ReadOnly Property StatSql As String
            Get
                ' RunProc passes this value straight to setSQLDa. A screen that does not override
                ' the property therefore has no query to run.
                Return Nothing
            End Get
        End Property

        Private Sub MST000F010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            log(clsSysMst.logLevel.NRM, "MST000F010_Load", "フォームロード START")
            Try
                ' The aggregation runs once, when the form loads. Any exception from the query or
                ' the binding is passed to ErrorProc and does not leave the Load handler.
                RunProc()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>
        ''' 集計して一覧に表示
        ''' </summary>
        Protected Overrides Sub RunProc()
            ' The table is declared outside the Using block because it must outlive the
            ' connection. It becomes the grid's DataSource after db has been disposed.
            Dim dt As New DataTable
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                db.setSQLDa(StatSql, False)
                ' Every StatSql override filters on r.USER_CD = @USER_CD and r.SEARCH_NO =
                ' @SEARCH_NO. Both parameter names must match those placeholders exactly and must
                ' be bound before execQueryDa.
                db.setParamDa("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setValDa("@USER_CD", clsSysMst.getLoginId)
                db.setParamDa("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
                db.setValDa("@SEARCH_NO", 0, False)
                db.execQueryDa(dt)
            End Using
            ' The grid is bound after the Using block has closed the connection. This works
            ' because the DataTable already holds all the rows.
            dgvList.DataSource = dt
        End Sub

        Private Sub MST000F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            Try
                FormClosingProc()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' 検索結果の統計（診療科別の患者数・入院数・科歴数）
    ''' </summary>
    Public Class MST020F010
        Inherits MST000F010

        Public Sub New()
            MyBase.New()
            ' These values are set after MyBase.New, which has already created and added the grid.
            ' Each subclass differs from the others only in these captions and in StatSql.
            Name = "MST020F010"
            Text = "検索結果統計"
            Title = "検索結果統計"
        End Sub

        Protected Overrides ReadOnly Property StatSql As String
            Get
                ' One row per department code. MAX(d.DEPT_NM) supplies the name because the name
                ' is not grouped, and the LEFT JOIN keeps codes that are missing from the
                ' department table, showing a NULL name. The admission count builds a
                ' "patient-history" key so that equal history numbers of different patients stay
                ' apart. For example, P1 with histories 1 and 2 plus P2 with history 1 gives 2
                ' patients and 3 admissions.
                Return "SELECT c.DEPT_CD AS 診療科コード, MAX(d.DEPT_NM) AS 診療科," &
                       " COUNT(DISTINCT r.PATIENT_NO) AS 患者数," &
                       " COUNT(DISTINCT r.PATIENT_NO + '-' + CONVERT(VARCHAR, r.HSP_HISTORY_NO)) AS 入院数," &
                       " COUNT(*) AS 科歴数" &
                       " FROM MTT_SEARCH_RESULT AS r" &
                       " INNER JOIN LORRIRIA_CH AS c ON r.PATIENT_NO = c.PATIENT_NO AND r.HSP_HISTORY_NO = c.HSP_HISTORY_NO AND r.CH_NO = c.CH_NO" &
                       " LEFT JOIN MTM_DEPT AS d ON c.DEPT_CD = d.DEPT_CD" &
                       " WHERE r.USER_CD = @USER_CD AND r.SEARCH_NO = @SEARCH_NO" &
                       " GROUP BY c.DEPT_CD ORDER BY c.DEPT_CD"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' 病名統計（ICD10 別の件数）
    ''' </summary>
    Public Class MST030F010
        Inherits MST000F010

        Public Sub New()
            MyBase.New()
            Name = "MST030F010"
            Text = "病名統計"
            Title = "病名統計"
        End Sub

        Protected Overrides ReadOnly Property StatSql As String
            Get
                ' SERIAL_NO is matched to DISEASE_SERIAL_NO, so each result row joins at most its
                ' own disease record. A patient with the same ICD10 code on two records adds 2 to
                ' 件数 but only 1 to 患者数. Ties in the count are ordered by code.
                Return "SELECT s.ICD10_CD AS ＩＣＤ１０, MAX(s.DISEASE) AS 病名, COUNT(*) AS 件数," &
                       " COUNT(DISTINCT r.PATIENT_NO) AS 患者数" &
                       " FROM MTT_SEARCH_RESULT AS r" &
                       " INNER JOIN LORRIRIA_DISEASE AS s ON r.PATIENT_NO = s.PATIENT_NO AND r.HSP_HISTORY_NO = s.HSP_HISTORY_NO" &
                       "  AND r.CH_NO = s.CH_NO AND r.SERIAL_NO = s.DISEASE_SERIAL_NO" &
                       " WHERE r.USER_CD = @USER_CD AND r.SEARCH_NO = @SEARCH_NO" &
                       " GROUP BY s.ICD10_CD ORDER BY COUNT(*) DESC, s.ICD10_CD"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' 手術統計（手術名別の件数）
    ''' </summary>
    Public Class MST040F010
        Inherits MST000F010

        Public Sub New()
            MyBase.New()
            Name = "MST040F010"
            Text = "手術統計"
            Title = "手術統計"
        End Sub

        Protected Overrides ReadOnly Property StatSql As String
            Get
                ' The grouping is on the operation name text itself, so names that differ only in
                ' spelling form separate rows.
                Return "SELECT o.OPE_NM AS 手術名, COUNT(*) AS 件数, COUNT(DISTINCT r.PATIENT_NO) AS 患者数" &
                       " FROM MTT_SEARCH_RESULT AS r" &
                       " INNER JOIN LORRIRIA_OPE AS o ON r.PATIENT_NO = o.PATIENT_NO AND r.HSP_HISTORY_NO = o.HSP_HISTORY_NO" &
                       "  AND r.CH_NO = o.CH_NO AND r.SERIAL_NO = o.OPE_SERIAL_NO" &
                       " WHERE r.USER_CD = @USER_CD AND r.SEARCH_NO = @SEARCH_NO" &
                       " GROUP BY o.OPE_NM ORDER BY COUNT(*) DESC, o.OPE_NM"
            End Get
        End Property
    End Class

End Namespace
