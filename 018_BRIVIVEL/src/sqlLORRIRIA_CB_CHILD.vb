Public Class sqlLORRIRIA_CB_CHILD
    '★定数定義
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"
    Public Const prmCB_SERIAL_NO As String = "@CB_SERIAL_NO"
    Public Const prmGENDER_CD As String = "@GENDER_CD"
    Public Const prmNEWBORN_STATURE As String = "@NEWBORN_STATURE"
    Public Const prmNEWBORN_WEIGHT As String = "@NEWBORN_WEIGHT"
    ''' <summary>
    ''' The two Apgar columns store codes. The Plus query turns each code into a score through its
    ''' own join of MTM_CB_APGARSCORE on APGARSCORE_CD.
    ''' </summary>
    Public Const prmAPGARSCORE_1MIN As String = "@APGARSCORE_1MIN"
    Public Const prmAPGARSCORE_5MIN As String = "@APGARSCORE_5MIN"
    Public Const prmIMMATURE As String = "@IMMATURE"
    Public Const prmDEFORMITY As String = "@DEFORMITY"
    Public Const prmSTILLBIRTH As String = "@STILLBIRTH"
    Public Const prmCB_PTN1 As String = "@CB_PTN1"
    Public Const prmCB_PTN2 As String = "@CB_PTN2"
    Public Const prmCB_PTN3 As String = "@CB_PTN3"
    Public Const prmCB_PTN4 As String = "@CB_PTN4"
    Public Const prmNEWBORN_NO As String = "@NEWBORN_NO"
    Public Const prmCHD_CB_DT As String = "@CHD_CB_DT"
    Public Const prmCHD_CB_TIME As String = "@CHD_CB_TIME"
    ''' <summary>
    ''' Blood type and Rh codes are turned into names through MTM_BLOODTYPE and MTM_RH in the Plus
    ''' query.
    ''' </summary>
    Public Const prmCHD_BLOODTYPE_CD As String = "@CHD_BLOODTYPE_CD"
    Public Const prmCHD_RH_CD As String = "@CHD_RH_CD"
    Public Const prmCHD_PATIENT_NO As String = "@CHD_PATIENT_NO"
    Public Const prmCHD_REMARKS As String = "@CHD_REMARKS"
    ''' <summary>
    ''' The five CHK flags get display labels in the Plus query in the same way as IMMATURE,
    ''' DEFORMITY and STILLBIRTH.
    ''' </summary>
    Public Const prmCHD_CB_CHK1 As String = "@CHD_CB_CHK1"
    Public Const prmCHD_CB_CHK2 As String = "@CHD_CB_CHK2"
    Public Const prmCHD_CB_CHK3 As String = "@CHD_CB_CHK3"
    Public Const prmCHD_CB_CHK4 As String = "@CHD_CB_CHK4"
    Public Const prmCHD_CB_CHK5 As String = "@CHD_CB_CHK5"
    ''' <summary>
    ''' The insert writes whatever user code and timestamp the caller binds; the statement sets no
    ''' default of its own.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    ''' <summary>
    ''' These select the item group in MTM_CB_DIV_CNT used for CB_PTN1 to CB_PTN4 in the Plus query.
    ''' </summary>
    Public Const prmITEM_CD1 As String = "@ITEM_CD1"
    ''' <summary>
    ''' These parameters sit in the ON clauses rather than in WHERE, so they filter lookup rows only
    ''' and never remove a child row from the result.
    ''' </summary>
    Public Const prmITEM_CD2 As String = "@ITEM_CD2"
    Public Const prmITEM_CD3 As String = "@ITEM_CD3"
    Public Const prmITEM_CD4 As String = "@ITEM_CD4"
    ''' <summary>
    ''' Used only by the Plus query. They set the stored on and off flag values and the labels shown
    ''' for each.
    ''' </summary>
    Public Const prmCheckOn As String = "@CheckOn"
    Public Const prmCheckOff As String = "@CheckOff"
    ''' <summary>
    ''' The two label parameters are only output text and take no part in the comparison.
    ''' </summary>
    Public Const prmCheckOnDisp As String = "@CheckOnDisp"
    Public Const prmCheckOffDisp As String = "@CheckOffDisp"

    ''' <summary>
    ''' Each itm value must equal a column name or alias in the SELECT results. Renaming an alias in
    ''' the SQL means changing the matching constant.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    Public Const itmCH_NO As String = "CH_NO"
    ''' <summary>
    ''' The four key columns come back under the same names from both the plain and the Plus
    ''' queries, because a prefix such as A. is not part of a result column name.
    ''' </summary>
    Public Const itmCB_SERIAL_NO As String = "CB_SERIAL_NO"
    ''' <summary>
    ''' Each itm name equals its prm name without the leading @.
    ''' </summary>
    Public Const itmGENDER_CD As String = "GENDER_CD"
    Public Const itmNEWBORN_STATURE As String = "NEWBORN_STATURE"
    Public Const itmNEWBORN_WEIGHT As String = "NEWBORN_WEIGHT"
    Public Const itmAPGARSCORE_1MIN As String = "APGARSCORE_1MIN"
    Public Const itmAPGARSCORE_5MIN As String = "APGARSCORE_5MIN"
    ''' <summary>
    ''' These three read the raw stored flags; the labelled forms are the matching _DSP names
    ''' further down.
    ''' </summary>
    Public Const itmIMMATURE As String = "IMMATURE"
    Public Const itmDEFORMITY As String = "DEFORMITY"
    Public Const itmSTILLBIRTH As String = "STILLBIRTH"
    ''' <summary>
    ''' These return the raw CB_PTN codes. Names for them exist only as CB_PTN_NM1 to CB_PTN_NM4 in
    ''' Plus results.
    ''' </summary>
    Public Const itmCB_PTN1 As String = "CB_PTN1"
    Public Const itmCB_PTN2 As String = "CB_PTN2"
    Public Const itmCB_PTN3 As String = "CB_PTN3"
    Public Const itmCB_PTN4 As String = "CB_PTN4"
    Public Const itmNEWBORN_NO As String = "NEWBORN_NO"
    ''' <summary>
    ''' The child's date and time are two separate columns, CHD_CB_DT and CHD_CB_TIME, and each is
    ''' read on its own.
    ''' </summary>
    Public Const itmCHD_CB_DT As String = "CHD_CB_DT"
    Public Const itmCHD_CB_TIME As String = "CHD_CB_TIME"
    Public Const itmCHD_BLOODTYPE_CD As String = "CHD_BLOODTYPE_CD"
    Public Const itmCHD_RH_CD As String = "CHD_RH_CD"
    Public Const itmCHD_PATIENT_NO As String = "CHD_PATIENT_NO"
    Public Const itmCHD_REMARKS As String = "CHD_REMARKS"
    Public Const itmCHD_CB_CHK1 As String = "CHD_CB_CHK1"
    Public Const itmCHD_CB_CHK2 As String = "CHD_CB_CHK2"
    Public Const itmCHD_CB_CHK3 As String = "CHD_CB_CHK3"
    Public Const itmCHD_CB_CHK4 As String = "CHD_CB_CHK4"
    Public Const itmCHD_CB_CHK5 As String = "CHD_CB_CHK5"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    ''' <summary>
    ''' This name, together with those from itmPATIENT_NO onward, makes thirty names covering every
    ''' column the plain SELECT returns, in the same order.
    ''' </summary>
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    ''' <summary>
    ''' These columns exist only in Plus query results; the plain queries do not return them.
    ''' </summary>
    Public Const itmGENDER_NM As String = "GENDER_NM"
    ''' <summary>
    ''' APGARSCORE1 and APGARSCORE5 both come from the APGARSCORE column, read through two separate
    ''' joins: C for the 1-minute code and D for the 5-minute code. Only the aliases tell them apart
    ''' in the result.
    ''' </summary>
    Public Const itmAPGARSCORE1 As String = "APGARSCORE1"
    Public Const itmAPGARSCORE5 As String = "APGARSCORE5"
    Public Const itmCB_PTN_NM1 As String = "CB_PTN_NM1"
    Public Const itmCB_PTN_NM2 As String = "CB_PTN_NM2"
    Public Const itmCB_PTN_NM3 As String = "CB_PTN_NM3"
    Public Const itmCB_PTN_NM4 As String = "CB_PTN_NM4"
    Public Const itmCHD_BLOODTYPE_NM As String = "CHD_BLOODTYPE_NM"
    Public Const itmCHD_RH_NM As String = "CHD_RH_NM"
    Public Const itmIMMATURE_DSP As String = "IMMATURE_DSP"
    Public Const itmDEFORMITY_DSP As String = "DEFORMITY_DSP"
    Public Const itmSTILLBIRTH_DSP As String = "STILLBIRTH_DSP"
    ''' <summary>
    ''' One label column per CHK flag, built by the same CASE pattern as the three above.
    ''' </summary>
    Public Const itmCHD_CB_CHK1_DSP As String = "CHD_CB_CHK1_DSP"
    Public Const itmCHD_CB_CHK2_DSP As String = "CHD_CB_CHK2_DSP"
    Public Const itmCHD_CB_CHK3_DSP As String = "CHD_CB_CHK3_DSP"
    Public Const itmCHD_CB_CHK4_DSP As String = "CHD_CB_CHK4_DSP"
    Public Const itmCHD_CB_CHK5_DSP As String = "CHD_CB_CHK5_DSP"

    '乳児情報アクセス用ＳＱＬ
    Private Const sqlSelect_Cb_Child As String = "SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, CB_SERIAL_NO, GENDER_CD, NEWBORN_STATURE, NEWBORN_WEIGHT, APGARSCORE_1MIN, APGARSCORE_5MIN, IMMATURE, DEFORMITY, STILLBIRTH, CB_PTN1, CB_PTN2, CB_PTN3, CB_PTN4, NEWBORN_NO, CHD_CB_DT, CHD_CB_TIME, CHD_BLOODTYPE_CD, CHD_RH_CD, CHD_PATIENT_NO, CHD_REMARKS, CHD_CB_CHK1, CHD_CB_CHK2, CHD_CB_CHK3, CHD_CB_CHK4, CHD_CB_CHK5, LASTUPDUSER_CD, LASTUPD_DT " & _
                                                       "FROM LORRIRIA_CB_CHILD"
    ''' <summary>
    ''' LEFT JOINs keep every child row even when a code has no lookup entry; the name column then
    ''' comes back NULL. If a lookup table holds more than one row for a code, the child row is
    ''' returned once per match.
    ''' </summary>
    Public Const sqlSelect_Cb_Child_Plus As String = "SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.CB_SERIAL_NO, A.GENDER_CD, A.NEWBORN_STATURE, A.NEWBORN_WEIGHT, A.APGARSCORE_1MIN, A.APGARSCORE_5MIN, A.IMMATURE, A.DEFORMITY, A.STILLBIRTH, A.CB_PTN1, A.CB_PTN2, A.CB_PTN3, A.CB_PTN4, A.NEWBORN_NO, A.CHD_CB_DT, A.CHD_CB_TIME, A.CHD_BLOODTYPE_CD, A.CHD_RH_CD, A.CHD_PATIENT_NO, A.CHD_REMARKS, A.CHD_CB_CHK1, A.CHD_CB_CHK2, A.CHD_CB_CHK3, A.CHD_CB_CHK4, A.CHD_CB_CHK5, A.LASTUPDUSER_CD, A.LASTUPD_DT, B.GENDER_NM, C.APGARSCORE AS APGARSCORE1, D.APGARSCORE AS APGARSCORE5, E.CNT_NM AS CB_PTN_NM1, F.CNT_NM AS CB_PTN_NM2, G.CNT_NM AS CB_PTN_NM3, H.CNT_NM AS CB_PTN_NM4, I.BLOODTYPE_NM AS CHD_BLOODTYPE_NM, J.RH_NM AS CHD_RH_NM, " & _
                                                                          "CASE ISNULL(A.IMMATURE, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS IMMATURE_DSP, " & _
                                                                          "CASE ISNULL(A.DEFORMITY, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS DEFORMITY_DSP, " & _
                                                                          "CASE ISNULL(A.STILLBIRTH, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS STILLBIRTH_DSP, " & _
                                                                          "CASE ISNULL(A.CHD_CB_CHK1, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK1_DSP, " & _
                                                                          "CASE ISNULL(A.CHD_CB_CHK2, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK2_DSP, " & _
                                                                          "CASE ISNULL(A.CHD_CB_CHK3, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK3_DSP, " & _
                                                                          "CASE ISNULL(A.CHD_CB_CHK4, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK4_DSP, " & _
                                                                          "CASE ISNULL(A.CHD_CB_CHK5, @CheckOff) WHEN @CheckOn THEN @CheckOnDisp ELSE @CheckOffDisp END AS CHD_CB_CHK5_DSP " & _
                                                      "FROM LORRIRIA_CB_CHILD AS A " & _
                                                      "LEFT JOIN MTM_CB_GENDER AS B ON A.GENDER_CD = B.GENDER_CD " & _
                                                      "LEFT JOIN MTM_CB_APGARSCORE AS C ON A.APGARSCORE_1MIN = C.APGARSCORE_CD " & _
                                                      "LEFT JOIN MTM_CB_APGARSCORE AS D ON A.APGARSCORE_5MIN = D.APGARSCORE_CD " & _
                                                      "LEFT JOIN MTM_CB_DIV_CNT AS E ON @ITEM_CD1 = E.ITEM_CD AND A.CB_PTN1 = E.CNT_CD " & _
                                                      "LEFT JOIN MTM_CB_DIV_CNT AS F ON @ITEM_CD2 = F.ITEM_CD AND A.CB_PTN2 = F.CNT_CD " & _
                                                      "LEFT JOIN MTM_CB_DIV_CNT AS G ON @ITEM_CD3 = G.ITEM_CD AND A.CB_PTN3 = G.CNT_CD " & _
                                                      "LEFT JOIN MTM_CB_DIV_CNT AS H ON @ITEM_CD4 = H.ITEM_CD AND A.CB_PTN4 = H.CNT_CD " & _
                                                      "LEFT JOIN MTM_BLOODTYPE AS I ON A.CHD_BLOODTYPE_CD = I.BLOODTYPE_CD " & _
                                                      "LEFT JOIN MTM_RH AS J ON A.CHD_RH_CD = J.RH_CD"
    ''' <summary>
    ''' The base query reads LORRIRIA_CB_CHILD alone, so its column names need no prefix.
    ''' </summary>
    Public Const sqlSelCbChild_Ch As String = sqlSelect_Cb_Child + " " & _
                                              "WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO " & _
                                              "ORDER BY CB_SERIAL_NO"
    ''' <summary>
    ''' Narrows by all four key columns: PATIENT_NO, HSP_HISTORY_NO, CH_NO and CB_SERIAL_NO.
    ''' </summary>
    Public Const sqlSelCbChild_OneRec As String = sqlSelect_Cb_Child + " " & _
                                                  "WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO AND CB_SERIAL_NO = @CB_SERIAL_NO"
    ''' <summary>
    ''' Conditions here must keep the A. prefix, because joined tables share column names such as
    ''' GENDER_CD.
    ''' </summary>
    Public Const sqlSelCbChild_Plus_Ch As String = sqlSelect_Cb_Child_Plus + " " & _
                                                   "WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO " & _
                                                   "ORDER BY A.CB_SERIAL_NO"
    Public Const sqlSelCbChild_Plus_OneRec As String = sqlSelect_Cb_Child_Plus + " " & _
                                                       "WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO AND A.CB_SERIAL_NO = @CB_SERIAL_NO"

    '乳児情報削除用ＳＱＬ
    Public Const sqlDelCbChild_Patient As String = "DELETE FROM LORRIRIA_CB_CHILD WHERE PATIENT_NO = @PATIENT_NO"
    ''' <summary>
    ''' Removes all child rows for one HSP_HISTORY_NO of the patient.
    ''' </summary>
    Public Const sqlDelCbChild_Hsp As String = "DELETE FROM LORRIRIA_CB_CHILD WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
    ''' <summary>
    ''' Removes every child of one CH_NO, so a whole set can be rewritten with the insert below.
    ''' </summary>
    Public Const sqlDelCbChild_Ch As String = "DELETE FROM LORRIRIA_CB_CHILD WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO"
    ''' <summary>
    ''' Removes a single child, identified by the full key.
    ''' </summary>
    Public Const sqlDelCbChild_OneRec As String = "DELETE FROM LORRIRIA_CB_CHILD WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO AND CB_SERIAL_NO = @CB_SERIAL_NO"

    '乳児情報登録用ＳＱＬ
    Public Const sqlInsCbChild_OneRec As String = "INSERT INTO LORRIRIA_CB_CHILD (" & _
                                                       " PATIENT_NO" & _
                                                       ", HSP_HISTORY_NO" & _
                                                       ", CH_NO" & _
                                                       ", CB_SERIAL_NO" & _
                                                       ", GENDER_CD" & _
                                                       ", NEWBORN_STATURE" & _
                                                       ", NEWBORN_WEIGHT" & _
                                                       ", APGARSCORE_1MIN" & _
                                                       ", APGARSCORE_5MIN" & _
                                                       ", IMMATURE" & _
                                                       ", DEFORMITY" & _
                                                       ", STILLBIRTH" & _
                                                       ", CB_PTN1" & _
                                                       ", CB_PTN2" & _
                                                       ", CB_PTN3" & _
                                                       ", CB_PTN4" & _
                                                       ", NEWBORN_NO" & _
                                                       ", CHD_CB_DT" & _
                                                       ", CHD_CB_TIME" & _
                                                       ", CHD_BLOODTYPE_CD" & _
                                                       ", CHD_RH_CD" & _
                                                       ", CHD_PATIENT_NO" & _
                                                       ", CHD_REMARKS" & _
                                                       ", CHD_CB_CHK1" & _
                                                       ", CHD_CB_CHK2" & _
                                                       ", CHD_CB_CHK3" & _
                                                       ", CHD_CB_CHK4" & _
                                                       ", CHD_CB_CHK5" & _
                                                       ", LASTUPDUSER_CD" & _
                                                       ", LASTUPD_DT" & _
                                                  ") VALUES (" & _
                                                       "@PATIENT_NO" & _
                                                       ",@HSP_HISTORY_NO" & _
                                                       ",@CH_NO" & _
                                                       ",@CB_SERIAL_NO" & _
                                                       ",@GENDER_CD" & _
                                                       ",@NEWBORN_STATURE" & _
                                                       ",@NEWBORN_WEIGHT" & _
                                                       ",@APGARSCORE_1MIN" & _
                                                       ",@APGARSCORE_5MIN" & _
                                                       ",@IMMATURE" & _
                                                       ",@DEFORMITY" & _
                                                       ",@STILLBIRTH" & _
                                                       ",@CB_PTN1" & _
                                                       ",@CB_PTN2" & _
                                                       ",@CB_PTN3" & _
                                                       ",@CB_PTN4" & _
                                                       ",@NEWBORN_NO" & _
                                                       ",@CHD_CB_DT" & _
                                                       ",@CHD_CB_TIME" & _
                                                       ",@CHD_BLOODTYPE_CD" & _
                                                       ",@CHD_RH_CD" & _
                                                       ",@CHD_PATIENT_NO" & _
                                                       ",@CHD_REMARKS" & _
                                                       ",@CHD_CB_CHK1" & _
                                                       ",@CHD_CB_CHK2" & _
                                                       ",@CHD_CB_CHK3" & _
                                                       ",@CHD_CB_CHK4" & _
                                                       ",@CHD_CB_CHK5" & _
                                                       ",@LASTUPDUSER_CD" & _
                                                       ",@LASTUPD_DT" & _
                                                  ")"

End Class

''' <summary>
''' Holds one stillbirth record, keyed by the same four columns as the child record.
''' </summary>
Public NotInheritable Class datLORRIRIA_CB_SB_OneRec
    '主キー項目
    Public PATIENT_NO As String = Nothing
    ''' <summary>
    ''' 0 is the unset value for the Integer key fields and WEEK_COUNT, and cannot be told apart
    ''' from a real 0.
    ''' </summary>
    Public HSP_HISTORY_NO As Integer = 0
    Public CH_NO As Integer = 0
    Public CB_SERIAL_NO As Integer = 0

    ''' <summary>
    ''' SB_NO is a String, so its unset state, Nothing, stays distinct from any real value, unlike
    ''' the Integer fields.
    ''' </summary>
    Public SB_NO As String = Nothing
    ''' <summary>
    ''' Assigning Nothing to a Date gives Date.MinValue, not a null. An unset SB_DT or LASTUPD_DT
    ''' therefore reads as 01/01/0001.
    ''' </summary>
    Public SB_DT As Date = Nothing
    ''' <summary>
    ''' SB_TIME is a String kept apart from SB_DT; the class neither combines nor checks the two.
    ''' </summary>
    Public SB_TIME As String = Nothing
    Public WEEK_COUNT As Integer = 0
    Public SB_LCT As String = Nothing
    ''' <summary>
    ''' AUTOPSY_CHK and AUTOPSY_NO are independent fields; nothing here ties a number to the flag
    ''' being set.
    ''' </summary>
    Public AUTOPSY_CHK As String = Nothing
    Public AUTOPSY_NO As String = Nothing
    ''' <summary>
    ''' The flag fields are Strings, so Nothing stays distinct from any flag value. The class does
    ''' not limit what they hold.
    ''' </summary>
    Public INDUCED_ABORTION_CHK As String = Nothing
    Public MOTHER_CMPC_CHK As String = Nothing
    Public REMARKS As String = Nothing
    ''' <summary>
    ''' The class never fills the update user or timestamp itself; they hold whatever a caller
    ''' assigns.
    ''' </summary>
    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing

    ''' <summary>
    ''' Copies field by field, so a field added to the class is not copied unless it is also added
    ''' here.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_CB_SB_OneRec
        ' Starts from a new instance, so any field not assigned below keeps its declared default
        ' rather than the source's value.
        Dim toClass As New datLORRIRIA_CB_SB_OneRec

        With toClass
            ' Strings are immutable in .NET, so sharing the reference still leaves the copy
            ' independent. Integer and Date are value types and are copied outright, so changing a
            ' field on either object afterwards never affects the other.
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            .CB_SERIAL_NO = Me.CB_SERIAL_NO

            .SB_NO = Me.SB_NO
            .SB_DT = Me.SB_DT
            .SB_TIME = Me.SB_TIME
            .WEEK_COUNT = Me.WEEK_COUNT
            .SB_LCT = Me.SB_LCT
            .AUTOPSY_CHK = Me.AUTOPSY_CHK
            .AUTOPSY_NO = Me.AUTOPSY_NO
            .INDUCED_ABORTION_CHK = Me.INDUCED_ABORTION_CHK
            .MOTHER_CMPC_CHK = Me.MOTHER_CMPC_CHK
            .REMARKS = Me.REMARKS
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT

        End With
        ' Returns the new object and leaves Me unchanged.
        Return toClass
    End Function
End Class
