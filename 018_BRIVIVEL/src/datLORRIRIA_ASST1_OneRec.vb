#Region " ASSET部 1-1 Class受渡用 "
''' <summary>
''' Carries one chart's assessment scores between layers. Fields are public and unchecked.
''' PATIENT_NO, HSP_HISTORY_NO and CH_NO say which chart the scores belong to.
''' </summary>
Public NotInheritable Class datLORRIRIA_ASST1_OneRec

    ''' <summary>
    ''' Stays Nothing until set, so code reading it must allow for a missing patient number.
    ''' </summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>
    ''' Zero until set. A record that was never filled keeps zero in both key numbers.
    ''' </summary>
    Public HSP_HISTORY_NO As Integer = 0
    ''' <summary>
    ''' CH_NO is an Integer like HSP_HISTORY_NO, so it can hold any value from -2,147,483,648 to
    ''' 2,147,483,647. Nothing in this class rejects a negative or zero chart number, and a caller
    ''' converting a wider value into it gets an overflow on its own side.
    ''' </summary>
    Public CH_NO As Integer = 0
    ''' <summary>
    ''' Every item starts at zero, so an item never filled in can't be told apart from a real score
    ''' of zero.
    ''' </summary>
    Public ASST_ITM001 As Integer = 0
    ''' <summary>
    ''' Items run ASST_ITM001 to ASST_ITM132 with no gaps, 132 fields in all. Each name is
    ''' "ASST_ITM" plus a three-digit, zero-padded number, so item 7 is ASST_ITM007 and item 12 is
    ''' ASST_ITM012. Code that builds a field name from an item number must pad it the same way. No
    ''' field checks its range, so any Integer, including a negative one, is accepted as a score.
    ''' </summary>
    Public ASST_ITM002 As Integer = 0
    Public ASST_ITM003 As Integer = 0
    Public ASST_ITM004 As Integer = 0
    Public ASST_ITM005 As Integer = 0
    Public ASST_ITM006 As Integer = 0
    Public ASST_ITM007 As Integer = 0
    Public ASST_ITM008 As Integer = 0
    Public ASST_ITM009 As Integer = 0
    Public ASST_ITM010 As Integer = 0
    Public ASST_ITM011 As Integer = 0
    Public ASST_ITM012 As Integer = 0
    Public ASST_ITM013 As Integer = 0
    Public ASST_ITM014 As Integer = 0
    Public ASST_ITM015 As Integer = 0
    Public ASST_ITM016 As Integer = 0
    Public ASST_ITM017 As Integer = 0
    Public ASST_ITM018 As Integer = 0
    Public ASST_ITM019 As Integer = 0
    Public ASST_ITM020 As Integer = 0
    Public ASST_ITM021 As Integer = 0
    Public ASST_ITM022 As Integer = 0
    Public ASST_ITM023 As Integer = 0
    Public ASST_ITM024 As Integer = 0
    Public ASST_ITM025 As Integer = 0
    Public ASST_ITM026 As Integer = 0
    Public ASST_ITM027 As Integer = 0
    Public ASST_ITM028 As Integer = 0
    Public ASST_ITM029 As Integer = 0
    Public ASST_ITM030 As Integer = 0
    Public ASST_ITM031 As Integer = 0
    Public ASST_ITM032 As Integer = 0
    Public ASST_ITM033 As Integer = 0
    Public ASST_ITM034 As Integer = 0
    Public ASST_ITM035 As Integer = 0
    Public ASST_ITM036 As Integer = 0
    Public ASST_ITM037 As Integer = 0
    Public ASST_ITM038 As Integer = 0
    Public ASST_ITM039 As Integer = 0
    Public ASST_ITM040 As Integer = 0
    Public ASST_ITM041 As Integer = 0
    Public ASST_ITM042 As Integer = 0
    Public ASST_ITM043 As Integer = 0
    Public ASST_ITM044 As Integer = 0
    Public ASST_ITM045 As Integer = 0
    Public ASST_ITM046 As Integer = 0
    Public ASST_ITM047 As Integer = 0
    Public ASST_ITM048 As Integer = 0
    Public ASST_ITM049 As Integer = 0
    Public ASST_ITM050 As Integer = 0
    Public ASST_ITM051 As Integer = 0
    Public ASST_ITM052 As Integer = 0
    Public ASST_ITM053 As Integer = 0
    Public ASST_ITM054 As Integer = 0
    Public ASST_ITM055 As Integer = 0
    Public ASST_ITM056 As Integer = 0
    Public ASST_ITM057 As Integer = 0
    Public ASST_ITM058 As Integer = 0
    Public ASST_ITM059 As Integer = 0
    Public ASST_ITM060 As Integer = 0
    Public ASST_ITM061 As Integer = 0
    Public ASST_ITM062 As Integer = 0
    Public ASST_ITM063 As Integer = 0
    Public ASST_ITM064 As Integer = 0
    Public ASST_ITM065 As Integer = 0
    Public ASST_ITM066 As Integer = 0
    Public ASST_ITM067 As Integer = 0
    Public ASST_ITM068 As Integer = 0
    Public ASST_ITM069 As Integer = 0
    Public ASST_ITM070 As Integer = 0
    Public ASST_ITM071 As Integer = 0
    Public ASST_ITM072 As Integer = 0
    Public ASST_ITM073 As Integer = 0
    Public ASST_ITM074 As Integer = 0
    Public ASST_ITM075 As Integer = 0
    Public ASST_ITM076 As Integer = 0
    Public ASST_ITM077 As Integer = 0
    Public ASST_ITM078 As Integer = 0
    Public ASST_ITM079 As Integer = 0
    Public ASST_ITM080 As Integer = 0
    Public ASST_ITM081 As Integer = 0
    Public ASST_ITM082 As Integer = 0
    Public ASST_ITM083 As Integer = 0
    Public ASST_ITM084 As Integer = 0
    Public ASST_ITM085 As Integer = 0
    Public ASST_ITM086 As Integer = 0
    Public ASST_ITM087 As Integer = 0
    Public ASST_ITM088 As Integer = 0
    Public ASST_ITM089 As Integer = 0
    Public ASST_ITM090 As Integer = 0
    Public ASST_ITM091 As Integer = 0
    Public ASST_ITM092 As Integer = 0
    Public ASST_ITM093 As Integer = 0
    Public ASST_ITM094 As Integer = 0
    Public ASST_ITM095 As Integer = 0
    Public ASST_ITM096 As Integer = 0
    Public ASST_ITM097 As Integer = 0
    Public ASST_ITM098 As Integer = 0
    Public ASST_ITM099 As Integer = 0
    ''' <summary>
    ''' From item 100 on, the number needs all three digits, so no padding is added. Every item name
    ''' stays 11 characters long, which keeps name-based lookups uniform across the whole range.
    ''' </summary>
    Public ASST_ITM100 As Integer = 0
    Public ASST_ITM101 As Integer = 0
    Public ASST_ITM102 As Integer = 0
    Public ASST_ITM103 As Integer = 0
    Public ASST_ITM104 As Integer = 0
    Public ASST_ITM105 As Integer = 0
    Public ASST_ITM106 As Integer = 0
    Public ASST_ITM107 As Integer = 0
    Public ASST_ITM108 As Integer = 0
    Public ASST_ITM109 As Integer = 0
    Public ASST_ITM110 As Integer = 0
    Public ASST_ITM111 As Integer = 0
    Public ASST_ITM112 As Integer = 0
    Public ASST_ITM113 As Integer = 0
    Public ASST_ITM114 As Integer = 0
    Public ASST_ITM115 As Integer = 0
    Public ASST_ITM116 As Integer = 0
    Public ASST_ITM117 As Integer = 0
    Public ASST_ITM118 As Integer = 0
    Public ASST_ITM119 As Integer = 0
    Public ASST_ITM120 As Integer = 0
    Public ASST_ITM121 As Integer = 0
    Public ASST_ITM122 As Integer = 0
    Public ASST_ITM123 As Integer = 0
    Public ASST_ITM124 As Integer = 0
    Public ASST_ITM125 As Integer = 0
    Public ASST_ITM126 As Integer = 0
    Public ASST_ITM127 As Integer = 0
    Public ASST_ITM128 As Integer = 0
    Public ASST_ITM129 As Integer = 0
    Public ASST_ITM130 As Integer = 0
    Public ASST_ITM131 As Integer = 0
    ''' <summary>
    ''' ASST_ITM132 is the last item field. A loop over the items should stop at 132, because there
    ''' is no ASST_ITM133 to read or write.
    ''' </summary>
    Public ASST_ITM132 As Integer = 0
    ''' <summary>
    ''' LASTUPDUSER_CD stays Nothing until set, the same as PATIENT_NO. Code that reads it, or
    ''' compares it between two records, must handle Nothing as well as an empty string.
    ''' </summary>
    Public LASTUPDUSER_CD As String = Nothing
    ''' <summary>
    ''' Nothing here gives the Date default, DateTime.MinValue, not a null. A database NULL in this
    ''' column has to be mapped by the caller.
    ''' </summary>
    Public LASTUPD_DT As Date = Nothing


    ''' <summary>
    ''' Returns a new record with every field set from this one. All fields are Integer, Date or
    ''' String. The first two are value types and strings can't be changed in place, so later edits
    ''' to either record don't reach the other.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_ASST1_OneRec
        ' The function name serves as the return variable, and the new record is what the caller
        ' gets back.
        Copy = New datLORRIRIA_ASST1_OneRec

        ' The list below must name every field. A field added to the class but left out here comes
        ' back at its default in the copy, with no error.
        With Copy
            ' Inside the With block, a name starting with a dot means the field on the new record,
            ' and Me means the record being copied. Swapping the two sides on any line would write
            ' the new record's defaults back over the source, and nothing would flag it. An unset
            ' PATIENT_NO is copied across as Nothing, with no check.
            .PATIENT_NO = Me.PATIENT_NO
            ' The three key fields are copied unchanged, so the copy points at the same chart as
            ' the source. A caller that wants the scores under another chart must overwrite
            ' PATIENT_NO, HSP_HISTORY_NO and CH_NO after Copy returns.
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            ' Each item line touches only its own field, so the lines could run in any order. Each
            ' one matters, though. If the line for, say, item 050 were dropped, a source holding 3
            ' there would give a copy holding 0, and that reads as a real score.
            .ASST_ITM001 = Me.ASST_ITM001
            .ASST_ITM002 = Me.ASST_ITM002
            .ASST_ITM003 = Me.ASST_ITM003
            .ASST_ITM004 = Me.ASST_ITM004
            .ASST_ITM005 = Me.ASST_ITM005
            .ASST_ITM006 = Me.ASST_ITM006
            .ASST_ITM007 = Me.ASST_ITM007
            .ASST_ITM008 = Me.ASST_ITM008
            .ASST_ITM009 = Me.ASST_ITM009
            .ASST_ITM010 = Me.ASST_ITM010
            .ASST_ITM011 = Me.ASST_ITM011
            .ASST_ITM012 = Me.ASST_ITM012
            .ASST_ITM013 = Me.ASST_ITM013
            .ASST_ITM014 = Me.ASST_ITM014
            .ASST_ITM015 = Me.ASST_ITM015
            .ASST_ITM016 = Me.ASST_ITM016
            .ASST_ITM017 = Me.ASST_ITM017
            .ASST_ITM018 = Me.ASST_ITM018
            .ASST_ITM019 = Me.ASST_ITM019
            .ASST_ITM020 = Me.ASST_ITM020
            .ASST_ITM021 = Me.ASST_ITM021
            .ASST_ITM022 = Me.ASST_ITM022
            ' The lines keep the same one-to-one pattern as the fields, so the item number on both
            ' sides must match. Copying ASST_ITM023 into ASST_ITM022, for example, would move a
            ' score to the wrong item without any error.
            .ASST_ITM023 = Me.ASST_ITM023
            .ASST_ITM024 = Me.ASST_ITM024
            .ASST_ITM025 = Me.ASST_ITM025
            .ASST_ITM026 = Me.ASST_ITM026
            .ASST_ITM027 = Me.ASST_ITM027
            .ASST_ITM028 = Me.ASST_ITM028
            .ASST_ITM029 = Me.ASST_ITM029
            .ASST_ITM030 = Me.ASST_ITM030
            .ASST_ITM031 = Me.ASST_ITM031
            .ASST_ITM032 = Me.ASST_ITM032
            .ASST_ITM033 = Me.ASST_ITM033
            .ASST_ITM034 = Me.ASST_ITM034
            .ASST_ITM035 = Me.ASST_ITM035
            .ASST_ITM036 = Me.ASST_ITM036
            .ASST_ITM037 = Me.ASST_ITM037
            .ASST_ITM038 = Me.ASST_ITM038
            .ASST_ITM039 = Me.ASST_ITM039
            .ASST_ITM040 = Me.ASST_ITM040
            .ASST_ITM041 = Me.ASST_ITM041
            .ASST_ITM042 = Me.ASST_ITM042
            .ASST_ITM043 = Me.ASST_ITM043
            .ASST_ITM044 = Me.ASST_ITM044
            .ASST_ITM045 = Me.ASST_ITM045
            .ASST_ITM046 = Me.ASST_ITM046
            .ASST_ITM047 = Me.ASST_ITM047
            .ASST_ITM048 = Me.ASST_ITM048
            .ASST_ITM049 = Me.ASST_ITM049
            .ASST_ITM050 = Me.ASST_ITM050
            .ASST_ITM051 = Me.ASST_ITM051
            .ASST_ITM052 = Me.ASST_ITM052
            .ASST_ITM053 = Me.ASST_ITM053
            .ASST_ITM054 = Me.ASST_ITM054
            .ASST_ITM055 = Me.ASST_ITM055
            .ASST_ITM056 = Me.ASST_ITM056
            .ASST_ITM057 = Me.ASST_ITM057
            .ASST_ITM058 = Me.ASST_ITM058
            .ASST_ITM059 = Me.ASST_ITM059
            .ASST_ITM060 = Me.ASST_ITM060
            .ASST_ITM061 = Me.ASST_ITM061
            .ASST_ITM062 = Me.ASST_ITM062
            .ASST_ITM063 = Me.ASST_ITM063
            .ASST_ITM064 = Me.ASST_ITM064
            .ASST_ITM065 = Me.ASST_ITM065
            .ASST_ITM066 = Me.ASST_ITM066
            .ASST_ITM067 = Me.ASST_ITM067
            .ASST_ITM068 = Me.ASST_ITM068
            .ASST_ITM069 = Me.ASST_ITM069
            .ASST_ITM070 = Me.ASST_ITM070
            .ASST_ITM071 = Me.ASST_ITM071
            .ASST_ITM072 = Me.ASST_ITM072
            .ASST_ITM073 = Me.ASST_ITM073
            .ASST_ITM074 = Me.ASST_ITM074
            .ASST_ITM075 = Me.ASST_ITM075
            .ASST_ITM076 = Me.ASST_ITM076
            .ASST_ITM077 = Me.ASST_ITM077
            .ASST_ITM078 = Me.ASST_ITM078
            .ASST_ITM079 = Me.ASST_ITM079
            .ASST_ITM080 = Me.ASST_ITM080
            .ASST_ITM081 = Me.ASST_ITM081
            .ASST_ITM082 = Me.ASST_ITM082
            .ASST_ITM083 = Me.ASST_ITM083
            .ASST_ITM084 = Me.ASST_ITM084
            .ASST_ITM085 = Me.ASST_ITM085
            .ASST_ITM086 = Me.ASST_ITM086
            .ASST_ITM087 = Me.ASST_ITM087
            .ASST_ITM088 = Me.ASST_ITM088
            .ASST_ITM089 = Me.ASST_ITM089
            .ASST_ITM090 = Me.ASST_ITM090
            .ASST_ITM091 = Me.ASST_ITM091
            .ASST_ITM092 = Me.ASST_ITM092
            .ASST_ITM093 = Me.ASST_ITM093
            .ASST_ITM094 = Me.ASST_ITM094
            .ASST_ITM095 = Me.ASST_ITM095
            .ASST_ITM096 = Me.ASST_ITM096
            .ASST_ITM097 = Me.ASST_ITM097
            .ASST_ITM098 = Me.ASST_ITM098
            .ASST_ITM099 = Me.ASST_ITM099
            ' Items 100 to 132 follow the same pattern. Comparing this block against the field
            ' list, line by line, is the simplest way to confirm that all 132 items are still
            ' copied after an edit.
            .ASST_ITM100 = Me.ASST_ITM100
            .ASST_ITM101 = Me.ASST_ITM101
            .ASST_ITM102 = Me.ASST_ITM102
            .ASST_ITM103 = Me.ASST_ITM103
            .ASST_ITM104 = Me.ASST_ITM104
            .ASST_ITM105 = Me.ASST_ITM105
            .ASST_ITM106 = Me.ASST_ITM106
            .ASST_ITM107 = Me.ASST_ITM107
            .ASST_ITM108 = Me.ASST_ITM108
            .ASST_ITM109 = Me.ASST_ITM109
            .ASST_ITM110 = Me.ASST_ITM110
            .ASST_ITM111 = Me.ASST_ITM111
            .ASST_ITM112 = Me.ASST_ITM112
            .ASST_ITM113 = Me.ASST_ITM113
            .ASST_ITM114 = Me.ASST_ITM114
            .ASST_ITM115 = Me.ASST_ITM115
            .ASST_ITM116 = Me.ASST_ITM116
            .ASST_ITM117 = Me.ASST_ITM117
            .ASST_ITM118 = Me.ASST_ITM118
            .ASST_ITM119 = Me.ASST_ITM119
            .ASST_ITM120 = Me.ASST_ITM120
            .ASST_ITM121 = Me.ASST_ITM121
            .ASST_ITM122 = Me.ASST_ITM122
            .ASST_ITM123 = Me.ASST_ITM123
            .ASST_ITM124 = Me.ASST_ITM124
            .ASST_ITM125 = Me.ASST_ITM125
            .ASST_ITM126 = Me.ASST_ITM126
            .ASST_ITM127 = Me.ASST_ITM127
            .ASST_ITM128 = Me.ASST_ITM128
            .ASST_ITM129 = Me.ASST_ITM129
            .ASST_ITM130 = Me.ASST_ITM130
            .ASST_ITM131 = Me.ASST_ITM131
            ' This is the last score copied. After it, the copy holds the same 132 item values as
            ' the source, so each pair of matching fields compares equal right after Copy returns.
            .ASST_ITM132 = Me.ASST_ITM132
            ' The update stamp is copied too, so the copy carries the original's last updater and
            ' time until the caller sets new ones.
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            ' Date is a value type, so the copy gets the same instant as the source. A source
            ' whose LASTUPD_DT was never set gives a copy with that same default. A caller that
            ' treats the stamp as a concurrency or change marker will see both records as updated
            ' at the same moment until one of them is stamped again.
            .LASTUPD_DT = Me.LASTUPD_DT
        End With

    End Function

End Class
#End Region
