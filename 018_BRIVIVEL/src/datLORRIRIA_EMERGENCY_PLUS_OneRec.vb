''' <summary>
''' An LORRIRIA_EMERGENCY row plus the display names read by sqlSelect_Emergency_Plus. The names come
''' from LEFT OUTER JOINs. When a code is null or missing from its master table, the row is still
''' returned and its name columns are null.
''' </summary>
Public NotInheritable Class datLORRIRIA_EMERGENCY_PLUS_OneRec

    ''' <summary>患者番号</summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>入院履歴番号</summary>
    Public HSP_HISTORY_NO As Integer = 0
    ''' <summary>クール番号</summary>
    Public CH_NO As Integer = 0
    ''' <summary>緊急内訳ID</summary>
    Public EMERGENCY_SERIAL_NO As Integer = 0
    ''' <summary>救急搬送手段コード</summary>
    Public IN_METHOD_CD As String = Nothing
    ''' <summary>転帰コード</summary>
    Public OUT_METHOD_CD As String = Nothing
    ''' <summary>入室日</summary>
    Public ENTERING_DT As Date = Nothing
    ''' <summary>入室時刻</summary>
    Public ENTERING_TIME As String = Nothing
    ''' <summary>退室日</summary>
    Public LEAVING_DT As Date = Nothing
    ''' <summary>退室時刻</summary>
    Public LEAVING_TIME As String = Nothing
    ''' <summary>入室時点年齢(年)</summary>
    Public ENTERING_AGE As Integer = 0
    ''' <summary>入室時点年齢(ヶ月)</summary>
    Public ENTERING_MONTH_AGE As Integer = 0
    ''' <summary>入室時点年齢(日)</summary>
    Public ENTERING_DAY_AGE As Integer = 0
    ''' <summary>退室時点年齢(年)</summary>
    Public LEAVING_AGE As Integer = 0
    ''' <summary>退室時点年齢(ヶ月)</summary>
    Public LEAVING_MONTH_AGE As Integer = 0
    ''' <summary>退室時点年齢(日)</summary>
    Public LEAVING_DAY_AGE As Integer = 0
    ''' <summary>入室日数</summary>
    Public IN_ROOM_DAYS As Integer = 0
    ''' <summary>措置時重症度分類コード</summary>
    Public SEVERE_CD As String = Nothing
    ''' <summary>「救急必要時点情報」（転棟したら、その転棟時刻を時分で入力）</summary>
    Public MED_REQUIRED_TIME As String = Nothing
    ''' <summary>最終更新者コード</summary>
    Public LASTUPDUSER_CD As String = Nothing
    ''' <summary>最終更新日時</summary>
    Public LASTUPD_DT As Date = Nothing
    ''' <summary>救急搬送手段名称</summary>
    Public IN_METHOD_NM As String = Nothing
    ''' <summary>救急搬送手段略称</summary>
    Public IN_METHOD_RNM As String = Nothing
    ''' <summary>転帰名称</summary>
    Public OUT_METHOD_NM As String = Nothing
    ''' <summary>転帰略称</summary>
    Public OUT_METHOD_RNM As String = Nothing
    ''' <summary>措置時重症度分類名称</summary>
    Public SEVERE_DIV_NM As String = Nothing

    ''' <summary>現在のインスタンスの内容のコピーを作る</summary>
    ''' <returns>現在のインスタンスと同じ内容を持つdatLORRIRIA_EMERGENCY_PLUS_OneRec</returns>
    Public Function Copy() As datLORRIRIA_EMERGENCY_PLUS_OneRec
        ' Every field is listed by hand. A field added to the class but missed here is reset to
        ' its default in the copy.
        Dim temp As New datLORRIRIA_EMERGENCY_PLUS_OneRec
        With temp
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            .EMERGENCY_SERIAL_NO = Me.EMERGENCY_SERIAL_NO
            .IN_METHOD_CD = Me.IN_METHOD_CD
            .OUT_METHOD_CD = Me.OUT_METHOD_CD
            .ENTERING_DT = Me.ENTERING_DT
            .ENTERING_TIME = Me.ENTERING_TIME
            .LEAVING_DT = Me.LEAVING_DT
            .LEAVING_TIME = Me.LEAVING_TIME
            .ENTERING_AGE = Me.ENTERING_AGE
            .ENTERING_MONTH_AGE = Me.ENTERING_MONTH_AGE
            .ENTERING_DAY_AGE = Me.ENTERING_DAY_AGE
            .LEAVING_AGE = Me.LEAVING_AGE
            .LEAVING_MONTH_AGE = Me.LEAVING_MONTH_AGE
            .LEAVING_DAY_AGE = Me.LEAVING_DAY_AGE
            .IN_ROOM_DAYS = Me.IN_ROOM_DAYS
            .SEVERE_CD = Me.SEVERE_CD
            .MED_REQUIRED_TIME = Me.MED_REQUIRED_TIME
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT
            ' The five name fields have no column in LORRIRIA_EMERGENCY. Only Copy carries them over;
            ' OrgCopy does not.
            .IN_METHOD_NM = Me.IN_METHOD_NM
            .IN_METHOD_RNM = Me.IN_METHOD_RNM
            .OUT_METHOD_NM = Me.OUT_METHOD_NM
            .OUT_METHOD_RNM = Me.OUT_METHOD_RNM
            .SEVERE_DIV_NM = Me.SEVERE_DIV_NM
        End With
        Copy = temp
        temp = Nothing
    End Function

    ''' <summary>現在のインスタンスの内容のコピーを作る</summary>
    ''' <returns>現在のインスタンスと同じ内容を持つdatLORRIRIA_EMERGENCY_OneRec</returns>
    Public Function OrgCopy() As datLORRIRIA_EMERGENCY_OneRec
        ' Drops the five name fields and returns the plain table record, whose fields match the
        ' columns of sqlInsEmergency_OneRec. Keep this list in step with
        ' datLORRIRIA_EMERGENCY_OneRec.Copy whenever either class gains a field.
        Dim temp As New datLORRIRIA_EMERGENCY_OneRec
        With temp
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            .EMERGENCY_SERIAL_NO = Me.EMERGENCY_SERIAL_NO
            .IN_METHOD_CD = Me.IN_METHOD_CD
            .OUT_METHOD_CD = Me.OUT_METHOD_CD
            .ENTERING_DT = Me.ENTERING_DT
            .ENTERING_TIME = Me.ENTERING_TIME
            .LEAVING_DT = Me.LEAVING_DT
            .LEAVING_TIME = Me.LEAVING_TIME
            .ENTERING_AGE = Me.ENTERING_AGE
            .ENTERING_MONTH_AGE = Me.ENTERING_MONTH_AGE
            .ENTERING_DAY_AGE = Me.ENTERING_DAY_AGE
            .LEAVING_AGE = Me.LEAVING_AGE
            .LEAVING_MONTH_AGE = Me.LEAVING_MONTH_AGE
            .LEAVING_DAY_AGE = Me.LEAVING_DAY_AGE
            .IN_ROOM_DAYS = Me.IN_ROOM_DAYS
            .SEVERE_CD = Me.SEVERE_CD
            .MED_REQUIRED_TIME = Me.MED_REQUIRED_TIME
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT
        End With
        ' String fields are shared, not cloned. Because String is immutable, later changes to
        ' either record do not affect the other.
        OrgCopy = temp
        temp = Nothing
    End Function


End Class
