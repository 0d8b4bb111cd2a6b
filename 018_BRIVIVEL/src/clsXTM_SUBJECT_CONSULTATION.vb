' Reads one patient's visit records per department from XTM_SUBJECT_CONSULTATION, adding the
' department name from MTM_DEPT, and lays out DataGridView columns from a saved column-selection
' list. getSubject_ConsultationList takes the patient from the PATIENT_NO property, and getDispClm
' takes it as an argument. Both run the same query, which sorts by the latest final visit first
' and then by department code. getDispClm_Array fetches the saved column list and setDispClm
' applies it to a grid, so a caller fetches the list first and then applies it. Each query opens
' its own clsDB inside a Using block.
Imports System.Windows.Forms

Public Class clsXTM_SUBJECT_CONSULTATION
    Implements IDisposable

#Region " プロパティ "

    Public Property PATIENT_NO As String
    Public Property DEPT_CD As String
    Public Property FIRSTHSPVST_DT As String
    Public Property SECOND_LASTHSPVST_DT As String
    Public Property LASTHSPVST_DT As String

#End Region

#Region " 検索処理 "

    ''' <summary>
    ''' 被験者他院診察情報を取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getSubject_ConsultationList() As DataTable
        ' Starts as Nothing, but it is replaced by a new table before the query, so callers
        ' receive a table object unless an exception escapes.
        Dim wDt As DataTable = Nothing

        Try
            wDt = New DataTable

            ' Using disposes the connection object when the block exits, whether the query
            ' succeeds or throws.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With db
                    '・データ取得
                    ' SQL文の作成
                    .setSQLDa("SELECT " &
                                        " PATIENT_NO, DEPT_CD, (SELECT DEPT_NM FROM MTM_DEPT WHERE DEPT_CD = XTM_SUBJECT_CONSULTATION.DEPT_CD) AS DEPT_NM, FIRSTHSPVST_DT, SECOND_LASTHSPVST_DT, FINALHSPVST_DT, LASTUPDUSER_CD, LASTUPD_DT " &
                                        "FROM XTM_SUBJECT_CONSULTATION " &
                                        "WHERE PATIENT_NO = @PATIENT_NO " &
                                        "ORDER BY FINALHSPVST_DT DESC, DEPT_CD ASC", False)
                    ' The patient code is bound as an NVarChar parameter rather than joined into
                    ' the SQL text.
                    .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@PATIENT_NO", Me.PATIENT_NO)
                    .execQueryDa(wDt)
                End With
            End Using

        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace, so the caller sees the database
            ' error unchanged.
            Throw
        End Try
        Return wDt
    End Function

    ''' <summary>
    ''' 一覧を取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDispClm(ByVal patientcd As String, ByVal pGridcd As String) As DataTable
        Dim wDt As New DataTable

        Try
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                With db
                    ' SQL文の作成
                    .setSQLDa("SELECT " &
                                        " PATIENT_NO, DEPT_CD, (SELECT DEPT_NM FROM MTM_DEPT WHERE DEPT_CD = XTM_SUBJECT_CONSULTATION.DEPT_CD) AS DEPT_NM, FIRSTHSPVST_DT, SECOND_LASTHSPVST_DT, FINALHSPVST_DT, LASTUPDUSER_CD, LASTUPD_DT " &
                                        "FROM XTM_SUBJECT_CONSULTATION " &
                                        "WHERE PATIENT_NO = @PATIENT_NO " &
                                        "ORDER BY FINALHSPVST_DT DESC, DEPT_CD ASC", False)
                    .setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@PATIENT_NO", patientcd)
                    .execQueryDa(wDt)
                    ' Returning inside Using still disposes db before the table reaches the
                    ' caller.
                    Return wDt
                End With
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 一覧表示列を取得する(ArrayList)
    ''' </summary>
    ''' <param name="pScreencd">画面コード</param>
    ''' <param name="pGridcd">グリッド列コード</param>
    ''' <param name="pUsercd">ユーザーコード</param>
    ''' <remarks></remarks>
    Public Function getDispClm_Array(ByVal pScreencd As String, ByVal pGridcd As String, ByVal pUsercd As String) As ArrayList
        ' Returns Nothing instead of an empty list when no row matches, so callers must test for
        ' Nothing before using Count. The saved columns are read as clsXTM_ITMSEL_LIST reads them.
        Return New clsXTM_ITMSEL_LIST().getDispClm(pScreencd, pGridcd, pUsercd)
    End Function

    ''' <summary>
    ''' 一覧に表示列をセットする
    ''' </summary>
    ''' <param name="pDgv"></param>
    Public Sub setDispClm(ByVal pDgv As DataGridView, ByVal parDisp As ArrayList)
        Try
            '表示順序
            Dim wdisp As Integer = 1
            'CHK状態
            Dim wchkstate As Integer = 0
            'ITEM番号
            Dim wkey_no As String = Nothing

            Dim wdispcnt As Integer = 0

            ' First pass: counts the grid columns whose Name matches no KEY_NO in parDisp. parDisp
            ' must not be Nothing, because its Count is read for every column.
            For Each mix As System.Windows.Forms.DataGridViewColumn In pDgv.Columns
                Dim dgv As DataGridViewColumn = mix

                Dim bChk As Boolean = False
                For i As Integer = 0 To parDisp.Count - 1
                    ' Only datXTM_ITEMLIST and datXTM_SELECTLIST elements supply a KEY_NO. The two
                    ' types are read the same way.
                    Select Case True
                        Case TypeOf parDisp(i) Is datXTM_ITEMLIST
                            Dim wrec As datXTM_ITEMLIST = parDisp(i)
                            wkey_no = wrec.KEY_NO
                            wrec = Nothing
                        Case TypeOf parDisp(i) Is datXTM_SELECTLIST
                            Dim wrec As datXTM_SELECTLIST = parDisp(i)
                            wkey_no = wrec.KEY_NO
                            wrec = Nothing
                    End Select
                    If dgv.Name = wkey_no Then
                        bChk = True
                        Exit For
                    End If
                Next
                If bChk = False Then
                    wdispcnt = wdispcnt + 1
                End If
            Next

            ' Listed columns are numbered starting after the unlisted ones. For example, with grid
            ' columns A, B, C and D and parDisp holding C then A, the unlisted columns B and D
            ' give 2, so C gets DisplayIndex 2 and A gets 3.
            wdisp = wdispcnt

            ' Second pass: follows parDisp order, so the list order decides the left-to-right
            ' order of the listed columns.
            For ix = 0 To parDisp.Count - 1
                Select Case True
                    Case TypeOf parDisp(ix) Is datXTM_ITEMLIST
                        Dim wrec As datXTM_ITEMLIST = parDisp(ix)
                        wchkstate = wrec.CHKSTATE
                        wkey_no = wrec.KEY_NO
                        wrec = Nothing
                    Case TypeOf parDisp(ix) Is datXTM_SELECTLIST
                        Dim wrec As datXTM_SELECTLIST = parDisp(ix)
                        wchkstate = wrec.CHKSTATE
                        wkey_no = wrec.KEY_NO
                        wrec = Nothing
                End Select
                For Each mix As System.Windows.Forms.DataGridViewColumn In pDgv.Columns
                    Dim dgv As DataGridViewColumn = mix
                    Select Case True
                        Case dgv.Name = wkey_no
                            ' A CHKSTATE of -1 shows the column, and any other value hides it.
                            ' Either way the column still takes a display slot.
                            dgv.Visible = IIf(wchkstate = -1, True, False)
                            dgv.DisplayIndex = wdisp
                            wdisp = wdisp + 1
                            ' Stops at the first column with a matching name, so each list entry
                            ' moves at most one column and advances wdisp only once.
                            Exit For
                    End Select
                Next
            Next
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

#End Region


#Region " IDisposable Support "
    Private disposedValue As Boolean

    ''' <summary>
    ''' Clears the properties only on an explicit Dispose call. disposedValue is set in every case,
    ''' so later calls do nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Me.PATIENT_NO = Nothing
                Me.DEPT_CD = Nothing
                Me.FIRSTHSPVST_DT = Nothing
                Me.SECOND_LASTHSPVST_DT = Nothing
                Me.LASTHSPVST_DT = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' Tells the runtime not to run a finalizer for this instance, because cleanup has already
        ' happened.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region

End Class
