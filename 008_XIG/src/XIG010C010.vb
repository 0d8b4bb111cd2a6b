' Looks up one patient by number with an ODBC query against the table named in the inherited
' settings, and copies the first matching row into a basic-information record. Construction goes
' through the base class, so the settings are loaded, or an exception is raised, before
' getPatientInfo can run. Errors inside the lookup are shown as a message and logged, then
' returned as False instead of being propagated.
Imports TELREMEX
Imports XCM.clsCMN

Public Class XIG010C010
    Inherits XIG000C010

    '#Region "Dispose"
    ''' <summary>
    ''' Dispose
    ''' </summary>
    ''' <param name="disposing">True:Happens from the Dispose method</param>
    ''' <remarks>
    ''' リソース解法処理を実装
    ''' </remarks>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' This tests the shared flag before the base call sets it, and the base still applies its
        ' own run-once guard afterwards.
        If Not Me.disposed Then
            Try

                If disposing Then
                    ' 他のリソースを開放するコード呼び出し

                End If

            Finally
            End Try
        End If

        ' 基本クラスのメソッド呼び出し
        MyBase.Dispose(disposing)

    End Sub
    '#End Region 'Dispose  

    '#Region "Public 関数"
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()

    End Sub
    ''' <summary>
    ''' 患者基本情報を取得する
    ''' </summary>
    ''' <param name="strPATIENT_NO">患者ID(キー)</param>
    ''' <param name="datBasicInfo">基本情報格納クラス構造体</param> 
    ''' <returns>True/False 取得できた時True/取得できなかった時False</returns>
    ''' <remarks></remarks>
    Public Function getPatientInfo(ByVal strPATIENT_NO As String, _
                              ByRef datBasicInfo As TELREMEX.datQUAVOTEC_BASICINFO_InsRec) As Boolean


        clsSysMst.logEx(clsSysMst.logLevel.NRM _
                        , Me.GetType.Assembly.GetName.Name _
                        , Me.GetType.Name _
                        , Reflection.MethodBase.GetCurrentMethod().Name _
                        , "DWH-GX連携" _
                        , "患者基本情報取得メソッド" _
                        , "患者基本情報取得 Start")

        Dim workBirth As DateTime = Nothing
        Try

            ' パラメータnullチェック
            If String.IsNullOrWhiteSpace(strPATIENT_NO) Then
                ' A blank or whitespace number returns False before the database is queried and
                ' leaves datBasicInfo as it was.
                Return False
            End If

            Using clsODBC As New clsODBC(ODBCConfig)

                Using datKanjya As New DataTable

                    ' The table name from the settings replaces the placeholder in the SQL text,
                    ' and the patient number is bound as the single parameter.
                    clsODBC.setSQLDa(sqlXIG010C010.sqlSelKanjya.Replace( _
                                                                                sqlXIG010C010.repTable, _
                                                                                ODBCConfig.PATIENT_TABLE))

                    clsODBC.setParamDa(sqlXIG010C010.prmGX_PID, Odbc.OdbcType.Int)
                    clsODBC.setValDa(sqlXIG010C010.prmGX_PID, strPATIENT_NO)
                    clsODBC.execQueryDa(datKanjya)

                    ' ポインタ初期化
                    datBasicInfo = New datQUAVOTEC_BASICINFO_InsRec

                    ' データ件数が0件の時に処理を抜ける
                    If datKanjya.Rows.Count = 0 Then
                        ' The caller's record has already been replaced by an empty one, so zero
                        ' rows return False with a blank record instead of the old contents.
                        Return False
                    End If

                    ' Only the first row is read. Each name is first cut to its limit (20
                    ' characters for the name, 30 for the kana name), then character code 14 is
                    ' removed and spaces are trimmed, so the result can be shorter than the limit.
                    With datBasicInfo

                        ' 患者ID
                        .PATIENT_NO = strPATIENT_NO

                        ' 患者氏名
                        .PATIENT_NM = Trim(Replace(MyBase.getSubstringEx(datKanjya.Rows(0).Item(sqlXIG010C010.itmGX_PNAME).ToString, 0, 20), Chr(14), ""))

                        ' 患者氏名カナ
                        .PATIENT_KNM = Trim(Replace(MyBase.getSubstringEx(datKanjya.Rows(0).Item(sqlXIG010C010.itmGX_PKNAME).ToString, 0, 30), Chr(14), ""))

                        ' 性別
                        .GENDER_CD = Trim(datKanjya.Rows(0).Item(sqlXIG010C010.itmGX_SEX).ToString)

                        ' 生年月日
                        If DateTime.TryParseExact(Trim(datKanjya.Rows(0).Item(sqlXIG010C010.itmGX_P_BIRTH).ToString), _
                                                 "yyyyMMdd", _
                                                 System.Globalization.DateTimeFormatInfo.InvariantInfo, _
                                                 Globalization.DateTimeStyles.None, _
                                                 workBirth) Then

                            ' This is set only when the column parses as yyyyMMdd; for example,
                            ' "19850307" gives 7 March 1985. Otherwise BIRTH_DT keeps the new
                            ' record's default.
                            .BIRTH_DT = workBirth

                        End If

                    End With

                    ' 戻り値
                    Return True

                End Using

            End Using

        Catch ex As Exception
            '　エラーメッセージ出力
            clsSysMst.showMsgEx("E0013", New String() {"(DWH-GX連携)基本情報取得_レプリカ", ex.ToString})
            ' Any failure, including an ODBC error, is shown, logged and returned as False, and
            ' datBasicInfo may already hold a new empty record at that point.
            clsSysMst.logEx(clsSysMst.logLevel.ERR _
                             , Me.GetType.Assembly.GetName.Name _
                             , Me.GetType.Name _
                             , Reflection.MethodBase.GetCurrentMethod().Name _
                             , "DWH-GX連携" _
                             , "患者基本情報取得メソッド" _
                             , ex.ToString)


            Return False
        End Try

    End Function
    '#End Region '"Public 関数"

End Class
