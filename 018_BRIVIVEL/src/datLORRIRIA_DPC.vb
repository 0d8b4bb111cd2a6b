' Holds two in-memory record shapes that carry no SQL of their own. datLORRIRIA_DPC_DPCINFO keeps
' one record with PATIENT_NO and HSP_HISTORY_NO, two dates, a department code, a model year, one
' hundred numbered string slots and three trailing date and user fields, and it can duplicate
' itself through Copy. datLORRIRIA_DPC_DPCITEMINFO is a small record pairing two integer codes
' with a text value and two string flags, and it has no copy method.
Imports System.Data.SqlTypes
Imports System.Math
Imports System.Data.SqlClient

''' <summary>
''' Each field is public and starts at its type's default: Nothing for strings, 0 for HSP_HISTORY_NO
''' and Date.MinValue for the four Date fields. An unset date therefore looks the same as one that
''' holds Date.MinValue.
''' </summary>
Public NotInheritable Class datLORRIRIA_DPC_DPCINFO
    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = 0
    Public HSP_DT As Date = Nothing
    Public OUT_HSP_DT As Date = Nothing
    Public DEPT_CD As String = Nothing
    ''' <summary>
    ''' MODEL_YEAR is held as a String, so it is compared and sorted as text, not as a number.
    ''' </summary>
    Public MODEL_YEAR As String = Nothing
    ''' <summary>
    ''' DPC_001 to DPC_100 are one hundred separate fields, not an array, so code that walks them
    ''' has to name each one or use reflection. Adding or removing a slot means editing this list
    ''' and Copy together.
    ''' </summary>
    Public DPC_001 As String = Nothing
    Public DPC_002 As String = Nothing
    Public DPC_003 As String = Nothing
    Public DPC_004 As String = Nothing
    Public DPC_005 As String = Nothing
    Public DPC_006 As String = Nothing
    Public DPC_007 As String = Nothing
    Public DPC_008 As String = Nothing
    Public DPC_009 As String = Nothing
    Public DPC_010 As String = Nothing
    Public DPC_011 As String = Nothing
    Public DPC_012 As String = Nothing
    Public DPC_013 As String = Nothing
    Public DPC_014 As String = Nothing
    Public DPC_015 As String = Nothing
    Public DPC_016 As String = Nothing
    Public DPC_017 As String = Nothing
    Public DPC_018 As String = Nothing
    Public DPC_019 As String = Nothing
    Public DPC_020 As String = Nothing
    Public DPC_021 As String = Nothing
    Public DPC_022 As String = Nothing
    Public DPC_023 As String = Nothing
    Public DPC_024 As String = Nothing
    Public DPC_025 As String = Nothing
    Public DPC_026 As String = Nothing
    Public DPC_027 As String = Nothing
    Public DPC_028 As String = Nothing
    Public DPC_029 As String = Nothing
    Public DPC_030 As String = Nothing
    Public DPC_031 As String = Nothing
    Public DPC_032 As String = Nothing
    Public DPC_033 As String = Nothing
    Public DPC_034 As String = Nothing
    Public DPC_035 As String = Nothing
    Public DPC_036 As String = Nothing
    Public DPC_037 As String = Nothing
    Public DPC_038 As String = Nothing
    Public DPC_039 As String = Nothing
    Public DPC_040 As String = Nothing
    Public DPC_041 As String = Nothing
    Public DPC_042 As String = Nothing
    Public DPC_043 As String = Nothing
    Public DPC_044 As String = Nothing
    Public DPC_045 As String = Nothing
    Public DPC_046 As String = Nothing
    Public DPC_047 As String = Nothing
    Public DPC_048 As String = Nothing
    Public DPC_049 As String = Nothing
    Public DPC_050 As String = Nothing
    Public DPC_051 As String = Nothing
    Public DPC_052 As String = Nothing
    Public DPC_053 As String = Nothing
    Public DPC_054 As String = Nothing
    Public DPC_055 As String = Nothing
    Public DPC_056 As String = Nothing
    Public DPC_057 As String = Nothing
    Public DPC_058 As String = Nothing
    Public DPC_059 As String = Nothing
    Public DPC_060 As String = Nothing
    Public DPC_061 As String = Nothing
    Public DPC_062 As String = Nothing
    Public DPC_063 As String = Nothing
    Public DPC_064 As String = Nothing
    Public DPC_065 As String = Nothing
    Public DPC_066 As String = Nothing
    Public DPC_067 As String = Nothing
    Public DPC_068 As String = Nothing
    Public DPC_069 As String = Nothing
    Public DPC_070 As String = Nothing
    Public DPC_071 As String = Nothing
    Public DPC_072 As String = Nothing
    Public DPC_073 As String = Nothing
    Public DPC_074 As String = Nothing
    Public DPC_075 As String = Nothing
    Public DPC_076 As String = Nothing
    Public DPC_077 As String = Nothing
    Public DPC_078 As String = Nothing
    Public DPC_079 As String = Nothing
    Public DPC_080 As String = Nothing
    Public DPC_081 As String = Nothing
    Public DPC_082 As String = Nothing
    Public DPC_083 As String = Nothing
    Public DPC_084 As String = Nothing
    Public DPC_085 As String = Nothing
    Public DPC_086 As String = Nothing
    Public DPC_087 As String = Nothing
    Public DPC_088 As String = Nothing
    Public DPC_089 As String = Nothing
    Public DPC_090 As String = Nothing
    Public DPC_091 As String = Nothing
    Public DPC_092 As String = Nothing
    Public DPC_093 As String = Nothing
    Public DPC_094 As String = Nothing
    Public DPC_095 As String = Nothing
    Public DPC_096 As String = Nothing
    Public DPC_097 As String = Nothing
    Public DPC_098 As String = Nothing
    Public DPC_099 As String = Nothing
    Public DPC_100 As String = Nothing
    Public DATA_CAPTURE_DT As Date = Nothing
    Public LASTUPDUSER_CD As String = Nothing
    Public LASTUPD_DT As Date = Nothing

    ''' <summary>
    ''' Returns a new instance with every one of the 109 fields assigned from this one. Strings are
    ''' immutable and the other fields are value types, so a later change to either object never
    ''' shows in the other. A field added to the class but missed here comes back at its default in
    ''' the copy, with no error.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_DPC_DPCINFO
        Dim wTarget As New datLORRIRIA_DPC_DPCINFO
        With wTarget
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .HSP_DT = Me.HSP_DT
            .OUT_HSP_DT = Me.OUT_HSP_DT
            .DEPT_CD = Me.DEPT_CD
            .MODEL_YEAR = Me.MODEL_YEAR
            ' Slots are copied in numeric order, matching the declaration order above, so a
            ' missing or doubled line is easy to spot by comparing the two lists.
            .DPC_001 = Me.DPC_001
            .DPC_002 = Me.DPC_002
            .DPC_003 = Me.DPC_003
            .DPC_004 = Me.DPC_004
            .DPC_005 = Me.DPC_005
            .DPC_006 = Me.DPC_006
            .DPC_007 = Me.DPC_007
            .DPC_008 = Me.DPC_008
            .DPC_009 = Me.DPC_009
            .DPC_010 = Me.DPC_010
            .DPC_011 = Me.DPC_011
            .DPC_012 = Me.DPC_012
            .DPC_013 = Me.DPC_013
            .DPC_014 = Me.DPC_014
            .DPC_015 = Me.DPC_015
            .DPC_016 = Me.DPC_016
            .DPC_017 = Me.DPC_017
            .DPC_018 = Me.DPC_018
            .DPC_019 = Me.DPC_019
            .DPC_020 = Me.DPC_020
            .DPC_021 = Me.DPC_021
            .DPC_022 = Me.DPC_022
            .DPC_023 = Me.DPC_023
            .DPC_024 = Me.DPC_024
            .DPC_025 = Me.DPC_025
            .DPC_026 = Me.DPC_026
            .DPC_027 = Me.DPC_027
            .DPC_028 = Me.DPC_028
            .DPC_029 = Me.DPC_029
            .DPC_030 = Me.DPC_030
            .DPC_031 = Me.DPC_031
            .DPC_032 = Me.DPC_032
            .DPC_033 = Me.DPC_033
            .DPC_034 = Me.DPC_034
            .DPC_035 = Me.DPC_035
            .DPC_036 = Me.DPC_036
            .DPC_037 = Me.DPC_037
            .DPC_038 = Me.DPC_038
            .DPC_039 = Me.DPC_039
            .DPC_040 = Me.DPC_040
            .DPC_041 = Me.DPC_041
            .DPC_042 = Me.DPC_042
            .DPC_043 = Me.DPC_043
            .DPC_044 = Me.DPC_044
            .DPC_045 = Me.DPC_045
            .DPC_046 = Me.DPC_046
            .DPC_047 = Me.DPC_047
            .DPC_048 = Me.DPC_048
            .DPC_049 = Me.DPC_049
            .DPC_050 = Me.DPC_050
            .DPC_051 = Me.DPC_051
            .DPC_052 = Me.DPC_052
            .DPC_053 = Me.DPC_053
            .DPC_054 = Me.DPC_054
            .DPC_055 = Me.DPC_055
            .DPC_056 = Me.DPC_056
            .DPC_057 = Me.DPC_057
            .DPC_058 = Me.DPC_058
            .DPC_059 = Me.DPC_059
            .DPC_060 = Me.DPC_060
            .DPC_061 = Me.DPC_061
            .DPC_062 = Me.DPC_062
            .DPC_063 = Me.DPC_063
            .DPC_064 = Me.DPC_064
            .DPC_065 = Me.DPC_065
            .DPC_066 = Me.DPC_066
            .DPC_067 = Me.DPC_067
            .DPC_068 = Me.DPC_068
            .DPC_069 = Me.DPC_069
            .DPC_070 = Me.DPC_070
            .DPC_071 = Me.DPC_071
            .DPC_072 = Me.DPC_072
            .DPC_073 = Me.DPC_073
            .DPC_074 = Me.DPC_074
            .DPC_075 = Me.DPC_075
            .DPC_076 = Me.DPC_076
            .DPC_077 = Me.DPC_077
            .DPC_078 = Me.DPC_078
            .DPC_079 = Me.DPC_079
            .DPC_080 = Me.DPC_080
            .DPC_081 = Me.DPC_081
            .DPC_082 = Me.DPC_082
            .DPC_083 = Me.DPC_083
            .DPC_084 = Me.DPC_084
            .DPC_085 = Me.DPC_085
            .DPC_086 = Me.DPC_086
            .DPC_087 = Me.DPC_087
            .DPC_088 = Me.DPC_088
            .DPC_089 = Me.DPC_089
            .DPC_090 = Me.DPC_090
            .DPC_091 = Me.DPC_091
            .DPC_092 = Me.DPC_092
            .DPC_093 = Me.DPC_093
            .DPC_094 = Me.DPC_094
            .DPC_095 = Me.DPC_095
            .DPC_096 = Me.DPC_096
            .DPC_097 = Me.DPC_097
            .DPC_098 = Me.DPC_098
            .DPC_099 = Me.DPC_099
            .DPC_100 = Me.DPC_100
            ' The last three fields are copied too, so a copy keeps the original's LASTUPDUSER_CD
            ' and LASTUPD_DT until the caller overwrites them.
            .DATA_CAPTURE_DT = Me.DATA_CAPTURE_DT
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT
        End With
        Return wTarget
    End Function
End Class

''' <summary>
''' Because this is a class, assigning an instance to another variable shares the same object.
''' Unlike the other records here it has no Copy, so a separate duplicate needs each of its five
''' fields assigned by hand.
''' </summary>
Public NotInheritable Class datLORRIRIA_DPC_DPCITEMINFO
    ''' <summary>
    ''' Both codes default to 0 until set, so an unset code cannot be told apart from a real code of
    ''' 0.
    ''' </summary>
    Public L_ITM_CD As Integer = 0
    Public S_ITM_CD As Integer = 0
    Public CONTENT As String = Nothing
    ''' <summary>
    ''' ASST_FLG and INPUT_FLG are strings, not Booleans, so checks against them are text
    ''' comparisons that depend on the exact values stored. Both start as Nothing.
    ''' </summary>
    Public ASST_FLG As String = Nothing
    Public INPUT_FLG As String = Nothing
End Class
