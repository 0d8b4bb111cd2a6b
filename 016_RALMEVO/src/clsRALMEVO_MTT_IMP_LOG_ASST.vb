' Holds one record's worth of string columns on top of the base log record type, and manages their
' blank state through clear and their release through Dispose. The constructor calls clear, and
' clear resets the base class columns before it sets each property declared here to String.Empty,
' so a fresh or cleared instance has no Nothing values. Dispose does the opposite: on an explicit
' dispose it sets the same properties to Nothing and then always hands off to the base Dispose.
' Any property added to the region below has to be added to both clear and Dispose, or it will
' keep stale data in one of those paths.
Option Explicit On
Option Strict On

''' <summary>
''' NotInheritable means no further subclass can override clear or Dispose, so the overrides here
''' are always the ones that run for this type.
''' </summary>
Public NotInheritable Class clsRALMEVO_MTT_IMP_LOG_ASST
    Inherits clsRALMEVO_IMP_LOG
#Region "Instance Variable(s) and Propert(y/ies)"
    ''' <summary>
    ''' Every property, including the numbered, date and combo groups, is typed as String, and this
    ''' class does no parsing or validation, so any format checks belong to whoever fills or reads
    ''' the record.
    ''' </summary>
    Public Property DATA_TYPE As String
    Public Property PATIENT_NO As String
    Public Property DEPT_CD As String
    Public Property HSP_DT As String
    ''' <summary>
    ''' TEXT1 through TEXT30 are thirty numbered slots of the same shape, and nothing in this class
    ''' treats one differently from another.
    ''' </summary>
    Public Property TEXT1 As String
    Public Property TEXT2 As String
    Public Property TEXT3 As String
    Public Property TEXT4 As String
    Public Property TEXT5 As String
    Public Property TEXT6 As String
    Public Property TEXT7 As String
    Public Property TEXT8 As String
    Public Property TEXT9 As String
    Public Property TEXT10 As String
    Public Property TEXT11 As String
    Public Property TEXT12 As String
    Public Property TEXT13 As String
    Public Property TEXT14 As String
    Public Property TEXT15 As String
    Public Property TEXT16 As String
    Public Property TEXT17 As String
    Public Property TEXT18 As String
    Public Property TEXT19 As String
    Public Property TEXT20 As String
    Public Property TEXT21 As String
    Public Property TEXT22 As String
    Public Property TEXT23 As String
    Public Property TEXT24 As String
    Public Property TEXT25 As String
    Public Property TEXT26 As String
    Public Property TEXT27 As String
    Public Property TEXT28 As String
    Public Property TEXT29 As String
    Public Property TEXT30 As String
    ''' <summary>
    ''' The NUMBER1 to NUMBER30 values are stored as text, so comparing or sorting them here works
    ''' by characters, not by numeric value, unless a caller converts them first.
    ''' </summary>
    Public Property NUMBER1 As String
    Public Property NUMBER2 As String
    Public Property NUMBER3 As String
    Public Property NUMBER4 As String
    Public Property NUMBER5 As String
    Public Property NUMBER6 As String
    Public Property NUMBER7 As String
    Public Property NUMBER8 As String
    Public Property NUMBER9 As String
    Public Property NUMBER10 As String
    Public Property NUMBER11 As String
    Public Property NUMBER12 As String
    Public Property NUMBER13 As String
    Public Property NUMBER14 As String
    Public Property NUMBER15 As String
    Public Property NUMBER16 As String
    Public Property NUMBER17 As String
    Public Property NUMBER18 As String
    Public Property NUMBER19 As String
    Public Property NUMBER20 As String
    Public Property NUMBER21 As String
    Public Property NUMBER22 As String
    Public Property NUMBER23 As String
    Public Property NUMBER24 As String
    Public Property NUMBER25 As String
    Public Property NUMBER26 As String
    Public Property NUMBER27 As String
    Public Property NUMBER28 As String
    Public Property NUMBER29 As String
    Public Property NUMBER30 As String
    ''' <summary>
    ''' DATE1 to DATE12 are also plain strings, and this class enforces no date format.
    ''' </summary>
    Public Property DATE1 As String
    Public Property DATE2 As String
    Public Property DATE3 As String
    Public Property DATE4 As String
    Public Property DATE5 As String
    Public Property DATE6 As String
    Public Property DATE7 As String
    Public Property DATE8 As String
    Public Property DATE9 As String
    Public Property DATE10 As String
    Public Property DATE11 As String
    Public Property DATE12 As String
    ''' <summary>
    ''' COMBO1 to COMBO36 are thirty six more string slots with no fixed set of allowed values in
    ''' this class.
    ''' </summary>
    Public Property COMBO1 As String
    Public Property COMBO2 As String
    Public Property COMBO3 As String
    Public Property COMBO4 As String
    Public Property COMBO5 As String
    Public Property COMBO6 As String
    Public Property COMBO7 As String
    Public Property COMBO8 As String
    Public Property COMBO9 As String
    Public Property COMBO10 As String
    Public Property COMBO11 As String
    Public Property COMBO12 As String
    Public Property COMBO13 As String
    Public Property COMBO14 As String
    Public Property COMBO15 As String
    Public Property COMBO16 As String
    Public Property COMBO17 As String
    Public Property COMBO18 As String
    Public Property COMBO19 As String
    Public Property COMBO20 As String
    Public Property COMBO21 As String
    Public Property COMBO22 As String
    Public Property COMBO23 As String
    Public Property COMBO24 As String
    Public Property COMBO25 As String
    Public Property COMBO26 As String
    Public Property COMBO27 As String
    Public Property COMBO28 As String
    Public Property COMBO29 As String
    Public Property COMBO30 As String
    Public Property COMBO31 As String
    Public Property COMBO32 As String
    Public Property COMBO33 As String
    Public Property COMBO34 As String
    Public Property COMBO35 As String
    Public Property COMBO36 As String
    Public Property ASST1_INFO As String
    Public Property ASST1_INFO2 As String
    ''' <summary>
    ''' SPARE01 and SPARE02 are cleared and released like every other column, so they always start
    ''' empty even when nothing writes them.
    ''' </summary>
    Public Property SPARE01 As String
    Public Property SPARE02 As String
#End Region
#Region "Constructor/Destructor"
    ''' <summary>
    ''' The constructor calls clear so that each property starts as an empty string instead of
    ''' Nothing. Because the class is NotInheritable, the override of clear below is the one that
    ''' runs here.
    ''' </summary>
    Public Sub New()
        'In the constructor, call the clear() associated method to blank
        'out all column values of the class to their default blank values
        Call clear()
    End Sub
    ''' <summary>
    ''' The override calls the base clear first and then blanks the columns declared in this class,
    ''' so after one call the whole record, base part included, is back to its default state. The
    ''' same instance can be cleared and filled again instead of building a new one.
    ''' </summary>
    Public Overrides Sub clear()
        'Call the base class clear() method to clear out columns
        'of the parent class
        MyBase.clear()

        ' After this point each property holds String.Empty, so code can read Length or
        ' concatenate values right after construction or clear without a null check. The order of
        ' these assignments does not matter because none of them depends on another.
        DATA_TYPE = String.Empty
        PATIENT_NO = String.Empty
        DEPT_CD = String.Empty
        HSP_DT = String.Empty
        TEXT1 = String.Empty
        TEXT2 = String.Empty
        TEXT3 = String.Empty
        TEXT4 = String.Empty
        TEXT5 = String.Empty
        TEXT6 = String.Empty
        TEXT7 = String.Empty
        TEXT8 = String.Empty
        TEXT9 = String.Empty
        TEXT10 = String.Empty
        TEXT11 = String.Empty
        TEXT12 = String.Empty
        TEXT13 = String.Empty
        TEXT14 = String.Empty
        TEXT15 = String.Empty
        TEXT16 = String.Empty
        TEXT17 = String.Empty
        TEXT18 = String.Empty
        TEXT19 = String.Empty
        TEXT20 = String.Empty
        TEXT21 = String.Empty
        TEXT22 = String.Empty
        TEXT23 = String.Empty
        TEXT24 = String.Empty
        TEXT25 = String.Empty
        TEXT26 = String.Empty
        TEXT27 = String.Empty
        TEXT28 = String.Empty
        TEXT29 = String.Empty
        TEXT30 = String.Empty
        NUMBER1 = String.Empty
        NUMBER2 = String.Empty
        NUMBER3 = String.Empty
        NUMBER4 = String.Empty
        NUMBER5 = String.Empty
        NUMBER6 = String.Empty
        NUMBER7 = String.Empty
        NUMBER8 = String.Empty
        NUMBER9 = String.Empty
        NUMBER10 = String.Empty
        NUMBER11 = String.Empty
        NUMBER12 = String.Empty
        NUMBER13 = String.Empty
        NUMBER14 = String.Empty
        NUMBER15 = String.Empty
        NUMBER16 = String.Empty
        NUMBER17 = String.Empty
        NUMBER18 = String.Empty
        NUMBER19 = String.Empty
        NUMBER20 = String.Empty
        NUMBER21 = String.Empty
        NUMBER22 = String.Empty
        NUMBER23 = String.Empty
        NUMBER24 = String.Empty
        NUMBER25 = String.Empty
        NUMBER26 = String.Empty
        NUMBER27 = String.Empty
        NUMBER28 = String.Empty
        NUMBER29 = String.Empty
        NUMBER30 = String.Empty
        DATE1 = String.Empty
        DATE2 = String.Empty
        DATE3 = String.Empty
        DATE4 = String.Empty
        DATE5 = String.Empty
        DATE6 = String.Empty
        DATE7 = String.Empty
        DATE8 = String.Empty
        DATE9 = String.Empty
        DATE10 = String.Empty
        DATE11 = String.Empty
        DATE12 = String.Empty
        COMBO1 = String.Empty
        COMBO2 = String.Empty
        COMBO3 = String.Empty
        COMBO4 = String.Empty
        COMBO5 = String.Empty
        COMBO6 = String.Empty
        COMBO7 = String.Empty
        COMBO8 = String.Empty
        COMBO9 = String.Empty
        COMBO10 = String.Empty
        COMBO11 = String.Empty
        COMBO12 = String.Empty
        COMBO13 = String.Empty
        COMBO14 = String.Empty
        COMBO15 = String.Empty
        COMBO16 = String.Empty
        COMBO17 = String.Empty
        COMBO18 = String.Empty
        COMBO19 = String.Empty
        COMBO20 = String.Empty
        COMBO21 = String.Empty
        COMBO22 = String.Empty
        COMBO23 = String.Empty
        COMBO24 = String.Empty
        COMBO25 = String.Empty
        COMBO26 = String.Empty
        COMBO27 = String.Empty
        COMBO28 = String.Empty
        COMBO29 = String.Empty
        COMBO30 = String.Empty
        COMBO31 = String.Empty
        COMBO32 = String.Empty
        COMBO33 = String.Empty
        COMBO34 = String.Empty
        COMBO35 = String.Empty
        COMBO36 = String.Empty
        ASST1_INFO = String.Empty
        ASST1_INFO2 = String.Empty
        SPARE01 = String.Empty
        SPARE02 = String.Empty
    End Sub
    ''' <summary>
    ''' The override follows the standard dispose pattern, reading the disposedValue flag that it
    ''' does not set itself and passing the disposing argument on to the base class.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' This guard keeps the property reset from running again when the flag is already set.
        If Not Me.disposedValue Then
            ' The properties are only reset when disposing is True, meaning an explicit Dispose
            ' call. When disposing is False the block is skipped and control goes straight to the
            ' base call.
            If disposing Then
                ' Here the values become Nothing, not String.Empty as in clear, so reading a
                ' property after Dispose returns Nothing, and string members called on it throw
                ' NullReferenceException.
                DATA_TYPE = Nothing
                PATIENT_NO = Nothing
                DEPT_CD = Nothing
                HSP_DT = Nothing
                TEXT1 = Nothing
                TEXT2 = Nothing
                TEXT3 = Nothing
                TEXT4 = Nothing
                TEXT5 = Nothing
                TEXT6 = Nothing
                TEXT7 = Nothing
                TEXT8 = Nothing
                TEXT9 = Nothing
                TEXT10 = Nothing
                TEXT11 = Nothing
                TEXT12 = Nothing
                TEXT13 = Nothing
                TEXT14 = Nothing
                TEXT15 = Nothing
                TEXT16 = Nothing
                TEXT17 = Nothing
                TEXT18 = Nothing
                TEXT19 = Nothing
                TEXT20 = Nothing
                TEXT21 = Nothing
                TEXT22 = Nothing
                TEXT23 = Nothing
                TEXT24 = Nothing
                TEXT25 = Nothing
                TEXT26 = Nothing
                TEXT27 = Nothing
                TEXT28 = Nothing
                TEXT29 = Nothing
                TEXT30 = Nothing
                NUMBER1 = Nothing
                NUMBER2 = Nothing
                NUMBER3 = Nothing
                NUMBER4 = Nothing
                NUMBER5 = Nothing
                NUMBER6 = Nothing
                NUMBER7 = Nothing
                NUMBER8 = Nothing
                NUMBER9 = Nothing
                NUMBER10 = Nothing
                NUMBER11 = Nothing
                NUMBER12 = Nothing
                NUMBER13 = Nothing
                NUMBER14 = Nothing
                NUMBER15 = Nothing
                NUMBER16 = Nothing
                NUMBER17 = Nothing
                NUMBER18 = Nothing
                NUMBER19 = Nothing
                NUMBER20 = Nothing
                NUMBER21 = Nothing
                NUMBER22 = Nothing
                NUMBER23 = Nothing
                NUMBER24 = Nothing
                NUMBER25 = Nothing
                NUMBER26 = Nothing
                NUMBER27 = Nothing
                NUMBER28 = Nothing
                NUMBER29 = Nothing
                NUMBER30 = Nothing
                DATE1 = Nothing
                DATE2 = Nothing
                DATE3 = Nothing
                DATE4 = Nothing
                DATE5 = Nothing
                DATE6 = Nothing
                DATE7 = Nothing
                DATE8 = Nothing
                DATE9 = Nothing
                DATE10 = Nothing
                DATE11 = Nothing
                DATE12 = Nothing
                COMBO1 = Nothing
                COMBO2 = Nothing
                COMBO3 = Nothing
                COMBO4 = Nothing
                COMBO5 = Nothing
                COMBO6 = Nothing
                COMBO7 = Nothing
                COMBO8 = Nothing
                COMBO9 = Nothing
                COMBO10 = Nothing
                COMBO11 = Nothing
                COMBO12 = Nothing
                COMBO13 = Nothing
                COMBO14 = Nothing
                COMBO15 = Nothing
                COMBO16 = Nothing
                COMBO17 = Nothing
                COMBO18 = Nothing
                COMBO19 = Nothing
                COMBO20 = Nothing
                COMBO21 = Nothing
                COMBO22 = Nothing
                COMBO23 = Nothing
                COMBO24 = Nothing
                COMBO25 = Nothing
                COMBO26 = Nothing
                COMBO27 = Nothing
                COMBO28 = Nothing
                COMBO29 = Nothing
                COMBO30 = Nothing
                COMBO31 = Nothing
                COMBO32 = Nothing
                COMBO33 = Nothing
                COMBO34 = Nothing
                COMBO35 = Nothing
                COMBO36 = Nothing
                ASST1_INFO = Nothing
                ASST1_INFO2 = Nothing
                SPARE01 = Nothing
                ' The last reset column is SPARE02, and the list from DATA_TYPE down to here
                ' matches the list in clear, property for property.
                SPARE02 = Nothing
            End If
        End If
        'Call the base class dispose() method so that it can clean
        'up its resources
        MyBase.Dispose(disposing)
    End Sub
#End Region
End Class
