#Region "※ 日本語テーブル名　："
'                （注釈）
'                　テーブル日本語名は「YY_XX_ZZZZ_テーブル日本語名」
'
#End Region

#Region "XXX QUAVOTEC_BASICINFO 基本情報 Record定義"

''' <summary>
''' Insert form of an QUAVOTEC_BASICINFO row. Dates and integers are Nullable, so a column can be
''' left with no value at all, which the plain records cannot express. The InsCopy methods of
''' datQUAVOTEC_BASICINFO_OneRec and datQUAVOTEC_BASICINFO_PLUS_OneRec fill it. A new column must be added
''' to New and Copy here as well as to those methods.
''' </summary>
Public NotInheritable Class datQUAVOTEC_BASICINFO_InsRec
    ''' <summary>
    ''' String fields are copied as they stand by both InsCopy methods, so a null reference or an
    ''' empty string in the source record arrives here unchanged; this record adds no string
    ''' handling of its own.
    ''' </summary>
    Public PATIENT_NO As String                           '患者番号
    Public PATIENT_NM As String                           '患者漢字氏名
    Public PATIENT_KNM As String
    Public PREVIOUS1_NM As String                         '旧1漢字氏名
    Public PREVIOUS1_KNM As String                        '旧1カナ氏名
    Public PREVIOUS2_NM As String                         '旧2漢字氏名
    Public PREVIOUS2_KNM As String                        '旧2カナ氏名
    Public GENDER_CD As String                            '性別
    ''' <summary>
    ''' BIRTH_DT is left without a value by InsCopy when the source date equals the Date default, as
    ''' are FIRSTHSPVST_DT, LASTHSPVST_DT, LASTLEFTHSP_DT, NEW_REG_DT and DATA_CAPTURE_DT. A source
    ''' BIRTH_DT of 0001-01-01 00:00:00 therefore reads HasValue = False here, while 1980-05-01 is
    ''' stored as given.
    ''' </summary>
    Public BIRTH_DT As Nullable(Of Date)                  '生年月日
    Public BLOODTYPE_CD As String                         'ABO式血液型
    Public RH_CD As String                                'RH型
    Public BLOOD_TRAN_CHK As String                       '輸血・同種移植歴
    Public RELATION_PATIENT_NO As String                  '親族患者番号
    Public SMOKING_CHK As String                          '喫煙
    ''' <summary>
    ''' The Nullable integers never come out empty from InsCopy, which assigns them without a check.
    ''' A source SMOKING_START_AGE of 0 arrives as a Nullable holding 0, so when filled by InsCopy
    ''' each of these reports HasValue = True, and an unset source shows as 0.
    ''' </summary>
    Public SMOKING_START_AGE As Nullable(Of Integer)      '喫煙開始年齢
    Public SMOKING_END_AGE As Nullable(Of Integer)        '喫煙終了年齢
    Public SMOKING_COUNT As Nullable(Of Integer)          '喫煙本数
    Public SMOKING_AGE As Nullable(Of Integer)            '喫煙年数
    Public DRINKING_CHK As String                         '飲酒
    Public PREGNANCY_CHK As String                        '妊娠有無
    Public PREGNANCY_COUNT As Nullable(Of Integer)        '妊娠回数
    Public CB_CHK As String                               '出産の有無
    Public CB_COUNT As Nullable(Of Integer)               '出産回数
    Public MENARCHE_AGE As Nullable(Of Integer)           '初経年齢
    Public MENOPAUSE_AGE As Nullable(Of Integer)          '閉経年齢
    Public REMARKS As String                              '特記事項
    Public FIRSTHSPVST_DT As Nullable(Of Date)            '初診日
    Public LASTHSPVST_DT As Nullable(Of Date)             '前回診療日
    Public LASTDEPT_CD As String                          '前回診療科
    Public LASTLEFTHSP_DT As Nullable(Of Date)            '前回退院日
    Public NATIONALITY_CD As String                       '国籍
    Public DOMICILE_ADDRESS_CD As String                  '住所都道府県コード
    Public DOMICILE_ADDRESS As String                     '住所
    Public CONTACT_PATIENT_NM As String                   '連絡先漢字氏名
    Public CONTACT_RELATION As String                     '連絡先続柄
    Public CONTACT_ZIP_CD As String                       '連絡先郵便番号
    Public CONTACT_TELNUMBER As String                    '連絡先電話番号
    Public CONTACT_ADDRESS As String                      '連絡先住所
    Public NEW_REG_DT As Nullable(Of Date)                '新規登録日
    Public DATA_CAPTURE_DT As Nullable(Of Date)           'データ取込日
    Public LASTUPDUSER_CD As String                       '最終更新ユーザＩＤ
    ''' <summary>
    ''' InsCopy assigns LASTUPD_DT without the default-date test the other dates get. A source that
    ''' never set it yields a Nullable holding 0001-01-01 00:00:00 rather than an empty value.
    ''' </summary>
    Public LASTUPD_DT As Nullable(Of Date)                '最終更新日時
    '
    Public Sub New()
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
        SMOKING_START_AGE = Nothing
        SMOKING_END_AGE = Nothing
        SMOKING_COUNT = Nothing
        SMOKING_AGE = Nothing
        DRINKING_CHK = Nothing
        PREGNANCY_CHK = Nothing
        PREGNANCY_COUNT = Nothing
        CB_CHK = Nothing
        CB_COUNT = Nothing
        MENARCHE_AGE = Nothing
        MENOPAUSE_AGE = Nothing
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

    ''' <summary>
    ''' This copies field by field into a fresh instance. Nullable fields are structures and are
    ''' copied by value, and strings are immutable, so changing a field of the result never alters
    ''' this record. A field left out of the list would come back in its New state, Nothing.
    ''' </summary>
    Public Function Copy() As datQUAVOTEC_BASICINFO_InsRec
        '
        Dim objResult As New datQUAVOTEC_BASICINFO_InsRec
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
            ' A Nullable assigned from a Nullable keeps its HasValue state, so an empty BIRTH_DT
            ' stays empty in the copy instead of turning into the default date.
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

End Class

#End Region
