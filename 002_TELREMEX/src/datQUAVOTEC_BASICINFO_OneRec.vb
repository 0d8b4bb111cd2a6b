' These routines hold one QUAVOTEC_BASICINFO row as plain strings, dates and integers and turn it
' into the two other forms the program works with. Copy makes an independent duplicate of the same
' type. InsCopy builds a datQUAVOTEC_BASICINFO_InsRec from it: strings and integers go across
' unchanged, and every date except LASTUPD_DT is left empty there when it still holds the default.
' The class keeps no shared state, and New, Copy and InsCopy can be called in any order.
Option Explicit On 

#Region "※ 日本語テーブル名　："
'               （注釈）
'               テーブル日本語名は「YY_XX_ZZZZ_テーブル日本語名」
'
#End Region

#Region "XXX QUAVOTEC_BASICINFO 基本情報 Record定義"


''' <summary>
''' Plain record for one QUAVOTEC_BASICINFO row. Date and Integer fields are value types and can
''' never be empty, so "not set" is held as a default value: 0001-01-01 00:00:00 for dates and 0
''' for integers. Every field here also appears in New, Copy and InsCopy, so a new column has to
''' be added in all four places.
''' </summary>
Public NotInheritable Class datQUAVOTEC_BASICINFO_OneRec
    Public PATIENT_NO As String                           '患者番号
    Public PATIENT_NM As String                           '患者漢字氏名
    Public PATIENT_KNM As String                          '患者カナ氏名
    Public PREVIOUS1_NM As String                         '旧1漢字氏名
    Public PREVIOUS1_KNM As String                        '旧1カナ氏名
    Public PREVIOUS2_NM As String                         '旧2漢字氏名
    Public PREVIOUS2_KNM As String                        '旧2カナ氏名
    Public GENDER_CD As String                            '性別
    ''' <summary>
    ''' A Date here cannot be empty, and InsCopy reads the default as unset. A birth date must
    ''' therefore differ from 0001-01-01 00:00:00 to reach the insert record; for example,
    ''' 1975-03-10 is carried, and the default becomes no value.
    ''' </summary>
    Public BIRTH_DT As Date                               '生年月日
    Public BLOODTYPE_CD As String                         'ABO式血液型
    Public RH_CD As String                                'RH型
    Public BLOOD_TRAN_CHK As String                       '輸血・同種移植歴
    Public RELATION_PATIENT_NO As String                  '親族患者番号
    Public SMOKING_CHK As String                          '喫煙
    ''' <summary>
    ''' Integers have no unset marker other than 0, and InsCopy copies them as they are. So 0 here
    ''' becomes a Nullable holding 0 in the insert record, not an empty one.
    ''' </summary>
    Public SMOKING_START_AGE As Integer                   '喫煙開始年齢
    Public SMOKING_END_AGE As Integer                     '喫煙終了年齢
    Public SMOKING_COUNT As Integer                       '喫煙本数
    Public SMOKING_AGE As Integer                         '喫煙年数
    Public DRINKING_CHK As String                         '飲酒
    Public PREGNANCY_CHK As String                        '妊娠有無
    Public PREGNANCY_COUNT As Integer                     '妊娠回数
    Public CB_CHK As String                               '出産の有無
    Public CB_COUNT As Integer                            '出産回数
    Public MENARCHE_AGE As Integer                        '初経年齢
    Public MENOPAUSE_AGE As Integer                       '閉経年齢
    Public REMARKS As String                              '特記事項
    Public FIRSTHSPVST_DT As Date                         '初診日
    Public LASTHSPVST_DT As Date                          '前回診療日
    Public LASTDEPT_CD As String                          '前回診療科
    Public LASTLEFTHSP_DT As Date                         '前回退院日
    Public NATIONALITY_CD As String                       '国籍
    Public DOMICILE_ADDRESS_CD As String                  '住所都道府県コード
    Public DOMICILE_ADDRESS As String                     '住所
    Public CONTACT_PATIENT_NM As String                   '連絡先漢字氏名
    Public CONTACT_RELATION As String                     '連絡先続柄
    Public CONTACT_ZIP_CD As String                       '連絡先郵便番号
    Public CONTACT_TELNUMBER As String                    '連絡先電話番号
    Public CONTACT_ADDRESS As String                      '連絡先住所
    Public NEW_REG_DT As Date                             '新規登録日
    Public DATA_CAPTURE_DT As Date                        'データ取込日
    Public LASTUPDUSER_CD As String                       '最終更新ユーザＩＤ
    ''' <summary>
    ''' InsCopy copies LASTUPD_DT without testing it, unlike the other Date fields, so its default
    ''' value reaches the insert record as a real date.
    ''' </summary>
    Public LASTUPD_DT As Date                             '最終更新日時
    '
    Public Sub New()
        ' Assigning Nothing gives a Date the default date and a String a null reference, and the
        ' integers are set to 0 directly, which is their default too. The result matches a freshly
        ' allocated instance, and this is the unset state that InsCopy tests dates against.
        PATIENT_NO = Nothing
        PATIENT_NM = Nothing
        PATIENT_KNM = Nothing
        PREVIOUS1_NM = Nothing
        PREVIOUS1_KNM = Nothing
        PREVIOUS2_NM = Nothing
        PREVIOUS2_KNM = Nothing
        GENDER_CD = Nothing
        BIRTH_DT = Nothing
        BLOODTYPE_CD = Nothing
        RH_CD = Nothing
        BLOOD_TRAN_CHK = Nothing
        RELATION_PATIENT_NO = Nothing
        SMOKING_CHK = Nothing
        SMOKING_START_AGE = 0
        SMOKING_END_AGE = 0
        SMOKING_COUNT = 0
        SMOKING_AGE = 0
        DRINKING_CHK = Nothing
        PREGNANCY_CHK = Nothing
        PREGNANCY_COUNT = 0
        CB_CHK = Nothing
        CB_COUNT = 0
        MENARCHE_AGE = 0
        MENOPAUSE_AGE = 0
        REMARKS = Nothing
        FIRSTHSPVST_DT = Nothing
        LASTHSPVST_DT = Nothing
        LASTDEPT_CD = Nothing
        LASTLEFTHSP_DT = Nothing
        NATIONALITY_CD = Nothing
        DOMICILE_ADDRESS_CD = Nothing
        DOMICILE_ADDRESS = Nothing
        CONTACT_PATIENT_NM = Nothing
        CONTACT_RELATION = Nothing
        CONTACT_ZIP_CD = Nothing
        CONTACT_TELNUMBER = Nothing
        CONTACT_ADDRESS = Nothing
        NEW_REG_DT = Nothing
        DATA_CAPTURE_DT = Nothing
        LASTUPDUSER_CD = Nothing
        LASTUPD_DT = Nothing
    End Sub
    '
    Public Function Copy() As datQUAVOTEC_BASICINFO_OneRec

        ' Every field is a String, Date or Integer. Dates and integers are copied by value and
        ' strings are immutable, so the returned record can be changed without affecting this one.
        Dim objResult As New datQUAVOTEC_BASICINFO_OneRec
        '--------------------------
        With objResult
            .PATIENT_NO = Me.PATIENT_NO
            .PATIENT_NM = Me.PATIENT_NM
            .PATIENT_KNM = Me.PATIENT_KNM
            .PREVIOUS1_NM = Me.PREVIOUS1_NM
            .PREVIOUS1_KNM = Me.PREVIOUS1_KNM
            .PREVIOUS2_NM = Me.PREVIOUS2_NM
            .PREVIOUS2_KNM = Me.PREVIOUS2_KNM
            .GENDER_CD = Me.GENDER_CD
            .BIRTH_DT = Me.BIRTH_DT
            .BLOODTYPE_CD = Me.BLOODTYPE_CD
            .RH_CD = Me.RH_CD
            .BLOOD_TRAN_CHK = Me.BLOOD_TRAN_CHK
            .RELATION_PATIENT_NO = Me.RELATION_PATIENT_NO
            .SMOKING_CHK = Me.SMOKING_CHK
            .SMOKING_START_AGE = Me.SMOKING_START_AGE
            .SMOKING_END_AGE = Me.SMOKING_END_AGE
            .SMOKING_COUNT = Me.SMOKING_COUNT
            .SMOKING_AGE = Me.SMOKING_AGE
            .DRINKING_CHK = Me.DRINKING_CHK
            .PREGNANCY_CHK = Me.PREGNANCY_CHK
            .PREGNANCY_COUNT = Me.PREGNANCY_COUNT
            .CB_CHK = Me.CB_CHK
            .CB_COUNT = Me.CB_COUNT
            .MENARCHE_AGE = Me.MENARCHE_AGE
            .MENOPAUSE_AGE = Me.MENOPAUSE_AGE
            .REMARKS = Me.REMARKS
            .FIRSTHSPVST_DT = Me.FIRSTHSPVST_DT
            .LASTHSPVST_DT = Me.LASTHSPVST_DT
            .LASTDEPT_CD = Me.LASTDEPT_CD
            .LASTLEFTHSP_DT = Me.LASTLEFTHSP_DT
            .NATIONALITY_CD = Me.NATIONALITY_CD
            .DOMICILE_ADDRESS_CD = Me.DOMICILE_ADDRESS_CD
            .DOMICILE_ADDRESS = Me.DOMICILE_ADDRESS
            .CONTACT_PATIENT_NM = Me.CONTACT_PATIENT_NM
            .CONTACT_RELATION = Me.CONTACT_RELATION
            .CONTACT_ZIP_CD = Me.CONTACT_ZIP_CD
            .CONTACT_TELNUMBER = Me.CONTACT_TELNUMBER
            .CONTACT_ADDRESS = Me.CONTACT_ADDRESS
            .NEW_REG_DT = Me.NEW_REG_DT
            .DATA_CAPTURE_DT = Me.DATA_CAPTURE_DT
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT
        End With

        Return objResult

    End Function

    '
    Public Function InsCopy() As datQUAVOTEC_BASICINFO_InsRec
        '
        Dim objThis As New datQUAVOTEC_BASICINFO_InsRec
        ' objThis starts from InsRec's New, so every Nullable field begins empty. The If blocks
        ' below only ever fill a date and never clear one, which is why skipping an assignment is
        ' enough to leave a date unset.
        With objThis
            .PATIENT_NO = Me.PATIENT_NO                                             '患者番号
            .PATIENT_NM = Me.PATIENT_NM                                             '患者漢字氏名
            .PATIENT_KNM = Me.PATIENT_KNM                                           '患者カナ氏名
            .PREVIOUS1_NM = Me.PREVIOUS1_NM                                         '旧1漢字氏名
            .PREVIOUS1_KNM = Me.PREVIOUS1_KNM                                       '旧1カナ氏名
            .PREVIOUS2_NM = Me.PREVIOUS2_NM                                         '旧2漢字氏名
            .PREVIOUS2_KNM = Me.PREVIOUS2_KNM                                       '旧2カナ氏名
            .GENDER_CD = Me.GENDER_CD                                               '性別
            ' In VB, comparing a Date with Nothing compares it with 0001-01-01 00:00:00. For
            ' BIRTH_DT = 1975-03-10 the test is true and the value is stored, while for a record
            ' straight from New it is false and the insert field stays empty. A date on 0001-01-01
            ' with any non-zero time differs from the default and is copied.
            If Me.BIRTH_DT <> Nothing Then
                .BIRTH_DT = Me.BIRTH_DT                                             '生年月日
            End If
            .BLOODTYPE_CD = Me.BLOODTYPE_CD                                         'ABO式血液型
            .RH_CD = Me.RH_CD                                                       'RH型
            .BLOOD_TRAN_CHK = Me.BLOOD_TRAN_CHK                                     '輸血・同種移植歴
            .RELATION_PATIENT_NO = Me.RELATION_PATIENT_NO                           '親族患者番号
            .SMOKING_CHK = Me.SMOKING_CHK                                           '喫煙
            ' The counts and ages are copied without a check, so a 0 in the source becomes a
            ' Nullable holding 0 and never an empty value.
            .SMOKING_START_AGE = Me.SMOKING_START_AGE                               '喫煙開始年齢
            .SMOKING_END_AGE = Me.SMOKING_END_AGE                                   '喫煙終了年齢
            .SMOKING_COUNT = Me.SMOKING_COUNT                                       '喫煙本数
            .SMOKING_AGE = Me.SMOKING_AGE                                           '喫煙年数
            .DRINKING_CHK = Me.DRINKING_CHK                                         '飲酒
            .PREGNANCY_CHK = Me.PREGNANCY_CHK                                       '妊娠有無
            .PREGNANCY_COUNT = Me.PREGNANCY_COUNT                                   '妊娠回数
            .CB_CHK = Me.CB_CHK                                                     '出産の有無
            .CB_COUNT = Me.CB_COUNT                                                 '出産回数
            .MENARCHE_AGE = Me.MENARCHE_AGE                                         '初経年齢
            .MENOPAUSE_AGE = Me.MENOPAUSE_AGE                                       '閉経年齢
            ' REMARKS and the other strings pass through unchanged, null references included. This
            ' method never turns a null reference into an empty string, nor the reverse.
            .REMARKS = Me.REMARKS                                                   '特記事項
            ' FIRSTHSPVST_DT, LASTHSPVST_DT and LASTLEFTHSP_DT get the same default-date test as
            ' BIRTH_DT, so each stays empty in the result when the source holds the default.
            If Me.FIRSTHSPVST_DT <> Nothing Then
                .FIRSTHSPVST_DT = Me.FIRSTHSPVST_DT                                 '初診日
            End If
            If Me.LASTHSPVST_DT <> Nothing Then
                .LASTHSPVST_DT = Me.LASTHSPVST_DT                                   '前回診療日
            End If
            .LASTDEPT_CD = Me.LASTDEPT_CD                                           '前回診療科
            If Me.LASTLEFTHSP_DT <> Nothing Then
                .LASTLEFTHSP_DT = Me.LASTLEFTHSP_DT                                 '前回退院日
            End If
            .NATIONALITY_CD = Me.NATIONALITY_CD                                     '国籍
            .DOMICILE_ADDRESS_CD = Me.DOMICILE_ADDRESS_CD                           '住所都道府県コード
            .DOMICILE_ADDRESS = Me.DOMICILE_ADDRESS                                 '住所
            .CONTACT_PATIENT_NM = Me.CONTACT_PATIENT_NM                             '連絡先漢字氏名
            .CONTACT_RELATION = Me.CONTACT_RELATION                                 '連絡先続柄
            .CONTACT_ZIP_CD = Me.CONTACT_ZIP_CD                                     '連絡先郵便番号
            .CONTACT_TELNUMBER = Me.CONTACT_TELNUMBER                               '連絡先電話番号
            .CONTACT_ADDRESS = Me.CONTACT_ADDRESS                                   '連絡先住所
            ' NEW_REG_DT and DATA_CAPTURE_DT follow the same rule: a default value leaves them
            ' empty in the insert record.
            If Me.NEW_REG_DT <> Nothing Then
                .NEW_REG_DT = Me.NEW_REG_DT                                         '新規登録日
            End If
            If Me.DATA_CAPTURE_DT <> Nothing Then
                .DATA_CAPTURE_DT = Me.DATA_CAPTURE_DT                               'データ取込日
            End If
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD                                     '最終更新ユーザＩＤ
            ' LASTUPD_DT has no test. A default LASTUPD_DT, such as one left by New, is stored as
            ' a Nullable holding 0001-01-01 00:00:00, so HasValue on the result reads True for it.
            .LASTUPD_DT = Me.LASTUPD_DT                                             '最終更新日時
        End With
        Return objThis
    End Function

End Class

#End Region
