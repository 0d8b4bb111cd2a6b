Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic

''' <summary>
''' Holds one ward-assignment row. Every field is a String, Integer or DateTime, so a field-by-field
''' copy shares nothing that a change to the other record could alter.
''' </summary>
Public NotInheritable Class datLORRIRIA_WARD_OneRec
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

    ''' <summary>
    ''' Nothing gives 0 for the Integer fields and DateTime.MinValue for the dates, so an unfilled
    ''' record reads as zeros rather than as missing values.
    ''' </summary>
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
    End Sub

    ''' <summary>
    ''' A new field must be added here and in New as well, or copies quietly lose it.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_WARD_OneRec
        Copy = New datLORRIRIA_WARD_OneRec
        With Copy
            .PATIENT_NO = Me.PATIENT_NO               'PATIENT_NO    患者番号
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO          'HSP_HISTORY_NO   入院歴番号 
            .CH_NO = Me.CH_NO                   'CH_NO   算定番号 
            .WARD_SERIAL_NO = Me.WARD_SERIAL_NO          'WARD_SERIAL_NO   病棟通番 
            .MAIN_WARD_FLG = Me.MAIN_WARD_FLG          'MAIN_WARD_FLG   主病棟フラグ 
            .WARD_CD = Me.WARD_CD                  'WARD_CD   病棟コード 
            .WARD_START_DT = Me.WARD_START_DT          'WARD_START_DT   所属開始日付 
            .WARD_END_DT = Me.WARD_END_DT            'WARD_END_DT   所属終了日付 
            .WARD_DAYS = Me.WARD_DAYS               'WARD_DAYS   入院必要日数 
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD           'LASTUPDUSER_CD   最終更新処理者コード 
            .LASTUPD_DT = Me.LASTUPD_DT             'LASTUPD_DT   最終更新処理日時 
        End With
    End Function

End Class
