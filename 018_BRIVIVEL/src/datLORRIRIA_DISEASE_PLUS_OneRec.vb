' Holds one disease record as a flat set of public fields: identifying numbers, flags, dates,
' classification codes and audit columns, followed by a block of names and display strings. Copy
' builds a new instance of the same class and carries over every field. OrgCopy projects the
' record onto a datLORRIRIA_DISEASE_OneRec and carries over only the fields up to LASTUPD_DT,
' leaving the name and display block behind. Both methods only read this instance. Every field is
' a value type or an immutable String, so later edits to a result never show up in the source.
Imports System.Data.OleDb
''' <summary>
''' No subclass can add fields, so Copy and OrgCopy cover the whole record. A new field declared
''' here must also be assigned in Copy, and in OrgCopy when it belongs to the first block, or it
''' silently drops out of copies.
''' </summary>
Public NotInheritable Class datLORRIRIA_DISEASE_PLUS_OneRec
    Public PATIENT_NO As String = Nothing
    ''' <summary>
    ''' Assigning Nothing to a non-nullable Integer stores 0. This and the other Integer flags and
    ''' numbers therefore start at 0, and an unset value cannot be told apart from a real 0.
    ''' </summary>
    Public HSP_HISTORY_NO As Integer = Nothing
    Public CH_NO As Integer = Nothing
    Public DISEASE_SERIAL_NO As Integer = Nothing
    Public HSP_CHANCE_DISEASE_FLG As Integer = Nothing
    Public DISEASE_MED_RES_FLG1 As Integer = Nothing
    Public DISEASE_MED_RES_FLG2 As Integer = Nothing
    Public DEATH_DISEASE_FLG As Integer = Nothing
    Public DISEASE_DIV As String = Nothing
    Public DISEASE As String = Nothing
    ''' <summary>
    ''' Nothing on a Date gives DateTime.MinValue, not a null. Code reading these date fields has to
    ''' treat that minimum value as "no date" itself.
    ''' </summary>
    Public DIAGNOSIS_DT As Date = Nothing
    Public ONSET_DT As Date = Nothing
    Public END_DT As Date = Nothing
    Public ICD10_CD As String = Nothing
    Public DISEASE_OUTCOME_CD As String = Nothing
    Public PLURAL_GRP_CD As String = Nothing
    Public REMARKS1 As String = Nothing
    Public REMARKS2 As String = Nothing
    Public HSP_DISEASE_CD As String = Nothing
    Public ICD9_CD As String = Nothing
    Public CAUSE_GRP_CD As String = Nothing
    Public DEATH_CAUSE_FLG As Integer = Nothing
    Public SPECIMEN_NO As String = Nothing
    Public ICDO_FORM_CD As String = Nothing
    Public ICDO_FORM_6DIGS_CD As String = Nothing
    Public L_GRP_CD As String = Nothing
    Public M_GRP_CD As String = Nothing
    Public S_GRP_CD As String = Nothing
    Public GRP300_CD As String = Nothing
    Public A_GRP_CD As String = Nothing
    Public B_GRP_CD As String = Nothing
    Public C_GRP_CD As String = Nothing
    Public DEATH_GRP_CD As String = Nothing
    Public CAUSE_L_GRP_CD As String = Nothing
    Public CAUSE_DEATH_GRP_CD As String = Nothing
    Public CAUSE_4GRP_PTN As String = Nothing
    Public CAUSE_4DIGS_CD As String = Nothing
    Public ICD9_L_GRP_CD As String = Nothing
    Public ICD9_M_GRP_CD As String = Nothing
    Public ICD9_ASST_GRP1_CD As String = Nothing
    Public ICD9_ASST_GRP2_CD As String = Nothing
    Public ICD9_ASST_GRP3_CD As String = Nothing
    Public DISEASE_MNG_DIV As String = Nothing
    Public DISEASE_MNG_NO As Integer = Nothing
    Public HSP_DISEASE_FLG As Integer = Nothing
    Public AFTER_HSP_DISEASE_FLG As Integer = Nothing
    Public CNR_REG_STATUS_CD As String = Nothing
    Public CNR_REG_EXTRACT_DT As Date = Nothing
    Public ICDO_MNG_DIV As String = Nothing
    Public ICDO_MNG_NO As Integer = Nothing
    Public ICDO_FORM_NM As String = Nothing
    Public DIRECT_DEATH_DISEASE_FLG As Integer = Nothing
    Public DIRECT_DEATH_CAUSE_FLG_V3 As Integer = Nothing
    Public CAUSE_GRP_NM As String = Nothing
    Public CAUSE_4GRP_NM As String = Nothing
    Public DATA_CAPTURE_DT As Date = Nothing
    Public NEW_REG_DT As Date = Nothing
    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing
    ''' <summary>
    ''' From here to the end of the field list, the fields hold names, display orders, fixed codes
    ''' and display strings. OrgCopy copies none of them; only Copy does.
    ''' </summary>
    Public DISEASE_DIV_NM As String = Nothing
    Public DISEASE_DIV_RNM As String = Nothing
    Public DISEASE_DIV_FIXED_CD As String = Nothing
    ''' <summary>
    ''' This is the only nullable field in the class. Unlike the Integer fields above, it starts as
    ''' a real null, and HasValue distinguishes unset from 0.
    ''' </summary>
    Public DISEASE_DIV_DSPORDER As Integer? = Nothing
    Public DISEASE_OUTCOME_NM As String = Nothing
    Public DISEASE_OUTCOME_RNM As String = Nothing
    Public DISEASE_OUTCOME_FIXED_CD As String = Nothing
    Public CAUSE_L_GRP_NM As String = Nothing
    Public CNR_REG_STATUS_NM As String = Nothing
    Public CNR_REG_STATUS_RNM As String = Nothing
    Public CNR_REG_STATUS_FIXED_CD As String = Nothing
    ''' <summary>
    ''' These are String counterparts of the Integer flags above, one per flag, with the same name
    ''' plus _DSP. Nothing in this class fills them from the flags, so they stay Nothing until a
    ''' caller sets them.
    ''' </summary>
    Public HSP_CHANCE_DISEASE_FLG_DSP As String = Nothing
    Public DISEASE_MED_RES_FLG1_DSP As String = Nothing
    Public DISEASE_MED_RES_FLG2_DSP As String = Nothing
    Public DEATH_DISEASE_FLG_DSP As String = Nothing
    Public DEATH_CAUSE_FLG_DSP As String = Nothing
    Public HSP_DISEASE_FLG_DSP As String = Nothing
    Public AFTER_HSP_DISEASE_FLG_DSP As String = Nothing
    Public DIRECT_DEATH_DISEASE_FLG_DSP As String = Nothing
    Public DIRECT_DEATH_CAUSE_FLG_V3_DSP As String = Nothing

    ''' <summary>オブジェクトを複製します</summary>
    ''' <returns>コピーで作成されたオブジェクト</returns>
    Public Function Copy() As datLORRIRIA_DISEASE_PLUS_OneRec
        ' Returns a new, independent instance and leaves the source untouched.
        Dim ret As New datLORRIRIA_DISEASE_PLUS_OneRec
        ' Fields are assigned one by one in declaration order, and all 79 are covered, so the
        ' result matches the source field for field. For example, a record with CH_NO 3 and
        ' DISEASE_DIV_DSPORDER Nothing yields a copy with CH_NO 3 and a still-null
        ' DISEASE_DIV_DSPORDER.
        With ret
            .PATIENT_NO = PATIENT_NO
            .HSP_HISTORY_NO = HSP_HISTORY_NO
            .CH_NO = CH_NO
            .DISEASE_SERIAL_NO = DISEASE_SERIAL_NO
            .HSP_CHANCE_DISEASE_FLG = HSP_CHANCE_DISEASE_FLG
            .DISEASE_MED_RES_FLG1 = DISEASE_MED_RES_FLG1
            .DISEASE_MED_RES_FLG2 = DISEASE_MED_RES_FLG2
            .DEATH_DISEASE_FLG = DEATH_DISEASE_FLG
            .DISEASE_DIV = DISEASE_DIV
            .DISEASE = DISEASE
            .DIAGNOSIS_DT = DIAGNOSIS_DT
            .ONSET_DT = ONSET_DT
            .END_DT = END_DT
            .ICD10_CD = ICD10_CD
            .DISEASE_OUTCOME_CD = DISEASE_OUTCOME_CD
            .PLURAL_GRP_CD = PLURAL_GRP_CD
            .REMARKS1 = REMARKS1
            .REMARKS2 = REMARKS2
            .HSP_DISEASE_CD = HSP_DISEASE_CD
            .ICD9_CD = ICD9_CD
            .CAUSE_GRP_CD = CAUSE_GRP_CD
            .DEATH_CAUSE_FLG = DEATH_CAUSE_FLG
            .SPECIMEN_NO = SPECIMEN_NO
            .ICDO_FORM_CD = ICDO_FORM_CD
            .ICDO_FORM_6DIGS_CD = ICDO_FORM_6DIGS_CD
            .L_GRP_CD = L_GRP_CD
            .M_GRP_CD = M_GRP_CD
            .S_GRP_CD = S_GRP_CD
            .GRP300_CD = GRP300_CD
            .A_GRP_CD = A_GRP_CD
            .B_GRP_CD = B_GRP_CD
            .C_GRP_CD = C_GRP_CD
            .DEATH_GRP_CD = DEATH_GRP_CD
            .CAUSE_L_GRP_CD = CAUSE_L_GRP_CD
            .CAUSE_DEATH_GRP_CD = CAUSE_DEATH_GRP_CD
            .CAUSE_4GRP_PTN = CAUSE_4GRP_PTN
            .CAUSE_4DIGS_CD = CAUSE_4DIGS_CD
            .ICD9_L_GRP_CD = ICD9_L_GRP_CD
            .ICD9_M_GRP_CD = ICD9_M_GRP_CD
            .ICD9_ASST_GRP1_CD = ICD9_ASST_GRP1_CD
            .ICD9_ASST_GRP2_CD = ICD9_ASST_GRP2_CD
            .ICD9_ASST_GRP3_CD = ICD9_ASST_GRP3_CD
            .DISEASE_MNG_DIV = DISEASE_MNG_DIV
            .DISEASE_MNG_NO = DISEASE_MNG_NO
            .HSP_DISEASE_FLG = HSP_DISEASE_FLG
            .AFTER_HSP_DISEASE_FLG = AFTER_HSP_DISEASE_FLG
            .CNR_REG_STATUS_CD = CNR_REG_STATUS_CD
            .CNR_REG_EXTRACT_DT = CNR_REG_EXTRACT_DT
            .ICDO_MNG_DIV = ICDO_MNG_DIV
            .ICDO_MNG_NO = ICDO_MNG_NO
            .ICDO_FORM_NM = ICDO_FORM_NM
            .DIRECT_DEATH_DISEASE_FLG = DIRECT_DEATH_DISEASE_FLG
            .DIRECT_DEATH_CAUSE_FLG_V3 = DIRECT_DEATH_CAUSE_FLG_V3
            .CAUSE_GRP_NM = CAUSE_GRP_NM
            .CAUSE_4GRP_NM = CAUSE_4GRP_NM
            .DATA_CAPTURE_DT = DATA_CAPTURE_DT
            .NEW_REG_DT = NEW_REG_DT
            .LASTUPDUSER_CD = LASTUPDUSER_CD
            .LASTUPD_DT = LASTUPD_DT
            .DISEASE_DIV_NM = DISEASE_DIV_NM
            .DISEASE_DIV_RNM = DISEASE_DIV_RNM
            .DISEASE_DIV_FIXED_CD = DISEASE_DIV_FIXED_CD
            ' Copying a nullable keeps both the value and the null state, so an unset display
            ' order stays unset in the copy.
            .DISEASE_DIV_DSPORDER = DISEASE_DIV_DSPORDER
            .DISEASE_OUTCOME_NM = DISEASE_OUTCOME_NM
            .DISEASE_OUTCOME_RNM = DISEASE_OUTCOME_RNM
            .DISEASE_OUTCOME_FIXED_CD = DISEASE_OUTCOME_FIXED_CD
            .CAUSE_L_GRP_NM = CAUSE_L_GRP_NM
            .CNR_REG_STATUS_NM = CNR_REG_STATUS_NM
            .CNR_REG_STATUS_RNM = CNR_REG_STATUS_RNM
            .CNR_REG_STATUS_FIXED_CD = CNR_REG_STATUS_FIXED_CD
            .HSP_CHANCE_DISEASE_FLG_DSP = HSP_CHANCE_DISEASE_FLG_DSP
            .DISEASE_MED_RES_FLG1_DSP = DISEASE_MED_RES_FLG1_DSP
            .DISEASE_MED_RES_FLG2_DSP = DISEASE_MED_RES_FLG2_DSP
            .DEATH_DISEASE_FLG_DSP = DEATH_DISEASE_FLG_DSP
            .DEATH_CAUSE_FLG_DSP = DEATH_CAUSE_FLG_DSP
            .HSP_DISEASE_FLG_DSP = HSP_DISEASE_FLG_DSP
            .AFTER_HSP_DISEASE_FLG_DSP = AFTER_HSP_DISEASE_FLG_DSP
            .DIRECT_DEATH_DISEASE_FLG_DSP = DIRECT_DEATH_DISEASE_FLG_DSP
            .DIRECT_DEATH_CAUSE_FLG_V3_DSP = DIRECT_DEATH_CAUSE_FLG_V3_DSP
        End With
        ' The caller owns the returned object. Its fields are value types or immutable strings, so
        ' reassigning a field on it never changes this instance.
        Return ret
    End Function
    ''' <summary>
    ''' datLORRIRIA_DISEASE_OneRec型オブジェクトを作成し、値をコピーする
    ''' </summary>
    ''' <returns>作成したdatLORRIRIA_DISEASE_OneRec型オブジェクト</returns>
    Public Function OrgCopy() As datLORRIRIA_DISEASE_OneRec
        ' Creates a fresh target object on each call, so repeated calls return separate objects.
        Dim oneData As New datLORRIRIA_DISEASE_OneRec
        ' Copies the 59 fields from PATIENT_NO through LASTUPD_DT in declaration order, matching
        ' by name. Unset defaults travel as they are: a never-set DIAGNOSIS_DT arrives as
        ' DateTime.MinValue and a never-set CH_NO as 0.
        With oneData
            .PATIENT_NO = PATIENT_NO
            .HSP_HISTORY_NO = HSP_HISTORY_NO
            .CH_NO = CH_NO
            .DISEASE_SERIAL_NO = DISEASE_SERIAL_NO
            .HSP_CHANCE_DISEASE_FLG = HSP_CHANCE_DISEASE_FLG
            .DISEASE_MED_RES_FLG1 = DISEASE_MED_RES_FLG1
            .DISEASE_MED_RES_FLG2 = DISEASE_MED_RES_FLG2
            .DEATH_DISEASE_FLG = DEATH_DISEASE_FLG
            .DISEASE_DIV = DISEASE_DIV
            .DISEASE = DISEASE
            .DIAGNOSIS_DT = DIAGNOSIS_DT
            .ONSET_DT = ONSET_DT
            .END_DT = END_DT
            .ICD10_CD = ICD10_CD
            .DISEASE_OUTCOME_CD = DISEASE_OUTCOME_CD
            .PLURAL_GRP_CD = PLURAL_GRP_CD
            .REMARKS1 = REMARKS1
            .REMARKS2 = REMARKS2
            .HSP_DISEASE_CD = HSP_DISEASE_CD
            .ICD9_CD = ICD9_CD
            .CAUSE_GRP_CD = CAUSE_GRP_CD
            .DEATH_CAUSE_FLG = DEATH_CAUSE_FLG
            .SPECIMEN_NO = SPECIMEN_NO
            .ICDO_FORM_CD = ICDO_FORM_CD
            .ICDO_FORM_6DIGS_CD = ICDO_FORM_6DIGS_CD
            .L_GRP_CD = L_GRP_CD
            .M_GRP_CD = M_GRP_CD
            .S_GRP_CD = S_GRP_CD
            .GRP300_CD = GRP300_CD
            .A_GRP_CD = A_GRP_CD
            .B_GRP_CD = B_GRP_CD
            .C_GRP_CD = C_GRP_CD
            .DEATH_GRP_CD = DEATH_GRP_CD
            .CAUSE_L_GRP_CD = CAUSE_L_GRP_CD
            .CAUSE_DEATH_GRP_CD = CAUSE_DEATH_GRP_CD
            .CAUSE_4GRP_PTN = CAUSE_4GRP_PTN
            .CAUSE_4DIGS_CD = CAUSE_4DIGS_CD
            .ICD9_L_GRP_CD = ICD9_L_GRP_CD
            .ICD9_M_GRP_CD = ICD9_M_GRP_CD
            .ICD9_ASST_GRP1_CD = ICD9_ASST_GRP1_CD
            .ICD9_ASST_GRP2_CD = ICD9_ASST_GRP2_CD
            .ICD9_ASST_GRP3_CD = ICD9_ASST_GRP3_CD
            .DISEASE_MNG_DIV = DISEASE_MNG_DIV
            .DISEASE_MNG_NO = DISEASE_MNG_NO
            .HSP_DISEASE_FLG = HSP_DISEASE_FLG
            .AFTER_HSP_DISEASE_FLG = AFTER_HSP_DISEASE_FLG
            .CNR_REG_STATUS_CD = CNR_REG_STATUS_CD
            .CNR_REG_EXTRACT_DT = CNR_REG_EXTRACT_DT
            .ICDO_MNG_DIV = ICDO_MNG_DIV
            .ICDO_MNG_NO = ICDO_MNG_NO
            .ICDO_FORM_NM = ICDO_FORM_NM
            .DIRECT_DEATH_DISEASE_FLG = DIRECT_DEATH_DISEASE_FLG
            .DIRECT_DEATH_CAUSE_FLG_V3 = DIRECT_DEATH_CAUSE_FLG_V3
            .CAUSE_GRP_NM = CAUSE_GRP_NM
            .CAUSE_4GRP_NM = CAUSE_4GRP_NM
            .DATA_CAPTURE_DT = DATA_CAPTURE_DT
            .NEW_REG_DT = NEW_REG_DT
            .LASTUPDUSER_CD = LASTUPDUSER_CD
            ' LASTUPD_DT is the last field carried over. The name, display-order, fixed-code and
            ' _DSP fields that follow it in this class have no assignment here and are lost in the
            ' projection.
            .LASTUPD_DT = LASTUPD_DT
        End With
        Return oneData
    End Function
End Class
