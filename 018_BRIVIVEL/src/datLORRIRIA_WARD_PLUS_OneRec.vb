Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic

''' <summary>
''' Holds a ward-assignment row with ward and ward-group columns added. It does not inherit from
''' datLORRIRIA_WARD_OneRec, so the first eleven fields are repeated by hand and must be kept in step
''' with that class.
''' </summary>
Public NotInheritable Class datLORRIRIA_WARD_PLUS_OneRec
    Public PATIENT_NO As String                'PATIENT_NO    患者番号
    Public HSP_HISTORY_NO As Integer           'HSP_HISTORY_NO   入院歴番号 
    Public CH_NO As Integer                    'CH_NO   算定番号 
    Public WARD_SERIAL_NO As Integer           'WARD_SERIAL_NO   病棟通番 
    Public MAIN_WARD_FLG As Integer            'MAIN_WARD_FLG   主病棟フラグ 
    Public WARD_CD As String                   'WARD_CD   病棟コード 
    Public WARD_START_DT As DateTime           'WARD_START_DT   所属開始日付 
    Public WARD_END_DT As DateTime             'WARD_END_DT   所属終了日付 
    Public WARD_DAYS As Integer                'WARD_DAYS   入院必要日数 
    Public LASTUPDUSER_CD As String            'LASTUPDUSER_CD   最終更新処理者コード 
    Public LASTUPD_DT As DateTime              'LASTUPD_DT   最終更新処理日時 
    '以下、オリジナルにないフィールド
    Public WARD_NM As String                   ' 病棟名
    Public WARD_RNM As String                  ' 病棟略名
    ' MEDS Plus
    Public WARD_GRP_CD As String                  ' 病棟グループコード
    Public SEVERE_DIV As String                   ' 重症度区分
    ''' <summary>
    ''' Unlike the Integer fields above, this is Nullable. Left as Nothing it stays empty instead of
    ''' becoming 0, so callers can tell a missing display order from order 0.
    ''' </summary>
    Public WARD_DSPORDER As Nullable(Of Integer)  ' 病棟の表示順序

    Public WARD_GRP_NM As String                  ' 病棟グループ名
    Public WARD_GRP_FIXED_CD As String            ' 病棟グループ固定コード
    Public WARD_GRP_DSPORDER As Nullable(Of Integer)      ' 病棟グループの表示順序

    Public Sub New()
        PATIENT_NO = Nothing               'PATIENT_NO    患者番号
        HSP_HISTORY_NO = Nothing          'HSP_HISTORY_NO   入院歴番号 
        CH_NO = Nothing                   'CH_NO   算定番号 
        WARD_SERIAL_NO = Nothing          'WARD_SERIAL_NO   病棟通番 
        MAIN_WARD_FLG = Nothing          'MAIN_WARD_FLG   主病棟フラグ 
        WARD_CD = Nothing                  'WARD_CD   病棟コード 
        WARD_START_DT = Nothing          'WARD_START_DT   所属開始日付 
        WARD_END_DT = Nothing            'WARD_END_DT   所属終了日付 
        WARD_DAYS = Nothing               'WARD_DAYS   入院必要日数 
        LASTUPDUSER_CD = Nothing           'LASTUPDUSER_CD   最終更新処理者コード 
        LASTUPD_DT = Nothing             'LASTUPD_DT   最終更新処理日時 
        'オリジナルにないフィールドのクリア
        WARD_NM = Nothing
        WARD_RNM = Nothing
        ' MEDS Plus
        WARD_GRP_CD = Nothing
        SEVERE_DIV = Nothing
        WARD_DSPORDER = Nothing

        WARD_GRP_NM = Nothing
        WARD_GRP_FIXED_CD = Nothing
        WARD_GRP_DSPORDER = Nothing
    End Sub

    '   データを分離する
    Public Function Copy() As datLORRIRIA_WARD_PLUS_OneRec
        ' Copies all nineteen fields, so every field added to the class needs a line here as well
        ' as in New.
        Copy = New datLORRIRIA_WARD_PLUS_OneRec
        With Copy
            .PATIENT_NO = Me.PATIENT_NO                'PATIENT_NO    患者番号
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO       'HSP_HISTORY_NO   入院歴番号 
            .CH_NO = Me.CH_NO                'CH_NO   算定番号 
            .WARD_SERIAL_NO = Me.WARD_SERIAL_NO       'WARD_SERIAL_NO   病棟通番 
            .MAIN_WARD_FLG = Me.MAIN_WARD_FLG       'MAIN_WARD_FLG   主病棟フラグ 
            .WARD_CD = Me.WARD_CD               'WARD_CD   病棟コード 
            .WARD_START_DT = Me.WARD_START_DT       'WARD_START_DT   所属開始日付 
            .WARD_END_DT = Me.WARD_END_DT         'WARD_END_DT   所属終了日付 
            .WARD_DAYS = Me.WARD_DAYS            'WARD_DAYS   入院必要日数 
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD        'LASTUPDUSER_CD   最終更新処理者コード 
            .LASTUPD_DT = Me.LASTUPD_DT          'LASTUPD_DT   最終更新処理日時 
            'オリジナルにないフィールドのコピー
            .WARD_NM = Me.WARD_NM
            .WARD_RNM = Me.WARD_RNM
            ' MEDS Plus
            .WARD_GRP_CD = Me.WARD_GRP_CD
            .SEVERE_DIV = Me.SEVERE_DIV
            .WARD_DSPORDER = Me.WARD_DSPORDER

            .WARD_GRP_NM = Me.WARD_GRP_NM
            .WARD_GRP_FIXED_CD = Me.WARD_GRP_FIXED_CD
            .WARD_GRP_DSPORDER = Me.WARD_GRP_DSPORDER
        End With
    End Function

    ''' <summary>
    ''' Returns only the eleven fields that datLORRIRIA_WARD_OneRec has; ward names and group details are
    ''' dropped. Later edits to the result do not reach this record, and edits to this record do not
    ''' reach the result.
    ''' </summary>
    Public Function OrgCopy() As datLORRIRIA_WARD_OneRec
        OrgCopy = New datLORRIRIA_WARD_OneRec
        With OrgCopy
            .PATIENT_NO = Me.PATIENT_NO                'PATIENT_NO    患者番号
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO       'HSP_HISTORY_NO   入院歴番号 
            .CH_NO = Me.CH_NO                'CH_NO   算定番号 
            .WARD_SERIAL_NO = Me.WARD_SERIAL_NO       'WARD_SERIAL_NO   病棟通番 
            .MAIN_WARD_FLG = Me.MAIN_WARD_FLG       'MAIN_WARD_FLG   主病棟フラグ 
            .WARD_CD = Me.WARD_CD               'WARD_CD   病棟コード 
            .WARD_START_DT = Me.WARD_START_DT       'WARD_START_DT   所属開始日付 
            .WARD_END_DT = Me.WARD_END_DT         'WARD_END_DT   所属終了日付 
            .WARD_DAYS = Me.WARD_DAYS            'WARD_DAYS   入院必要日数 
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD        'LASTUPDUSER_CD   最終更新処理者コード 
            .LASTUPD_DT = Me.LASTUPD_DT          'LASTUPD_DT   最終更新処理日時 
        End With
    End Function

End Class
