' Reads the MTM_LENDITEM master and derives per-item behaviour from each item's UNIT_CD. getAll
' returns the items as an ArrayList of datMTM_LENDITEM records. getAllLendItem returns the same
' columns as a DataTable, either on its own connection or on one the caller supplies, and both
' format HSP1_RECORD1_START_DT as text. The list from getAll is the input to getLendItem_Rec,
' getHsp_History_No, getCh_No and chkKonzai, so callers load it once and pass it in. getUNITColor
' maps a unit enum to a color, and getLendItemOneRecDa fetches one item by code with a
' parameterized query.
Option Strict On
Option Explicit On
Imports XCM.cfSQL
Imports TELREMEX.clsConst

Public NotInheritable Class clsMTM_LENDITEM
    Implements IDisposable

    '========================================
    '　定数定義
    '========================================
    Private Const C_FIX_CD As Integer = 0   '固定CD

    '========================================
    '　デストラクタ
    '========================================
    ''' <summary>
    ''' [機能]デストラクタ
    ''' </summary>
    ''' <remarks>[留意点]なし</remarks>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' [機能]デストラクタ
    ''' </summary>
    ''' <param name="disposing">[in]</param>
    ''' <remarks>[留意点]なし</remarks>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not (Me.disposed) Then
            If (disposing) Then
            End If
        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' [機能]デストラクタ
    ''' </summary>
    ''' <remarks>[留意点]なし</remarks>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' 全情報を返す
    ''' </summary>
    ''' <returns>ArrayList :datMTM_LENDITEM</returns>
    ''' <remarks>
    ''' [機能]全情報を返す
    ''' </remarks>
    Public Function getAll() As ArrayList
        Try
            Dim zloDatMTM_LENDITEM As New ArrayList
            Dim zlnCnt As Integer
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' A NULL start date becomes an empty string and any other is converted with SQL
                ' Server style 111 (yyyy/mm/dd), so the column always arrives as text.
                db.setSQL("SELECT " & _
                          "LENDITEM_CD    ," & _
                          "LENDITEM_NM    ," & _
                          "LENDITEM_RNM    ," & _
                          "UNIT_CD    ," & _
                          "CASE WHEN HSP1_RECORD1_START_DT IS NULL " & _
                          "     THEN '' " & _
                          "     ELSE CONVERT(varchar, HSP1_RECORD1_START_DT, 111) " & _
                          "    END AS HSP1_RECORD1_START_DT    ," & _
                          "COLOR_CD_R    ," & _
                          "COLOR_CD_G    ," & _
                          "COLOR_CD_B" & _
                          " FROM MTM_LENDITEM" & _
                          " ORDER BY LENDITEM_CD", False)
                zlnCnt = db.execQuery(GetType(datMTM_LENDITEM), zloDatMTM_LENDITEM, True)
            End Using
            Return zloDatMTM_LENDITEM
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Opens a connection for the duration of the call and delegates to the overload below; Using
    ''' disposes it after the table has been filled and the return value taken.
    ''' </summary>
    Public Function getAllLendItem() As DataTable
        Try
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                Return getAllLendItem(db)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The caller owns db and this overload does not dispose it, so several queries can run on one
    ''' connection.
    ''' </summary>
    Public Function getAllLendItem(ByVal db As TELREMEX.clsDB) As DataTable
        Dim cDt As New DataTable()
        Try
            With db
                db.setSQLDa("SELECT " & _
                          "LENDITEM_CD    ," & _
                          "LENDITEM_NM    ," & _
                          "LENDITEM_RNM    ," & _
                          "UNIT_CD    ," & _
                          "CASE WHEN HSP1_RECORD1_START_DT IS NULL " & _
                          "     THEN '' " & _
                          "     ELSE CONVERT(varchar, HSP1_RECORD1_START_DT, 111) " & _
                          "    END AS HSP1_RECORD1_START_DT    ," & _
                          "COLOR_CD_R    ," & _
                          "COLOR_CD_G    ," & _
                          "COLOR_CD_B" & _
                          " FROM MTM_LENDITEM" & _
                          " ORDER BY LENDITEM_CD", False)
                db.execQueryDa(cDt)
            End With
        Catch ex As Exception
            Throw
        End Try
        Return cDt
    End Function

    ''' <summary>
    ''' Unitに対応したColorオブジェクト取得
    ''' </summary>
    ''' <param name="unit_cd"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getUNITColor(ByVal unit_cd As TELREMEX.clsConst.Enum_LendUnit) As System.Drawing.Color
        Try
            ' Each of the three unit kinds has its own color constant; any other value gives
            ' Color.Empty.
            Select Case unit_cd
                Case Enum_LendUnit.Each_Patient
                    Return CST_PATIENT_COLOR
                Case Enum_LendUnit.Each_Hosp
                    Return CST_HOSP_COLOR
                Case Enum_LendUnit.Each_Dept
                    Return CST_DEPT_COLOR
                Case Else
                    Return System.Drawing.Color.Empty
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getLendItem_Rec(ByVal arLendItem As ArrayList, ByVal enumLendItem_Cd As Enum_Lenditem) As datMTM_LENDITEM
        Try
            ' Linear scan returning the first record whose LENDITEM_CD equals the enum's numeric
            ' value as text, e.g. enum value 3 matches '3'; no match gives Nothing. Every element
            ' must be a datMTM_LENDITEM or the loop's cast throws.
            For Each itm As datMTM_LENDITEM In arLendItem
                If itm.LENDITEM_CD = CStr(enumLendItem_Cd) Then
                    Return itm
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 病変履歴Noを取得する
    ''' </summary>
    ''' <param name="enumLendItem_Cd">LENDITEM_CD</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getHsp_History_No(ByVal arLendItem As ArrayList, ByVal enumLendItem_Cd As TELREMEX.clsConst.Enum_Lenditem, ByVal iHsp_History_No As Integer) As Integer
        Try
            Dim rec As datMTM_LENDITEM = getLendItem_Rec(arLendItem, enumLendItem_Cd)
            If Not rec Is Nothing Then
                ' Patient-level items get 0, while hospital- and department-level items keep the
                ' caller's iHsp_History_No. An unknown unit code, or an item code not found in the
                ' list, also yields 0.
                Select Case rec.UNIT_CD
                    Case CStr(Enum_LendUnit.Each_Patient)
                        Return 0
                    Case CStr(Enum_LendUnit.Each_Hosp)
                        Return iHsp_History_No
                    Case CStr(Enum_LendUnit.Each_Dept)
                        Return iHsp_History_No
                    Case Else
                        Return 0
                End Select
            End If
            Return 0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 治療方針Noを取得する
    ''' </summary>
    ''' <param name="enumLenItem_Cd">LENDITEM_CD</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getCh_No(ByVal arLendItem As ArrayList, ByVal enumLenItem_Cd As TELREMEX.clsConst.Enum_Lenditem, ByVal iCh_No As Integer) As Integer
        Try
            Dim rec As datMTM_LENDITEM = getLendItem_Rec(arLendItem, enumLenItem_Cd)
            If Not rec Is Nothing Then
                ' Only department-level items keep iCh_No. Patient- and hospital-level items,
                ' unknown units and missing items all give 0. For example, with iCh_No 5 a
                ' department item returns 5 and a hospital item returns 0.
                Select Case rec.UNIT_CD
                    Case CStr(Enum_LendUnit.Each_Patient)
                        Return 0
                    Case CStr(Enum_LendUnit.Each_Hosp)
                        Return 0
                    Case CStr(Enum_LendUnit.Each_Dept)
                        Return iCh_No
                    Case Else
                        Return 0
                End Select
            End If
            Return 0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 混在チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function chkKonzai(ByVal arLendItem As ArrayList) As Boolean
        Dim lnCnt As Integer
        Dim strWORK As String
        Try
            strWORK = ""
            lnCnt = 0
            ' Counts how often UNIT_CD changes between consecutive named items, not how many
            ' distinct units exist; items whose LENDITEM_NM is Nothing or empty are skipped.
            For Each itm As datMTM_LENDITEM In arLendItem
                If String.IsNullOrEmpty(itm.LENDITEM_NM) = False Then
                    If Not itm.UNIT_CD = strWORK Then
                        strWORK = itm.UNIT_CD
                        lnCnt = lnCnt + 1
                    End If
                End If
            Next
            ' Example: units 1, 2, 1 give a count of 3 and return True; units 2, 2 give 1 and fall
            ' through to the unit check below.
            If lnCnt > 1 Then
                Return True
            End If
            '組織所属でなければ、チェックしない
            If strWORK = CStr(Enum_LendUnit.Each_Dept) Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getLendItemOneRecDa(ByVal elenditemcd As Enum_Lenditem) As DataTable
        Dim zdtretrec As DataTable
        Dim zlodb As TELREMEX.clsDB
        Try
            zdtretrec = New DataTable
            ' The connection is created outside the inner Try so that its Finally disposes it on
            ' every path, including both Return statements inside the With block.
            zlodb = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            Try
                With zlodb
                    .setSQLDa("SELECT LENDITEM_CD,LENDITEM_NM,LENDITEM_RNM, " & _
                              "UNIT_CD,HSP1_RECORD1_START_DT, " & _
                              "COLOR_CD_R,COLOR_CD_G,COLOR_CD_B" & _
                              " FROM" & _
                              " MTM_LENDITEM WHERE LENDITEM_CD=@LENDITEM_CD", False)
                    ' The code is sent as an NVarChar parameter holding the enum's numeric value
                    ' as text, not concatenated into the SQL.
                    .setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@LENDITEM_CD", CStr(elenditemcd))
                    ' Unlike getAll, HSP1_RECORD1_START_DT comes back unformatted, and an unknown
                    ' code yields Nothing rather than an empty table.
                    .execQueryDa(zdtretrec)
                    If zdtretrec IsNot Nothing AndAlso _
                        zdtretrec.Rows.Count > 0 Then
                        Return zdtretrec
                    Else
                        Return Nothing
                    End If
                End With
            Finally
                If zlodb IsNot Nothing Then
                    CType(zlodb, IDisposable).Dispose()
                End If
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
