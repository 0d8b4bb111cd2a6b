''' <summary>
''' QUAVOTEC_BASICINFO 테이블 읽을 내용을 클래스 화
''' </summary>
Public Class clsRALMEVO_QUAVOTEC_BASICINFO
    Implements IDisposable, ICloneable

    ''' <summary>
    ''' Tracks whether Dispose(Boolean) has already run for this instance. Once it is True, later
    ''' Dispose calls skip the block that resets the properties. Clone copies this flag along with
    ''' the properties.
    ''' </summary>
    Private disposedValue As Boolean

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Guard for repeated disposal. On the second and later calls nothing is reset; only the
        ' flag is assigned again.
        If Not Me.disposedValue Then
            ' The class declares no finalizer, so disposing is True on the path through the public
            ' Dispose. It is False only if a derived type passes False. In that case the
            ' properties keep their current values.
            If disposing Then
                ' Properties are set to Nothing here, not String.Empty as clear does. After
                ' Dispose, reads return Nothing, and the property accessors throw no
                ' ObjectDisposedException. Code that touches a disposed instance must therefore
                ' expect Nothing, e.g. PATIENT_NO.Length would throw NullReferenceException.
                Me.PATIENT_NO = Nothing
                Me.PATIENT_NM = Nothing
                Me.PATIENT_KNM = Nothing
                Me.PREVIOUS1_NM = Nothing
                Me.PREVIOUS1_KNM = Nothing
                Me.PREVIOUS2_NM = Nothing
                Me.PREVIOUS2_KNM = Nothing
                Me.GENDER_CD = Nothing
                Me.BIRTH_DT = Nothing
                Me.BLOODTYPE_CD = Nothing
                Me.RH_CD = Nothing
                Me.BLOOD_TRAN_CHK = Nothing
                Me.RELATION_PATIENT_NO = Nothing
                Me.SMOKING_CHK = Nothing
                Me.SMOKING_START_AGE = Nothing
                Me.SMOKING_END_AGE = Nothing
                Me.SMOKING_COUNT = Nothing
                Me.SMOKING_AGE = Nothing
                Me.DRINKING_CHK = Nothing
                Me.PREGNANCY_CHK = Nothing
                Me.PREGNANCY_COUNT = Nothing
                Me.CB_CHK = Nothing
                Me.CB_COUNT = Nothing
                Me.MENARCHE_AGE = Nothing
                Me.MENOPAUSE_AGE = Nothing
                Me.REMARKS = Nothing
                Me.FIRSTHSPVST_DT = Nothing
                Me.LASTHSPVST_DT = Nothing
                Me.LASTDEPT_CD = Nothing
                Me.LASTLEFTHSP_DT = Nothing
                Me.NATIONALITY_CD = Nothing
                Me.DOMICILE_ADDRESS_CD = Nothing
                Me.DOMICILE_ADDRESS = Nothing
                Me.CONTACT_PATIENT_NM = Nothing
                Me.CONTACT_RELATION = Nothing
                Me.CONTACT_ZIP_CD = Nothing
                Me.CONTACT_TELNUMBER = Nothing
                Me.CONTACT_ADDRESS = Nothing

            End If
        End If
        ' The flag is set outside both If blocks. A call with disposing:=False still marks the
        ' instance disposed, so a later public Dispose will not reset the properties.
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Public entry point that a Using block calls on exit. Calling it more than once is allowed
    ''' because of the disposedValue guard.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(disposing:=True)
        ' Tells the runtime not to run a finalizer for this object. This class declares none, so
        ' the call matters only for derived types that add one.
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' 환자번호
    ''' </summary>
    Public Property PATIENT_NO As String
    ''' <summary>
    ''' 환자성명
    ''' </summary>
    Public Property PATIENT_NM As String
    ''' <summary>
    ''' 환자성명약어
    ''' </summary>
    Public Property PATIENT_KNM As String
    ''' <summary>
    ''' 이전명1
    ''' </summary>
    Public Property PREVIOUS1_NM As String
    ''' <summary>
    ''' 이전명1약어
    ''' </summary>
    Public Property PREVIOUS1_KNM As String
    ''' <summary>
    ''' 이전명2
    ''' </summary>
    Public Property PREVIOUS2_NM As String
    ''' <summary>
    ''' 이전명2약어
    ''' </summary>
    Public Property PREVIOUS2_KNM As String
    ''' <summary>
    ''' 성별코드
    ''' </summary>
    Public Property GENDER_CD As String
    ''' <summary>
    ''' 환자생년월일
    ''' </summary>
    Public Property BIRTH_DT As String
    ''' <summary>
    ''' 혈액형코드(A,B,O,AB)
    ''' </summary>
    Public Property BLOODTYPE_CD As String
    ''' <summary>
    ''' 혈액형코드(음성,양성)
    ''' </summary>
    Public Property RH_CD As String
    ''' <summary>
    ''' 수혈과거력
    ''' </summary>
    Public Property BLOOD_TRAN_CHK As String
    ''' <summary>
    ''' 관련환자번호
    ''' </summary>
    Public Property RELATION_PATIENT_NO As String
    ''' <summary>
    ''' 흡연과거력
    ''' </summary>
    Public Property SMOKING_CHK As String
    ''' <summary>
    ''' 흡연시작연령
    ''' </summary>
    Public Property SMOKING_START_AGE As String
    ''' <summary>
    ''' 흡연종료연령
    ''' </summary>
    Public Property SMOKING_END_AGE As String
    ''' <summary>
    ''' 흡연량
    ''' </summary>
    Public Property SMOKING_COUNT As String
    ''' <summary>
    ''' 흡연연령
    ''' </summary>
    Public Property SMOKING_AGE As String
    ''' <summary>
    ''' 음주습관
    ''' </summary>
    Public Property DRINKING_CHK As String

    ''' <summary>
    ''' 임신여부
    ''' </summary>
    Public Property PREGNANCY_CHK As String
    ''' <summary>
    ''' 임신회수
    ''' </summary>
    Public Property PREGNANCY_COUNT As String
    ''' <summary>
    ''' 출산여부
    ''' </summary>
    Public Property CB_CHK As String
    ''' <summary>
    ''' 출산횟수
    ''' </summary>
    Public Property CB_COUNT As String
    ''' <summary>
    ''' 월경시작연령
    ''' </summary>
    Public Property MENARCHE_AGE As String
    ''' <summary>
    ''' 폐경연령
    ''' </summary>
    Public Property MENOPAUSE_AGE As String
    ''' <summary>
    ''' 비고
    ''' </summary>
    Public Property REMARKS As String
    ''' <summary>
    ''' 최초진료일시
    ''' </summary>
    Public Property FIRSTHSPVST_DT As String
    ''' <summary>
    ''' 최종진료일시
    ''' </summary>
    Public Property LASTHSPVST_DT As String
    ''' <summary>
    ''' 최종진료과
    ''' </summary>
    Public Property LASTDEPT_CD As String
    ''' <summary>
    ''' 최종퇴원일시
    ''' </summary>
    Public Property LASTLEFTHSP_DT As String
    ''' <summary>
    ''' 국적코드
    ''' </summary>
    Public Property NATIONALITY_CD As String
    ''' <summary>
    ''' 본적주소코드
    ''' </summary>
    Public Property DOMICILE_ADDRESS_CD As String
    ''' <summary>
    ''' 본적주소
    ''' </summary>
    Public Property DOMICILE_ADDRESS As String
    ''' <summary>
    ''' 비상연락환자성명
    ''' </summary>
    Public Property CONTACT_PATIENT_NM As String
    ''' <summary>
    ''' 비상환자관계
    ''' </summary>
    Public Property CONTACT_RELATION As String
    ''' <summary>
    ''' 비상환자우편번호
    ''' </summary>
    Public Property CONTACT_ZIP_CD As String
    ''' <summary>
    ''' 비상환자전화번호
    ''' </summary>
    Public Property CONTACT_TELNUMBER As String
    ''' <summary>
    ''' 비상환자주소
    ''' </summary>
    Public Property CONTACT_ADDRESS As String


    ''' <summary>
    ''' Initialising through clear means no property starts as Nothing. For example, New
    ''' clsRALMEVO_QUAVOTEC_BASICINFO().PATIENT_NO.Length is 0 rather than an exception.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.clear()
    End Sub

    ''' <summary>
    ''' Can be called again to reuse one instance for another record. It does not reset
    ''' disposedValue, so a disposed instance that is cleared holds empty strings, and a further
    ''' Dispose will not set them back to Nothing.
    ''' </summary>
    Public Sub clear()
        ' clear or set to empty string all properties of the instance
        Me.PATIENT_NO = String.Empty
        ' This list follows the same order as the property declarations and the list in Dispose. A
        ' new property has to be added in all three places, or it starts as Nothing and survives
        ' Dispose.
        Me.PATIENT_NM = String.Empty
        Me.PATIENT_KNM = String.Empty
        Me.PREVIOUS1_NM = String.Empty
        Me.PREVIOUS1_KNM = String.Empty
        Me.PREVIOUS2_NM = String.Empty
        Me.PREVIOUS2_KNM = String.Empty
        Me.GENDER_CD = String.Empty
        Me.BIRTH_DT = String.Empty
        Me.BLOODTYPE_CD = String.Empty
        Me.RH_CD = String.Empty
        Me.BLOOD_TRAN_CHK = String.Empty
        Me.RELATION_PATIENT_NO = String.Empty
        Me.SMOKING_CHK = String.Empty
        Me.SMOKING_START_AGE = String.Empty
        Me.SMOKING_END_AGE = String.Empty
        Me.SMOKING_COUNT = String.Empty
        Me.SMOKING_AGE = String.Empty
        Me.DRINKING_CHK = String.Empty
        Me.PREGNANCY_CHK = String.Empty
        Me.PREGNANCY_COUNT = String.Empty
        Me.CB_CHK = String.Empty
        Me.CB_COUNT = String.Empty
        Me.MENARCHE_AGE = String.Empty
        Me.MENOPAUSE_AGE = String.Empty
        Me.REMARKS = String.Empty
        Me.FIRSTHSPVST_DT = String.Empty
        Me.LASTHSPVST_DT = String.Empty
        Me.LASTDEPT_CD = String.Empty
        Me.LASTLEFTHSP_DT = String.Empty
        Me.NATIONALITY_CD = String.Empty
        Me.DOMICILE_ADDRESS_CD = String.Empty
        Me.DOMICILE_ADDRESS = String.Empty
        Me.CONTACT_PATIENT_NM = String.Empty
        Me.CONTACT_RELATION = String.Empty
        Me.CONTACT_ZIP_CD = String.Empty
        Me.CONTACT_TELNUMBER = String.Empty
        Me.CONTACT_ADDRESS = String.Empty
    End Sub

    ''' <summary>
    ''' Returns Object, so callers need a cast, e.g. DirectCast(src.Clone(),
    ''' clsRALMEVO_QUAVOTEC_BASICINFO).
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone
        ' Shallow copy of every field, including disposedValue. Every property is an immutable
        ' String, so assigning a new value to one of the clone's properties, e.g. PATIENT_NM,
        ' leaves the source unchanged. Cloning a disposed instance yields a copy already marked
        ' disposed, whose own Dispose will not reset its properties.
        Return Me.MemberwiseClone
    End Function


End Class
