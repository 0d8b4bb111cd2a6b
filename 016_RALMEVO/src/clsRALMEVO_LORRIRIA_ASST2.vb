''' <summary>
''' Holds one flat record of 111 string-valued fields: three identifier fields followed by numbered
''' TEXT, NUMBER, DATE and COMBO slots, with no validation or conversion of any value. The
''' constructor calls clear, so every field starts as an empty string rather than Nothing, and
''' callers can read or concatenate any property without a null check. Dispose(True) later sets
''' every field to Nothing and marks the object disposed, so an instance moves from blank, to filled
''' by callers, to released. The same property list is repeated in clear and in Dispose, and both
''' lists must stay in step when a field is added or removed.
''' </summary>
Public NotInheritable Class clsRALMEVO_LORRIRIA_ASST2
    Implements IDisposable

    ''' <summary>
    ''' These are the record's identifier fields. Like every property here, they are
    ''' auto-implemented strings with no backing logic, so whatever a caller assigns is stored as
    ''' is, including Nothing.
    ''' </summary>
    Public Property PATIENT_NO() As String
    Public Property HSP_HISTORY_NO() As String
    Public Property CH_NO() As String
    ''' <summary>
    ''' This is the first block of free-text slots, TEXT1 to TEXT12. A later block continues the
    ''' numbering from TEXT13, so the text slots are not declared in one contiguous run.
    ''' </summary>
    Public Property TEXT1() As String
    Public Property TEXT2() As String
    Public Property TEXT3() As String
    Public Property TEXT4() As String
    Public Property TEXT5() As String
    Public Property TEXT6() As String
    Public Property TEXT7() As String
    Public Property TEXT8() As String
    Public Property TEXT9() As String
    Public Property TEXT10() As String
    Public Property TEXT11() As String
    Public Property TEXT12() As String
    ''' <summary>
    ''' Numeric slots are typed as String, so a value such as "12.5" is kept as text. Any parsing,
    ''' range check or empty-string handling is left to the code that reads it.
    ''' </summary>
    Public Property NUMBER1() As String
    Public Property NUMBER2() As String
    Public Property NUMBER3() As String
    Public Property NUMBER4() As String
    Public Property NUMBER5() As String
    Public Property NUMBER6() As String
    Public Property NUMBER7() As String
    Public Property NUMBER8() As String
    Public Property NUMBER9() As String
    Public Property NUMBER10() As String
    Public Property NUMBER11() As String
    Public Property NUMBER12() As String
    ''' <summary>
    ''' Date slots are also plain strings with no format enforced. Only DATE1 to DATE12 exist,
    ''' because unlike the other groups there is no second date block.
    ''' </summary>
    Public Property DATE1() As String
    Public Property DATE2() As String
    Public Property DATE3() As String
    Public Property DATE4() As String
    Public Property DATE5() As String
    Public Property DATE6() As String
    Public Property DATE7() As String
    Public Property DATE8() As String
    Public Property DATE9() As String
    Public Property DATE10() As String
    Public Property DATE11() As String
    Public Property DATE12() As String
    ''' <summary>
    ''' Combo slots hold the selected value as text, and this first block covers COMBO1 to COMBO12.
    ''' </summary>
    Public Property COMBO1() As String
    Public Property COMBO2() As String
    Public Property COMBO3() As String
    Public Property COMBO4() As String
    Public Property COMBO5() As String
    Public Property COMBO6() As String
    Public Property COMBO7() As String
    Public Property COMBO8() As String
    Public Property COMBO9() As String
    Public Property COMBO10() As String
    Public Property COMBO11() As String
    Public Property COMBO12() As String
    ''' <summary>
    ''' The second text block, TEXT13 to TEXT30, adds eighteen more slots and is declared after the
    ''' first combo block.
    ''' </summary>
    Public Property TEXT13() As String
    Public Property TEXT14() As String
    Public Property TEXT15() As String
    Public Property TEXT16() As String
    Public Property TEXT17() As String
    Public Property TEXT18() As String
    Public Property TEXT19() As String
    Public Property TEXT20() As String
    Public Property TEXT21() As String
    Public Property TEXT22() As String
    Public Property TEXT23() As String
    Public Property TEXT24() As String
    Public Property TEXT25() As String
    Public Property TEXT26() As String
    Public Property TEXT27() As String
    Public Property TEXT28() As String
    Public Property TEXT29() As String
    Public Property TEXT30() As String
    ''' <summary>
    ''' The second numeric block, NUMBER13 to NUMBER30, has the same eighteen slots as the second
    ''' text block.
    ''' </summary>
    Public Property NUMBER13() As String
    Public Property NUMBER14() As String
    Public Property NUMBER15() As String
    Public Property NUMBER16() As String
    Public Property NUMBER17() As String
    Public Property NUMBER18() As String
    Public Property NUMBER19() As String
    Public Property NUMBER20() As String
    Public Property NUMBER21() As String
    Public Property NUMBER22() As String
    Public Property NUMBER23() As String
    Public Property NUMBER24() As String
    Public Property NUMBER25() As String
    Public Property NUMBER26() As String
    Public Property NUMBER27() As String
    Public Property NUMBER28() As String
    Public Property NUMBER29() As String
    Public Property NUMBER30() As String
    ''' <summary>
    ''' The second combo block runs from COMBO13 to COMBO36, twenty-four slots. That gives this
    ''' group thirty-six in total, against thirty for text and numbers and twelve for dates.
    ''' </summary>
    Public Property COMBO13() As String
    Public Property COMBO14() As String
    Public Property COMBO15() As String
    Public Property COMBO16() As String
    Public Property COMBO17() As String
    Public Property COMBO18() As String
    Public Property COMBO19() As String
    Public Property COMBO20() As String
    Public Property COMBO21() As String
    Public Property COMBO22() As String
    Public Property COMBO23() As String
    Public Property COMBO24() As String
    Public Property COMBO25() As String
    Public Property COMBO26() As String
    Public Property COMBO27() As String
    Public Property COMBO28() As String
    Public Property COMBO29() As String
    Public Property COMBO30() As String
    Public Property COMBO31() As String
    Public Property COMBO32() As String
    Public Property COMBO33() As String
    Public Property COMBO34() As String
    Public Property COMBO35() As String
    Public Property COMBO36() As String

    ''' <summary>
    ''' The constructor delegates to clear so a new instance never exposes Nothing from any
    ''' property. Without this call, every auto-property would start as Nothing.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Resets every property to String.Empty in declaration order, so one instance can be reused
    ''' for a new record. It does not check disposedValue, so calling it after Dispose puts the
    ''' empty strings back while the disposed flag stays True.
    ''' </summary>
    Public Sub clear()
        PATIENT_NO = String.Empty
        HSP_HISTORY_NO = String.Empty
        CH_NO = String.Empty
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
    End Sub

    ''' <summary>
    ''' This flag is set once Dispose has run and guards the nulling block, so a second Dispose call
    ''' does no work.
    ''' </summary>
    Private disposedValue As Boolean 

    ''' <summary>
    ''' This is the disposable pattern for a class whose only fields are strings, so the only
    ''' cleanup is dropping those string references.
    ''' </summary>
    Protected Sub Dispose (disposing as boolean)
        ' Skips everything on a repeat call, for example when a Using block ends on an object that
        ' was already disposed by hand.
        If Not Me.disposedValue Then
            ' Fields are nulled only on the explicit path, where disposing is True. With False,
            ' nothing is released and only the flag below is set.
            If disposing Then
                ' From here on, every property reads Nothing instead of String.Empty, so code that
                ' reads a disposed instance must expect null values.
                PATIENT_NO = Nothing
                HSP_HISTORY_NO = Nothing
                CH_NO = Nothing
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
            End If
        End If
        ' This is set outside both If blocks, so even a call with disposing False marks the object
        ' disposed. A later Dispose(True) will then skip nulling the fields.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' Tells the runtime not to run a finalizer for this object, because cleanup has already
        ' been done through Dispose.
        GC.SuppressFinalize(Me)
    End Sub
End Class
