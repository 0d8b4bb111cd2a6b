''' <summary>
''' Holds one record of string values: three identifying fields (PATIENT_NO, HSP_HISTORY_NO, CH_NO)
''' and 132 numbered item fields, ASST_ITM001 through ASST_ITM132, with no logic beyond resetting
''' them. The constructor runs clear, so a new instance has every field equal to String.Empty rather
''' than Nothing, and clear can be called again to reuse the same instance for another record.
''' Dispose moves every field to Nothing instead, so a cleared instance and a disposed one differ
''' for code that tests for Nothing or reads members such as Length. Each field appears in three
''' places, the property list, clear and Dispose, and all three must be kept in step when a field is
''' added, renamed or removed.
''' </summary>
Public NotInheritable Class clsRALMEVO_LORRIRIA_ASST1
    Implements IDisposable

#Region "basic class IDisposable Support ..."

    ''' <summary>
    ''' Starts False by default and is set by the first Dispose call. Nothing else in the class
    ''' reads it, so the properties stay readable and writable after disposal.
    ''' </summary>
    Private disposedValue As Boolean   ' To detect redundant calls

    ' IDisposable
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' Only the first call does any work. For example, if a Using block ends after an explicit
        ' Dispose call, the second call finds disposedValue True and the fields stay Nothing.
        If Not Me.disposedValue Then
            ' Only the True path does work. The public Dispose is the only caller in the class and
            ' always passes True. Because the class is NotInheritable and declares no Finalize, no
            ' path here runs with disposing False.
            If disposing Then
                ' Sets each field to Nothing rather than String.Empty, the opposite of clear.
                ' After disposal PATIENT_NO.Length throws a NullReferenceException. A VB
                ' comparison such as PATIENT_NO = "" still yields True, because VB string equality
                ' treats Nothing as an empty string.
                PATIENT_NO = Nothing
                HSP_HISTORY_NO = Nothing
                CH_NO = Nothing
                ' The item fields are reset in numeric order, 001 to 132, matching the declaration
                ' order below. Comparing the three lists side by side makes a missing entry easy
                ' to spot.
                ASST_ITM001 = Nothing
                ASST_ITM002 = Nothing
                ASST_ITM003 = Nothing
                ASST_ITM004 = Nothing
                ASST_ITM005 = Nothing
                ASST_ITM006 = Nothing
                ASST_ITM007 = Nothing
                ASST_ITM008 = Nothing
                ASST_ITM009 = Nothing
                ASST_ITM010 = Nothing
                ASST_ITM011 = Nothing
                ASST_ITM012 = Nothing
                ASST_ITM013 = Nothing
                ASST_ITM014 = Nothing
                ASST_ITM015 = Nothing
                ASST_ITM016 = Nothing
                ASST_ITM017 = Nothing
                ASST_ITM018 = Nothing
                ASST_ITM019 = Nothing
                ASST_ITM020 = Nothing
                ASST_ITM021 = Nothing
                ASST_ITM022 = Nothing
                ASST_ITM023 = Nothing
                ASST_ITM024 = Nothing
                ASST_ITM025 = Nothing
                ASST_ITM026 = Nothing
                ASST_ITM027 = Nothing
                ASST_ITM028 = Nothing
                ASST_ITM029 = Nothing
                ASST_ITM030 = Nothing
                ASST_ITM031 = Nothing
                ASST_ITM032 = Nothing
                ASST_ITM033 = Nothing
                ASST_ITM034 = Nothing
                ASST_ITM035 = Nothing
                ASST_ITM036 = Nothing
                ASST_ITM037 = Nothing
                ASST_ITM038 = Nothing
                ASST_ITM039 = Nothing
                ASST_ITM040 = Nothing
                ASST_ITM041 = Nothing
                ASST_ITM042 = Nothing
                ASST_ITM043 = Nothing
                ASST_ITM044 = Nothing
                ASST_ITM045 = Nothing
                ASST_ITM046 = Nothing
                ASST_ITM047 = Nothing
                ASST_ITM048 = Nothing
                ASST_ITM049 = Nothing
                ASST_ITM050 = Nothing
                ASST_ITM051 = Nothing
                ASST_ITM052 = Nothing
                ASST_ITM053 = Nothing
                ASST_ITM054 = Nothing
                ASST_ITM055 = Nothing
                ASST_ITM056 = Nothing
                ASST_ITM057 = Nothing
                ASST_ITM058 = Nothing
                ASST_ITM059 = Nothing
                ASST_ITM060 = Nothing
                ASST_ITM061 = Nothing
                ASST_ITM062 = Nothing
                ASST_ITM063 = Nothing
                ASST_ITM064 = Nothing
                ASST_ITM065 = Nothing
                ASST_ITM066 = Nothing
                ASST_ITM067 = Nothing
                ASST_ITM068 = Nothing
                ASST_ITM069 = Nothing
                ASST_ITM070 = Nothing
                ASST_ITM071 = Nothing
                ASST_ITM072 = Nothing
                ASST_ITM073 = Nothing
                ASST_ITM074 = Nothing
                ASST_ITM075 = Nothing
                ASST_ITM076 = Nothing
                ASST_ITM077 = Nothing
                ASST_ITM078 = Nothing
                ASST_ITM079 = Nothing
                ASST_ITM080 = Nothing
                ASST_ITM081 = Nothing
                ASST_ITM082 = Nothing
                ASST_ITM083 = Nothing
                ASST_ITM084 = Nothing
                ASST_ITM085 = Nothing
                ASST_ITM086 = Nothing
                ASST_ITM087 = Nothing
                ASST_ITM088 = Nothing
                ASST_ITM089 = Nothing
                ASST_ITM090 = Nothing
                ASST_ITM091 = Nothing
                ASST_ITM092 = Nothing
                ASST_ITM093 = Nothing
                ASST_ITM094 = Nothing
                ASST_ITM095 = Nothing
                ASST_ITM096 = Nothing
                ASST_ITM097 = Nothing
                ASST_ITM098 = Nothing
                ASST_ITM099 = Nothing
                ASST_ITM100 = Nothing
                ASST_ITM101 = Nothing
                ASST_ITM102 = Nothing
                ASST_ITM103 = Nothing
                ASST_ITM104 = Nothing
                ASST_ITM105 = Nothing
                ASST_ITM106 = Nothing
                ASST_ITM107 = Nothing
                ASST_ITM108 = Nothing
                ASST_ITM109 = Nothing
                ASST_ITM110 = Nothing
                ASST_ITM111 = Nothing
                ASST_ITM112 = Nothing
                ASST_ITM113 = Nothing
                ASST_ITM114 = Nothing
                ASST_ITM115 = Nothing
                ASST_ITM116 = Nothing
                ASST_ITM117 = Nothing
                ASST_ITM118 = Nothing
                ASST_ITM119 = Nothing
                ASST_ITM120 = Nothing
                ASST_ITM121 = Nothing
                ASST_ITM122 = Nothing
                ASST_ITM123 = Nothing
                ASST_ITM124 = Nothing
                ASST_ITM125 = Nothing
                ASST_ITM126 = Nothing
                ASST_ITM127 = Nothing
                ASST_ITM128 = Nothing
                ASST_ITM129 = Nothing
                ASST_ITM130 = Nothing
                ASST_ITM131 = Nothing
                ' ASST_ITM132 is the last item reset here. A new ASST_ITM133 property would keep
                ' whatever value it held at disposal unless a matching line is added here.
                ASST_ITM132 = Nothing
            End If
        End If

        ' Set outside the disposing check so the flag flips on either path. A call with disposing
        ' False would still mark the object disposed without touching the fields.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' Removes this instance from the finalization queue. Since the class declares no Finalize,
        ' the field reset in Dispose(True) is the whole of the cleanup.
        GC.SuppressFinalize(Me)
    End Sub


#End Region

#Region " basic class properties..."

    ''' <summary>
    ''' Auto-implemented, so there is no validation. Any string, including Nothing or one of any
    ''' length, can be assigned, and the class never trims or checks it.
    ''' </summary>
    Public Property PATIENT_NO As String
    Public Property HSP_HISTORY_NO As String
    ''' <summary>
    ''' With PATIENT_NO and HSP_HISTORY_NO, these are the only fields without a numeric suffix. The
    ''' class does not combine, compare or validate them.
    ''' </summary>
    Public Property CH_NO As String

#End Region

#Region " basic class instance methods..."

    ''' <summary>
    ''' Auto-properties of type String would otherwise start as Nothing. Calling clear makes them
    ''' begin as String.Empty, so code reading a fresh instance can call string members without a
    ''' null check.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Public, so callers can reset an instance between records instead of creating a new one. It
    ''' does not touch disposedValue. Clearing a disposed instance therefore makes its fields empty
    ''' again while leaving it marked disposed, and a later Dispose call will not set them to
    ''' Nothing a second time.
    ''' </summary>
    Public Sub clear()
        ' The three key fields are reset before the items. The order has no effect because no
        ' field depends on another.
        PATIENT_NO = String.Empty
        HSP_HISTORY_NO = String.Empty
        CH_NO = String.Empty
        ' The item block runs 001 to 132 with three-digit zero-padded suffixes, the same numbering
        ' as the declarations. A field left out here would start as Nothing in a new instance
        ' while its neighbours start empty.
        ASST_ITM001 = String.Empty
        ASST_ITM002 = String.Empty
        ASST_ITM003 = String.Empty
        ASST_ITM004 = String.Empty
        ASST_ITM005 = String.Empty
        ASST_ITM006 = String.Empty
        ASST_ITM007 = String.Empty
        ASST_ITM008 = String.Empty
        ASST_ITM009 = String.Empty
        ASST_ITM010 = String.Empty
        ASST_ITM011 = String.Empty
        ASST_ITM012 = String.Empty
        ASST_ITM013 = String.Empty
        ASST_ITM014 = String.Empty
        ASST_ITM015 = String.Empty
        ASST_ITM016 = String.Empty
        ASST_ITM017 = String.Empty
        ASST_ITM018 = String.Empty
        ASST_ITM019 = String.Empty
        ASST_ITM020 = String.Empty
        ASST_ITM021 = String.Empty
        ASST_ITM022 = String.Empty
        ASST_ITM023 = String.Empty
        ASST_ITM024 = String.Empty
        ASST_ITM025 = String.Empty
        ASST_ITM026 = String.Empty
        ASST_ITM027 = String.Empty
        ASST_ITM028 = String.Empty
        ASST_ITM029 = String.Empty
        ASST_ITM030 = String.Empty
        ASST_ITM031 = String.Empty
        ASST_ITM032 = String.Empty
        ASST_ITM033 = String.Empty
        ASST_ITM034 = String.Empty
        ASST_ITM035 = String.Empty
        ASST_ITM036 = String.Empty
        ASST_ITM037 = String.Empty
        ASST_ITM038 = String.Empty
        ASST_ITM039 = String.Empty
        ASST_ITM040 = String.Empty
        ASST_ITM041 = String.Empty
        ASST_ITM042 = String.Empty
        ASST_ITM043 = String.Empty
        ASST_ITM044 = String.Empty
        ASST_ITM045 = String.Empty
        ASST_ITM046 = String.Empty
        ASST_ITM047 = String.Empty
        ASST_ITM048 = String.Empty
        ASST_ITM049 = String.Empty
        ASST_ITM050 = String.Empty
        ASST_ITM051 = String.Empty
        ASST_ITM052 = String.Empty
        ASST_ITM053 = String.Empty
        ASST_ITM054 = String.Empty
        ASST_ITM055 = String.Empty
        ASST_ITM056 = String.Empty
        ASST_ITM057 = String.Empty
        ASST_ITM058 = String.Empty
        ASST_ITM059 = String.Empty
        ASST_ITM060 = String.Empty
        ASST_ITM061 = String.Empty
        ASST_ITM062 = String.Empty
        ASST_ITM063 = String.Empty
        ASST_ITM064 = String.Empty
        ASST_ITM065 = String.Empty
        ASST_ITM066 = String.Empty
        ASST_ITM067 = String.Empty
        ASST_ITM068 = String.Empty
        ASST_ITM069 = String.Empty
        ASST_ITM070 = String.Empty
        ASST_ITM071 = String.Empty
        ASST_ITM072 = String.Empty
        ASST_ITM073 = String.Empty
        ASST_ITM074 = String.Empty
        ASST_ITM075 = String.Empty
        ASST_ITM076 = String.Empty
        ASST_ITM077 = String.Empty
        ASST_ITM078 = String.Empty
        ASST_ITM079 = String.Empty
        ASST_ITM080 = String.Empty
        ASST_ITM081 = String.Empty
        ASST_ITM082 = String.Empty
        ASST_ITM083 = String.Empty
        ASST_ITM084 = String.Empty
        ASST_ITM085 = String.Empty
        ASST_ITM086 = String.Empty
        ASST_ITM087 = String.Empty
        ASST_ITM088 = String.Empty
        ASST_ITM089 = String.Empty
        ASST_ITM090 = String.Empty
        ASST_ITM091 = String.Empty
        ASST_ITM092 = String.Empty
        ASST_ITM093 = String.Empty
        ASST_ITM094 = String.Empty
        ASST_ITM095 = String.Empty
        ASST_ITM096 = String.Empty
        ASST_ITM097 = String.Empty
        ASST_ITM098 = String.Empty
        ASST_ITM099 = String.Empty
        ASST_ITM100 = String.Empty
        ASST_ITM101 = String.Empty
        ASST_ITM102 = String.Empty
        ASST_ITM103 = String.Empty
        ASST_ITM104 = String.Empty
        ASST_ITM105 = String.Empty
        ASST_ITM106 = String.Empty
        ASST_ITM107 = String.Empty
        ASST_ITM108 = String.Empty
        ASST_ITM109 = String.Empty
        ASST_ITM110 = String.Empty
        ASST_ITM111 = String.Empty
        ASST_ITM112 = String.Empty
        ASST_ITM113 = String.Empty
        ASST_ITM114 = String.Empty
        ASST_ITM115 = String.Empty
        ASST_ITM116 = String.Empty
        ASST_ITM117 = String.Empty
        ASST_ITM118 = String.Empty
        ASST_ITM119 = String.Empty
        ASST_ITM120 = String.Empty
        ASST_ITM121 = String.Empty
        ASST_ITM122 = String.Empty
        ASST_ITM123 = String.Empty
        ASST_ITM124 = String.Empty
        ASST_ITM125 = String.Empty
        ASST_ITM126 = String.Empty
        ASST_ITM127 = String.Empty
        ASST_ITM128 = String.Empty
        ASST_ITM129 = String.Empty
        ASST_ITM130 = String.Empty
        ASST_ITM131 = String.Empty
        ' After this line all 135 String properties are empty. None of them gets a default other
        ' than String.Empty.
        ASST_ITM132 = String.Empty
    End Sub

#End Region

    ''' <summary>
    ''' Item properties, all auto-implemented Strings with no range or format check. They are
    ''' declared after the methods that use them, which VB allows because member order within a
    ''' class does not matter.
    ''' </summary>
    Public Property ASST_ITM001 As String
    Public Property ASST_ITM002 As String
    Public Property ASST_ITM003 As String
    Public Property ASST_ITM004 As String
    Public Property ASST_ITM005 As String
    Public Property ASST_ITM006 As String
    Public Property ASST_ITM007 As String
    Public Property ASST_ITM008 As String
    Public Property ASST_ITM009 As String
    Public Property ASST_ITM010 As String
    Public Property ASST_ITM011 As String
    Public Property ASST_ITM012 As String
    Public Property ASST_ITM013 As String
    Public Property ASST_ITM014 As String
    Public Property ASST_ITM015 As String
    Public Property ASST_ITM016 As String
    Public Property ASST_ITM017 As String
    Public Property ASST_ITM018 As String
    Public Property ASST_ITM019 As String
    Public Property ASST_ITM020 As String
    Public Property ASST_ITM021 As String
    Public Property ASST_ITM022 As String
    Public Property ASST_ITM023 As String
    Public Property ASST_ITM024 As String
    Public Property ASST_ITM025 As String
    Public Property ASST_ITM026 As String
    Public Property ASST_ITM027 As String
    Public Property ASST_ITM028 As String
    Public Property ASST_ITM029 As String
    Public Property ASST_ITM030 As String
    Public Property ASST_ITM031 As String
    Public Property ASST_ITM032 As String
    Public Property ASST_ITM033 As String
    Public Property ASST_ITM034 As String
    Public Property ASST_ITM035 As String
    Public Property ASST_ITM036 As String
    Public Property ASST_ITM037 As String
    Public Property ASST_ITM038 As String
    Public Property ASST_ITM039 As String
    Public Property ASST_ITM040 As String
    Public Property ASST_ITM041 As String
    Public Property ASST_ITM042 As String
    Public Property ASST_ITM043 As String
    Public Property ASST_ITM044 As String
    Public Property ASST_ITM045 As String
    Public Property ASST_ITM046 As String
    Public Property ASST_ITM047 As String
    Public Property ASST_ITM048 As String
    Public Property ASST_ITM049 As String
    Public Property ASST_ITM050 As String
    Public Property ASST_ITM051 As String
    Public Property ASST_ITM052 As String
    Public Property ASST_ITM053 As String
    Public Property ASST_ITM054 As String
    Public Property ASST_ITM055 As String
    Public Property ASST_ITM056 As String
    Public Property ASST_ITM057 As String
    Public Property ASST_ITM058 As String
    Public Property ASST_ITM059 As String
    Public Property ASST_ITM060 As String
    Public Property ASST_ITM061 As String
    Public Property ASST_ITM062 As String
    Public Property ASST_ITM063 As String
    Public Property ASST_ITM064 As String
    Public Property ASST_ITM065 As String
    Public Property ASST_ITM066 As String
    Public Property ASST_ITM067 As String
    Public Property ASST_ITM068 As String
    Public Property ASST_ITM069 As String
    Public Property ASST_ITM070 As String
    Public Property ASST_ITM071 As String
    Public Property ASST_ITM072 As String
    Public Property ASST_ITM073 As String
    Public Property ASST_ITM074 As String
    Public Property ASST_ITM075 As String
    Public Property ASST_ITM076 As String
    Public Property ASST_ITM077 As String
    Public Property ASST_ITM078 As String
    Public Property ASST_ITM079 As String
    Public Property ASST_ITM080 As String
    Public Property ASST_ITM081 As String
    Public Property ASST_ITM082 As String
    Public Property ASST_ITM083 As String
    Public Property ASST_ITM084 As String
    Public Property ASST_ITM085 As String
    Public Property ASST_ITM086 As String
    Public Property ASST_ITM087 As String
    Public Property ASST_ITM088 As String
    Public Property ASST_ITM089 As String
    Public Property ASST_ITM090 As String
    Public Property ASST_ITM091 As String
    Public Property ASST_ITM092 As String
    Public Property ASST_ITM093 As String
    Public Property ASST_ITM094 As String
    Public Property ASST_ITM095 As String
    Public Property ASST_ITM096 As String
    Public Property ASST_ITM097 As String
    Public Property ASST_ITM098 As String
    Public Property ASST_ITM099 As String
    Public Property ASST_ITM100 As String
    Public Property ASST_ITM101 As String
    Public Property ASST_ITM102 As String
    Public Property ASST_ITM103 As String
    Public Property ASST_ITM104 As String
    Public Property ASST_ITM105 As String
    Public Property ASST_ITM106 As String
    Public Property ASST_ITM107 As String
    Public Property ASST_ITM108 As String
    Public Property ASST_ITM109 As String
    Public Property ASST_ITM110 As String
    Public Property ASST_ITM111 As String
    Public Property ASST_ITM112 As String
    Public Property ASST_ITM113 As String
    Public Property ASST_ITM114 As String
    Public Property ASST_ITM115 As String
    Public Property ASST_ITM116 As String
    Public Property ASST_ITM117 As String
    Public Property ASST_ITM118 As String
    Public Property ASST_ITM119 As String
    Public Property ASST_ITM120 As String
    Public Property ASST_ITM121 As String
    Public Property ASST_ITM122 As String
    Public Property ASST_ITM123 As String
    Public Property ASST_ITM124 As String
    Public Property ASST_ITM125 As String
    Public Property ASST_ITM126 As String
    Public Property ASST_ITM127 As String
    Public Property ASST_ITM128 As String
    Public Property ASST_ITM129 As String
    Public Property ASST_ITM130 As String
    Public Property ASST_ITM131 As String
    ''' <summary>
    ''' Final item. The count of 132 is fixed by these declarations, and nothing in the class loops
    ''' over the items, so callers reach each one by its own property name.
    ''' </summary>
    Public Property ASST_ITM132 As String

End Class
