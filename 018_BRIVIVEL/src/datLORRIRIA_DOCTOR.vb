' Holds rows of the LORRIRIA_DOCTOR table in memory, along with the parameterised SQL text that
' reads, deletes and inserts them. Both record classes are plain field bags. The plain one mirrors
' the table's eleven columns. The PLUS one adds three name columns filled from the joined select,
' and its OrgCopy narrows it back to the plain shape. sqlLORRIRIA_DOCTOR builds every statement at
' compile time from a private base select plus WHERE clauses that name the prm constants, so a
' caller must supply a parameter for each name the chosen statement contains before running it.
Imports System.Data.SqlTypes
Imports System.Math
Imports System.Data.SqlClient

''' <summary>
''' One row of LORRIRIA_DOCTOR, with the same eleven fields in the same order as sqlSelect_Doctor and
''' sqlInsDoctor_OneRec. The OneRec statements pick out a row by PATIENT_NO, HSP_HISTORY_NO,
''' CH_NO and DOCTOR_SERIAL_NO together.
''' </summary>
Public NotInheritable Class datLORRIRIA_DOCTOR_OneRec
    ''' <summary>
    ''' Strings start as Nothing and integers at 0. The Date fields below start at Date.MinValue,
    ''' because Nothing assigned to a Date gives its default value, so an unset date cannot be told
    ''' apart from that value.
    ''' </summary>
    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = 0
    Public CH_NO As Integer = 0
    Public DOCTOR_SERIAL_NO As Integer = 0
    Public MAIN_DOCTOR_FLG As Integer = 0
    Public DOCTOR_DIV As String = Nothing
    Public DOCTOR_CD As String = Nothing
    Public ATTEND_START_DT As Date = Nothing
    Public ATTEND_END_DT As Date = Nothing
    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing

    ''' <summary>
    ''' Builds a new instance and assigns each of the eleven fields one by one. Strings are
    ''' immutable and Integer and Date are value types, so the copy shares no changeable state with
    ''' the source. A field added to the class but not to this list is silently left at its default
    ''' in the copy.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_DOCTOR_OneRec
        Dim wTarget As New datLORRIRIA_DOCTOR_OneRec
        With wTarget
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            .DOCTOR_SERIAL_NO = Me.DOCTOR_SERIAL_NO
            .MAIN_DOCTOR_FLG = Me.MAIN_DOCTOR_FLG
            .DOCTOR_DIV = Me.DOCTOR_DIV
            .DOCTOR_CD = Me.DOCTOR_CD
            .ATTEND_START_DT = Me.ATTEND_START_DT
            .ATTEND_END_DT = Me.ATTEND_END_DT
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT
        End With
        Return wTarget
    End Function
End Class

''' <summary>
''' The LORRIRIA_DOCTOR row plus three display names read through sqlSelect_Doctor_Plus. The query
''' returns NULL for those names when the division or staff code has no match.
''' </summary>
Public NotInheritable Class datLORRIRIA_DOCTOR_PLUS_OneRec
    ''' <summary>
    ''' The first eleven fields match datLORRIRIA_DOCTOR_OneRec. The last three come only from the
    ''' join and have no column in LORRIRIA_DOCTOR, so no insert statement writes them.
    ''' </summary>
    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = 0
    Public CH_NO As Integer = 0
    Public DOCTOR_SERIAL_NO As Integer = 0
    Public MAIN_DOCTOR_FLG As Integer = 0
    Public DOCTOR_DIV As String = Nothing
    Public DOCTOR_CD As String = Nothing
    Public ATTEND_START_DT As Date = Nothing
    Public ATTEND_END_DT As Date = Nothing
    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing
    Public DOCTOR_DIV_NM As String = Nothing
    Public DOCTOR_DIV_RNM As String = Nothing
    ''' <summary>
    ''' Read from the result column aliased DOCTOR_NM, which the select takes from
    ''' XTM_STAFF.STAFF_NM.
    ''' </summary>
    Public DOCTOR_NM As String = Nothing


    Public Function Copy() As datLORRIRIA_DOCTOR_PLUS_OneRec
        Dim wTarget As New datLORRIRIA_DOCTOR_PLUS_OneRec
        With wTarget
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            .DOCTOR_SERIAL_NO = Me.DOCTOR_SERIAL_NO
            .MAIN_DOCTOR_FLG = Me.MAIN_DOCTOR_FLG
            .DOCTOR_DIV = Me.DOCTOR_DIV
            .DOCTOR_CD = Me.DOCTOR_CD
            .ATTEND_START_DT = Me.ATTEND_START_DT
            .ATTEND_END_DT = Me.ATTEND_END_DT
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT
            .DOCTOR_DIV_NM = Me.DOCTOR_DIV_NM
            .DOCTOR_DIV_RNM = Me.DOCTOR_DIV_RNM
            .DOCTOR_NM = Me.DOCTOR_NM
        End With
        Return wTarget
    End Function

    ''' <summary>
    ''' Narrows to the plain record by copying the eleven table fields and dropping DOCTOR_DIV_NM,
    ''' DOCTOR_DIV_RNM and DOCTOR_NM. The result's fields line up one to one with the parameters of
    ''' sqlInsDoctor_OneRec.
    ''' </summary>
    Public Function OrgCopy() As datLORRIRIA_DOCTOR_OneRec
        Dim wTarget As New datLORRIRIA_DOCTOR_OneRec
        With wTarget
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            .DOCTOR_SERIAL_NO = Me.DOCTOR_SERIAL_NO
            .MAIN_DOCTOR_FLG = Me.MAIN_DOCTOR_FLG
            .DOCTOR_DIV = Me.DOCTOR_DIV
            .DOCTOR_CD = Me.DOCTOR_CD
            .ATTEND_START_DT = Me.ATTEND_START_DT
            .ATTEND_END_DT = Me.ATTEND_END_DT
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT
        End With
        Return wTarget
    End Function

End Class

''' <summary>
''' Statement text for LORRIRIA_DOCTOR. Every statement is a constant built from the names below, so
''' a renamed parameter or column changes every statement that uses it.
''' </summary>
Public Class sqlLORRIRIA_DOCTOR

    ''' <summary>
    ''' Parameter names embedded in the statements below. The name given to each SqlParameter must
    ''' match this text exactly, including the @.
    ''' </summary>
    Public Const prmPATIENT_NO = "@PATIENT_NO"
    Public Const prmHSP_HISTORY_NO = "@HSP_HISTORY_NO"
    Public Const prmCH_NO = "@CH_NO"
    Public Const prmDOCTOR_SERIAL_NO = "@DOCTOR_SERIAL_NO"
    Public Const prmMAIN_DOCTOR_FLG = "@MAIN_DOCTOR_FLG"
    Public Const prmDOCTOR_DIV = "@DOCTOR_DIV"
    Public Const prmDOCTOR_CD = "@DOCTOR_CD"
    Public Const prmATTEND_START_DT = "@ATTEND_START_DT"
    Public Const prmATTEND_END_DT = "@ATTEND_END_DT"
    Public Const prmLASTUPDUSER_CD = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT = "@LASTUPD_DT"

    ''' <summary>
    ''' Column names as they appear in the result sets, for reading fields by name.
    ''' itmDOCTOR_DIV_NM, itmDOCTOR_DIV_RNM and itmDOCTOR_NM exist only in the results of the Plus
    ''' selects.
    ''' </summary>
    Public Const itmPATIENT_NO = "PATIENT_NO"
    Public Const itmHSP_HISTORY_NO = "HSP_HISTORY_NO"
    Public Const itmCH_NO = "CH_NO"
    Public Const itmDOCTOR_SERIAL_NO = "DOCTOR_SERIAL_NO"
    Public Const itmMAIN_DOCTOR_FLG = "MAIN_DOCTOR_FLG"
    Public Const itmDOCTOR_DIV = "DOCTOR_DIV"
    Public Const itmDOCTOR_CD = "DOCTOR_CD"
    Public Const itmATTEND_START_DT = "ATTEND_START_DT"
    Public Const itmATTEND_END_DT = "ATTEND_END_DT"
    Public Const itmLASTUPDUSER_CD = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT = "LASTUPD_DT"
    Public Const itmDOCTOR_DIV_NM = "DOCTOR_DIV_NM"
    Public Const itmDOCTOR_DIV_RNM = "DOCTOR_DIV_RNM"
    Public Const itmDOCTOR_NM = "DOCTOR_NM"

    ''' <summary>
    ''' Base select with no WHERE clause. It is private and reaches callers only inside the filtered
    ''' statements that append to it, each of which starts its addition with a space.
    ''' </summary>
    Private Const sqlSelect_Doctor As String _
        = "SELECT PATIENT_NO," _
        & " HSP_HISTORY_NO," _
        & " CH_NO," _
        & " DOCTOR_SERIAL_NO," _
        & " MAIN_DOCTOR_FLG," _
        & " DOCTOR_DIV," _
        & " DOCTOR_CD," _
        & " ATTEND_START_DT," _
        & " ATTEND_END_DT," _
        & " LASTUPDUSER_CD," _
        & " LASTUPD_DT" _
        & " FROM LORRIRIA_DOCTOR"

    ''' <summary>
    ''' The LEFT JOINs keep every LORRIRIA_DOCTOR row even when the division or staff code has no
    ''' match. If a code matches more than one row in MTM_DOCTOR_DIV or XTM_STAFF, the doctor
    ''' row comes back once per match.
    ''' </summary>
    Private Const sqlSelect_Doctor_Plus As String _
        = "SELECT A.PATIENT_NO," _
        & " A.HSP_HISTORY_NO," _
        & " A.CH_NO," _
        & " A.DOCTOR_SERIAL_NO," _
        & " A.MAIN_DOCTOR_FLG," _
        & " A.DOCTOR_DIV," _
        & " A.DOCTOR_CD," _
        & " A.ATTEND_START_DT," _
        & " A.ATTEND_END_DT," _
        & " A.LASTUPDUSER_CD," _
        & " A.LASTUPD_DT," _
        & " B.DOCTOR_DIV_NM," _
        & " B.DOCTOR_DIV_RNM," _
        & " C.STAFF_NM AS DOCTOR_NM" _
        & " FROM LORRIRIA_DOCTOR AS A" _
        & " LEFT JOIN MTM_DOCTOR_DIV AS B" _
        & " ON A.DOCTOR_DIV = B.DOCTOR_DIV_CD" _
        & " LEFT JOIN XTM_STAFF AS C" _
        & " ON A.DOCTOR_CD = C.STAFF_CD"

    ''' <summary>
    ''' Returns all doctor rows under one PATIENT_NO, HSP_HISTORY_NO and CH_NO, sorted by
    ''' DOCTOR_SERIAL_NO; without the ORDER BY the server may return them in any order. Example:
    ''' three rows stored with serials 3, 1, 2 are read back as 1, 2, 3.
    ''' </summary>
    Public Const sqlSelDoctor_Ch As String _
        = sqlSelect_Doctor _
        & " WHERE PATIENT_NO = " & prmPATIENT_NO _
        & " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO _
        & " AND CH_NO = " & prmCH_NO _
        & " ORDER BY DOCTOR_SERIAL_NO"

    ''' <summary>
    ''' Adds DOCTOR_SERIAL_NO to the same filter, so it returns only rows matching all four values;
    ''' it has no ORDER BY.
    ''' </summary>
    Public Const sqlSelDoctor_OneRec As String _
        = sqlSelect_Doctor _
        & " WHERE PATIENT_NO = " & prmPATIENT_NO _
        & " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO _
        & " AND CH_NO = " & prmCH_NO _
        & " AND DOCTOR_SERIAL_NO = " & prmDOCTOR_SERIAL_NO

    ''' <summary>
    ''' The filter columns carry the A. prefix so they refer to LORRIRIA_DOCTOR even if a joined
    ''' table has a column of the same name.
    ''' </summary>
    Public Const sqlSelDoctor_Plus_Ch As String _
        = sqlSelect_Doctor_Plus _
        & " WHERE A.PATIENT_NO = " & prmPATIENT_NO _
        & " AND A.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO _
        & " AND A.CH_NO = " & prmCH_NO _
        & " ORDER BY A.DOCTOR_SERIAL_NO"

    Public Const sqlSelDoctor_Plus_OneRec As String _
        = sqlSelect_Doctor_Plus _
        & " WHERE A.PATIENT_NO = " & prmPATIENT_NO _
        & " AND A.HSP_HISTORY_NO = " & prmHSP_HISTORY_NO _
        & " AND A.CH_NO = " & prmCH_NO _
        & " AND A.DOCTOR_SERIAL_NO = " & prmDOCTOR_SERIAL_NO

    ''' <summary>
    ''' The four deletes widen in scope as key columns are dropped from the WHERE. This one removes
    ''' every row of the patient across all HSP_HISTORY_NO, CH_NO and DOCTOR_SERIAL_NO values.
    ''' Example: a patient with rows under history numbers 1 and 2 loses both sets, while
    ''' sqlDelDoctor_Hsp with history 2 keeps the rows under 1.
    ''' </summary>
    Public Const sqlDelDoctor_Patient As String _
        = "DELETE FROM LORRIRIA_DOCTOR" _
        & " WHERE PATIENT_NO = " & prmPATIENT_NO

    Public Const sqlDelDoctor_Hsp As String _
        = "DELETE FROM LORRIRIA_DOCTOR" _
        & " WHERE PATIENT_NO = " & prmPATIENT_NO _
        & " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO

    ''' <summary>
    ''' Removes every serial under one CH_NO. Running it before inserting a fresh list with
    ''' sqlInsDoctor_OneRec replaces that set without touching rows under other CH_NO values.
    ''' </summary>
    Public Const sqlDelDoctor_Ch As String _
        = "DELETE FROM LORRIRIA_DOCTOR" _
        & " WHERE PATIENT_NO = " & prmPATIENT_NO _
        & " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO _
        & " AND CH_NO = " & prmCH_NO

    ''' <summary>
    ''' Removes only rows matching all four values, the same key the OneRec select uses.
    ''' </summary>
    Public Const sqlDelDoctor_OneRec As String _
        = "DELETE FROM LORRIRIA_DOCTOR" _
        & " WHERE PATIENT_NO = " & prmPATIENT_NO _
        & " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO _
        & " AND CH_NO = " & prmCH_NO _
        & " AND DOCTOR_SERIAL_NO = " & prmDOCTOR_SERIAL_NO

    ''' <summary>
    ''' Writes all eleven columns. The VALUES list follows the column list position by position, so
    ''' reordering one without the other puts values in the wrong columns. Every parameter must be
    ''' supplied, because SqlClient rejects a command that names a parameter it was not given.
    ''' </summary>
    Public Const sqlInsDoctor_OneRec As String _
        = "INSERT INTO LORRIRIA_DOCTOR (" _
        & " PATIENT_NO," _
        & " HSP_HISTORY_NO," _
        & " CH_NO," _
        & " DOCTOR_SERIAL_NO," _
        & " MAIN_DOCTOR_FLG," _
        & " DOCTOR_DIV," _
        & " DOCTOR_CD," _
        & " ATTEND_START_DT," _
        & " ATTEND_END_DT," _
        & " LASTUPDUSER_CD," _
        & " LASTUPD_DT)" _
        & " VALUES (" & prmPATIENT_NO _
        & "," & prmHSP_HISTORY_NO _
        & "," & prmCH_NO _
        & "," & prmDOCTOR_SERIAL_NO _
        & "," & prmMAIN_DOCTOR_FLG _
        & "," & prmDOCTOR_DIV _
        & "," & prmDOCTOR_CD _
        & "," & prmATTEND_START_DT _
        & "," & prmATTEND_END_DT _
        & "," & prmLASTUPDUSER_CD _
        & "," & prmLASTUPD_DT & ")"

End Class
