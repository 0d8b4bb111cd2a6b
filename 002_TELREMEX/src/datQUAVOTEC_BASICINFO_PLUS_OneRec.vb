' These routines hold one QUAVOTEC_BASICINFO row for display, carrying the table's columns
' together with extra name fields, and convert it in the same way as datQUAVOTEC_BASICINFO_OneRec.
' Copy duplicates every field, names included, into a new independent instance. InsCopy builds a
' datQUAVOTEC_BASICINFO_InsRec from the column fields alone: strings and integers are copied
' unchanged, and default-valued dates other than LASTUPD_DT become empty Nullables. No state is
' shared between calls, so an InsCopy result is the same whether or not Copy ran first.
Option Explicit On 

#Region "XXX QUAVOTEC_BASICINFO_PLUS 基本情報表示 Record定義"


''' <summary>
''' Display form of the same row: the QUAVOTEC_BASICINFO columns plus the *_NM fields, which hold the
''' display names that go with the code fields. Every field also appears in New and Copy, and
''' the column fields also appear in InsCopy, so a new field must be added in each place.
''' </summary>
Public NotInheritable Class datQUAVOTEC_BASICINFO_PLUS_OneRec
    Public PATIENT_NO As String                           '患者番号
    Public PATIENT_NM As String                           '患者漢字氏名
    Public PATIENT_KNM As String                          '患者カナ氏名
    Public PREVIOUS1_NM As String                         '旧1漢字氏名
    Public PREVIOUS1_KNM As String                        '旧1カナ氏名
    Public PREVIOUS2_NM As String                         '旧2漢字氏名
    Public PREVIOUS2_KNM As String                        '旧2カナ氏名
    Public GENDER_CD As String                            '性別
    ''' <summary>
    ''' As in the plain record, a Date cannot be empty, and InsCopy reads the default as unset.
    ''' BIRTH_DT = 0001-01-01 00:00:00 reaches the insert record as no value, while 1990-07-15 is
    ''' copied as it is.
    ''' </summary>
    Public BIRTH_DT As Date                               '生年月日
    Public BLOODTYPE_CD As String                         'ABO式血液型
    Public RH_CD As String                                'RH型
    Public BLOOD_TRAN_CHK As String                       '輸血・同種移植歴
    Public RELATION_PATIENT_NO As String                  '親族患者番号
    Public SMOKING_CHK As String                          '喫煙
    ''' <summary>
    ''' These integers start at 0, and InsCopy copies 0 into the insert record as a held value.
    ''' There, an unset count and a real zero look the same.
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
    ''' LASTUPD_DT is the one Date that InsCopy copies without the default-date test.
    ''' </summary>
    Public LASTUPD_DT As Date                             '最終更新日時
    ''' <summary>
    ''' These *_NM fields have no counterpart in datQUAVOTEC_BASICINFO_InsRec, so InsCopy leaves them
    ''' behind. They live only in this record and its Copy.
    ''' </summary>
    Public GENDER_NM As String
    ''' <summary>
    ''' Nothing in this class fills this or any other name field from its code field, or checks one
    ''' against the other. Changing BLOODTYPE_CD, GENDER_CD or any other code therefore leaves the
    ''' matching name as it was.
    ''' </summary>
    Public BLOODTYPE_NM As String
    Public RH_NM As String
    Public BLOOD_TRAN_CHK_NM As String
    Public SMOKING_CHK_NM As String
    Public DRINKING_CHK_NM As String
    Public PREGNANCY_CHK_NM As String
    Public CB_CHK_NM As String
    Public LASTDEPT_NM As String
    Public NATIONALITY_NM As String
    Public DOMICILE_PREFECTURE_NM As String
    Public CONTACT_RELATION_NM As String       '連絡先続柄
    '
    Public Sub New()
        ' Strings go to a null reference, dates to the default date and integers to 0, which are
        ' the values a new instance already has. InsCopy later treats those default dates as
        ' unset.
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
        ' The name fields start as null references like the other strings. InsCopy never passes
        ' them on, so their value matters only to Copy and to code reading this record.
        GENDER_NM = Nothing
        BLOODTYPE_NM = Nothing
        RH_NM = Nothing
        BLOOD_TRAN_CHK_NM = Nothing
        SMOKING_CHK_NM = Nothing
        DRINKING_CHK_NM = Nothing
        PREGNANCY_CHK_NM = Nothing
        CB_CHK_NM = Nothing
        LASTDEPT_NM = Nothing
        NATIONALITY_NM = Nothing
        DOMICILE_PREFECTURE_NM = Nothing
        CONTACT_RELATION_NM = Nothing
    End Sub
    '
    Public Function Copy() As datQUAVOTEC_BASICINFO_PLUS_OneRec

        ' Columns and names are copied alike. Because every field is a String, Date or Integer,
        ' the result is independent of this record. A name field missing from this list would come
        ' back as Nothing in the copy.
        Dim objResult As New datQUAVOTEC_BASICINFO_PLUS_OneRec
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
            ' The names are copied here but not in InsCopy, so a copy keeps display data that any
            ' insert record built from it drops.
            .GENDER_NM = Me.GENDER_NM
            .BLOODTYPE_NM = Me.BLOODTYPE_NM
            .RH_NM = Me.RH_NM
            .BLOOD_TRAN_CHK_NM = Me.BLOOD_TRAN_CHK_NM
            .SMOKING_CHK_NM = Me.SMOKING_CHK_NM
            .DRINKING_CHK_NM = Me.DRINKING_CHK_NM
            .PREGNANCY_CHK_NM = Me.PREGNANCY_CHK_NM
            .CB_CHK_NM = Me.CB_CHK_NM
            .LASTDEPT_NM = Me.LASTDEPT_NM
            .NATIONALITY_NM = Me.NATIONALITY_NM
            .DOMICILE_PREFECTURE_NM = Me.DOMICILE_PREFECTURE_NM
            .CONTACT_RELATION_NM = Me.CONTACT_RELATION_NM
        End With

        Return objResult

    End Function

    '
    Public Function InsCopy() As datQUAVOTEC_BASICINFO_InsRec
        '
        Dim objThis As New datQUAVOTEC_BASICINFO_InsRec
        ' objThis starts with every Nullable empty, and the date tests below only fill values, so
        ' a skipped date stays empty. No name field is read here, so the names have no effect on
        ' the result.
        With objThis
            .PATIENT_NO = Me.PATIENT_NO                                             '患者番号
            .PATIENT_NM = Me.PATIENT_NM                                             '患者漢字氏名
            .PATIENT_KNM = Me.PATIENT_KNM                                           '患者カナ氏名
            .PREVIOUS1_NM = Me.PREVIOUS1_NM                                         '旧1漢字氏名
            .PREVIOUS1_KNM = Me.PREVIOUS1_KNM                                       '旧1カナ氏名
            .PREVIOUS2_NM = Me.PREVIOUS2_NM                                         '旧2漢字氏名
            .PREVIOUS2_KNM = Me.PREVIOUS2_KNM                                       '旧2カナ氏名
            .GENDER_CD = Me.GENDER_CD                                               '性別
            ' Comparing a Date with Nothing in VB tests it against 0001-01-01 00:00:00. For a
            ' record fresh from New the test fails and the insert BIRTH_DT stays empty; for
            ' 1990-07-15 it passes and the date is stored.
            If Me.BIRTH_DT <> Nothing Then
                .BIRTH_DT = Me.BIRTH_DT                                             '生年月日
            End If
            .BLOODTYPE_CD = Me.BLOODTYPE_CD                                         'ABO式血液型
            .RH_CD = Me.RH_CD                                                       'RH型
            .BLOOD_TRAN_CHK = Me.BLOOD_TRAN_CHK                                     '輸血・同種移植歴
            .RELATION_PATIENT_NO = Me.RELATION_PATIENT_NO                           '親族患者番号
            .SMOKING_CHK = Me.SMOKING_CHK                                           '喫煙
            ' Counts and ages are copied unchecked, so a source 0 becomes a Nullable holding 0.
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
            ' Strings, REMARKS included, pass through unchanged, and a null reference stays null.
            .REMARKS = Me.REMARKS                                                   '特記事項
            ' The three visit and discharge dates use the same default-date test as BIRTH_DT.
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
            ' NEW_REG_DT and DATA_CAPTURE_DT are also left empty in the result when the source
            ' holds the default date.
            If Me.NEW_REG_DT <> Nothing Then
                .NEW_REG_DT = Me.NEW_REG_DT                                         '新規登録日
            End If
            If Me.DATA_CAPTURE_DT <> Nothing Then
                .DATA_CAPTURE_DT = Me.DATA_CAPTURE_DT                               'データ取込日
            End If
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD                                     '最終更新ユーザＩＤ
            ' LASTUPD_DT is assigned without a test, so a default value arrives as a Nullable
            ' holding 0001-01-01 00:00:00 with HasValue = True.
            .LASTUPD_DT = Me.LASTUPD_DT                                             '最終更新日時
        End With
        ' This gives the same column-for-column result as datQUAVOTEC_BASICINFO_OneRec.InsCopy.
        ' Neither method calls the other, so a change to one mapping does not carry over to the
        ' other.
        Return objThis
    End Function

End Class

#End Region
