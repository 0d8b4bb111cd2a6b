' Holds one record as a flat set of public fields and can duplicate itself field by field through
' Copy. Callers fill and read the fields directly, and nothing here validates, trims or converts
' them. Copy reads every field of Me into a fresh instance. Because every field is a String, a
' value type or a Nullable value type, the duplicate can be edited without touching the source.
' Option Strict Off lets this file use implicit narrowing conversions and late binding.
Option Strict Off

''' <summary>
''' NotInheritable means no derived type can exist, so the New inside Copy always yields the same
''' type as Me.
''' </summary>
Public NotInheritable Class datLORRIRIA_ASST2_OneRec

Public PATIENT_NO As String = Nothing
''' <summary>
''' This is a non-nullable Integer, so assigning Nothing gives 0. An unset value here cannot be told
''' apart from a real 0, unlike the Nullable NUMBER fields.
''' </summary>
Public HSP_HISTORY_NO As Integer = Nothing
Public CH_NO As Integer = Nothing
''' <summary>
''' TEXT1 to TEXT12 start as Nothing, so readers need a Nothing check before calling String members
''' such as Length.
''' </summary>
Public TEXT1 As String = Nothing
Public TEXT2 As String = Nothing
Public TEXT3 As String = Nothing
Public TEXT4 As String = Nothing
Public TEXT5 As String = Nothing
Public TEXT6 As String = Nothing
Public TEXT7 As String = Nothing
Public TEXT8 As String = Nothing
Public TEXT9 As String = Nothing
Public TEXT10 As String = Nothing
Public TEXT11 As String = Nothing
Public TEXT12 As String = Nothing
''' <summary>
''' NUMBER1 to NUMBER6 are Nullable Integer, so Nothing means HasValue is False and "no value" stays
''' distinct from 0. Reading .Value while it is empty throws InvalidOperationException.
''' </summary>
Public NUMBER1 As Nullable(Of Integer) = Nothing
Public NUMBER2 As Nullable(Of Integer) = Nothing
Public NUMBER3 As Nullable(Of Integer) = Nothing
Public NUMBER4 As Nullable(Of Integer) = Nothing
Public NUMBER5 As Nullable(Of Integer) = Nothing
Public NUMBER6 As Nullable(Of Integer) = Nothing
''' <summary>
''' NUMBER7 to NUMBER12 switch to Nullable Double. With Option Strict Off, assigning a Double to one
''' of the Integer fields compiles and rounds to even, so 2.5 becomes 2 and 3.5 becomes 4.
''' </summary>
Public NUMBER7 As Nullable(Of Double) = Nothing
Public NUMBER8 As Nullable(Of Double) = Nothing
Public NUMBER9 As Nullable(Of Double) = Nothing
Public NUMBER10 As Nullable(Of Double) = Nothing
Public NUMBER11 As Nullable(Of Double) = Nothing
Public NUMBER12 As Nullable(Of Double) = Nothing
''' <summary>
''' DATE1 to DATE12 are the only date slots. There is no DATE13 or later, unlike the TEXT, NUMBER
''' and COMBO groups, which continue below.
''' </summary>
Public DATE1 As Nullable(Of Date) = Nothing
Public DATE2 As Nullable(Of Date) = Nothing
Public DATE3 As Nullable(Of Date) = Nothing
Public DATE4 As Nullable(Of Date) = Nothing
Public DATE5 As Nullable(Of Date) = Nothing
Public DATE6 As Nullable(Of Date) = Nothing
Public DATE7 As Nullable(Of Date) = Nothing
Public DATE8 As Nullable(Of Date) = Nothing
Public DATE9 As Nullable(Of Date) = Nothing
Public DATE10 As Nullable(Of Date) = Nothing
Public DATE11 As Nullable(Of Date) = Nothing
Public DATE12 As Nullable(Of Date) = Nothing
''' <summary>
''' COMBO1 to COMBO12 are plain Strings, like the TEXT fields, and nothing in this class limits them
''' to a fixed set of values.
''' </summary>
Public COMBO1 As String = Nothing
Public COMBO2 As String = Nothing
Public COMBO3 As String = Nothing
Public COMBO4 As String = Nothing
Public COMBO5 As String = Nothing
Public COMBO6 As String = Nothing
Public COMBO7 As String = Nothing
Public COMBO8 As String = Nothing
Public COMBO9 As String = Nothing
Public COMBO10 As String = Nothing
Public COMBO11 As String = Nothing
Public COMBO12 As String = Nothing
''' <summary>
''' TEXT13 to TEXT30 form a second TEXT block declared after COMBO12 rather than next to TEXT12, and
''' Copy follows this same declaration order.
''' </summary>
Public TEXT13 As String = Nothing
Public TEXT14 As String = Nothing
Public TEXT15 As String = Nothing
Public TEXT16 As String = Nothing
Public TEXT17 As String = Nothing
Public TEXT18 As String = Nothing
Public TEXT19 As String = Nothing
Public TEXT20 As String = Nothing
Public TEXT21 As String = Nothing
Public TEXT22 As String = Nothing
Public TEXT23 As String = Nothing
Public TEXT24 As String = Nothing
Public TEXT25 As String = Nothing
Public TEXT26 As String = Nothing
Public TEXT27 As String = Nothing
Public TEXT28 As String = Nothing
Public TEXT29 As String = Nothing
Public TEXT30 As String = Nothing
''' <summary>
''' NUMBER13 to NUMBER21 are Nullable Integer and NUMBER22 to NUMBER30 are Nullable Double. The
''' split is 9 and 9 here, against 6 and 6 in the first block.
''' </summary>
Public NUMBER13 As Nullable(Of Integer) = Nothing
Public NUMBER14 As Nullable(Of Integer) = Nothing
Public NUMBER15 As Nullable(Of Integer) = Nothing
Public NUMBER16 As Nullable(Of Integer) = Nothing
Public NUMBER17 As Nullable(Of Integer) = Nothing
Public NUMBER18 As Nullable(Of Integer) = Nothing
Public NUMBER19 As Nullable(Of Integer) = Nothing
Public NUMBER20 As Nullable(Of Integer) = Nothing
Public NUMBER21 As Nullable(Of Integer) = Nothing
Public NUMBER22 As Nullable(Of Double) = Nothing
Public NUMBER23 As Nullable(Of Double) = Nothing
Public NUMBER24 As Nullable(Of Double) = Nothing
Public NUMBER25 As Nullable(Of Double) = Nothing
Public NUMBER26 As Nullable(Of Double) = Nothing
Public NUMBER27 As Nullable(Of Double) = Nothing
Public NUMBER28 As Nullable(Of Double) = Nothing
Public NUMBER29 As Nullable(Of Double) = Nothing
Public NUMBER30 As Nullable(Of Double) = Nothing
''' <summary>
''' COMBO13 to COMBO36 add 24 fields, giving 36 COMBO fields in all against 30 TEXT and 30 NUMBER
''' fields.
''' </summary>
Public COMBO13 As String = Nothing
Public COMBO14 As String = Nothing
Public COMBO15 As String = Nothing
Public COMBO16 As String = Nothing
Public COMBO17 As String = Nothing
Public COMBO18 As String = Nothing
Public COMBO19 As String = Nothing
Public COMBO20 As String = Nothing
Public COMBO21 As String = Nothing
Public COMBO22 As String = Nothing
Public COMBO23 As String = Nothing
Public COMBO24 As String = Nothing
Public COMBO25 As String = Nothing
Public COMBO26 As String = Nothing
Public COMBO27 As String = Nothing
Public COMBO28 As String = Nothing
Public COMBO29 As String = Nothing
Public COMBO30 As String = Nothing
Public COMBO31 As String = Nothing
Public COMBO32 As String = Nothing
Public COMBO33 As String = Nothing
Public COMBO34 As String = Nothing
Public COMBO35 As String = Nothing
Public COMBO36 As String = Nothing
Public LASTUPDUSER_CD As String = Nothing
''' <summary>
''' This is a plain Date, so Nothing gives the minimum Date value rather than an empty state, and a
''' "never set" test has to compare against that default.
''' </summary>
Public LASTUPD_DT As Date = Nothing


'インスタンスのコピーを作成する
Public Function Copy() as datLORRIRIA_ASST2_OneRec
' New leaves every field at its declared default. A field with no assignment below would come back
' in the copy as Nothing, 0 or the minimum Date, so each field added to the class needs its own
' line here.
Dim neo As New datLORRIRIA_ASST2_OneRec
With neo
  ' Plain assignment gives an independent copy because Strings are immutable and the Integer, Date
  ' and Nullable fields are value types copied by value. Later edits to neo or Me never show up in
  ' the other.
  .PATIENT_NO = Me.PATIENT_NO
  .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
  .CH_NO = Me.CH_NO
  .TEXT1 = Me.TEXT1
  .TEXT2 = Me.TEXT2
  .TEXT3 = Me.TEXT3
  .TEXT4 = Me.TEXT4
  .TEXT5 = Me.TEXT5
  .TEXT6 = Me.TEXT6
  .TEXT7 = Me.TEXT7
  .TEXT8 = Me.TEXT8
  .TEXT9 = Me.TEXT9
  .TEXT10 = Me.TEXT10
  .TEXT11 = Me.TEXT11
  .TEXT12 = Me.TEXT12
  .NUMBER1 = Me.NUMBER1
  .NUMBER2 = Me.NUMBER2
  .NUMBER3 = Me.NUMBER3
  .NUMBER4 = Me.NUMBER4
  .NUMBER5 = Me.NUMBER5
  .NUMBER6 = Me.NUMBER6
  .NUMBER7 = Me.NUMBER7
  .NUMBER8 = Me.NUMBER8
  .NUMBER9 = Me.NUMBER9
  .NUMBER10 = Me.NUMBER10
  .NUMBER11 = Me.NUMBER11
  .NUMBER12 = Me.NUMBER12
  .DATE1 = Me.DATE1
  .DATE2 = Me.DATE2
  .DATE3 = Me.DATE3
  .DATE4 = Me.DATE4
  .DATE5 = Me.DATE5
  .DATE6 = Me.DATE6
  .DATE7 = Me.DATE7
  .DATE8 = Me.DATE8
  .DATE9 = Me.DATE9
  .DATE10 = Me.DATE10
  .DATE11 = Me.DATE11
  .DATE12 = Me.DATE12
  .COMBO1 = Me.COMBO1
  .COMBO2 = Me.COMBO2
  .COMBO3 = Me.COMBO3
  .COMBO4 = Me.COMBO4
  .COMBO5 = Me.COMBO5
  .COMBO6 = Me.COMBO6
  .COMBO7 = Me.COMBO7
  .COMBO8 = Me.COMBO8
  .COMBO9 = Me.COMBO9
  .COMBO10 = Me.COMBO10
  .COMBO11 = Me.COMBO11
  .COMBO12 = Me.COMBO12
  .TEXT13 = Me.TEXT13
  .TEXT14 = Me.TEXT14
  .TEXT15 = Me.TEXT15
  .TEXT16 = Me.TEXT16
  .TEXT17 = Me.TEXT17
  .TEXT18 = Me.TEXT18
  .TEXT19 = Me.TEXT19
  .TEXT20 = Me.TEXT20
  .TEXT21 = Me.TEXT21
  .TEXT22 = Me.TEXT22
  .TEXT23 = Me.TEXT23
  .TEXT24 = Me.TEXT24
  .TEXT25 = Me.TEXT25
  .TEXT26 = Me.TEXT26
  .TEXT27 = Me.TEXT27
  .TEXT28 = Me.TEXT28
  .TEXT29 = Me.TEXT29
  .TEXT30 = Me.TEXT30
  .NUMBER13 = Me.NUMBER13
  .NUMBER14 = Me.NUMBER14
  .NUMBER15 = Me.NUMBER15
  .NUMBER16 = Me.NUMBER16
  .NUMBER17 = Me.NUMBER17
  .NUMBER18 = Me.NUMBER18
  .NUMBER19 = Me.NUMBER19
  .NUMBER20 = Me.NUMBER20
  .NUMBER21 = Me.NUMBER21
  .NUMBER22 = Me.NUMBER22
  .NUMBER23 = Me.NUMBER23
  .NUMBER24 = Me.NUMBER24
  .NUMBER25 = Me.NUMBER25
  .NUMBER26 = Me.NUMBER26
  .NUMBER27 = Me.NUMBER27
  .NUMBER28 = Me.NUMBER28
  .NUMBER29 = Me.NUMBER29
  .NUMBER30 = Me.NUMBER30
  .COMBO13 = Me.COMBO13
  .COMBO14 = Me.COMBO14
  .COMBO15 = Me.COMBO15
  .COMBO16 = Me.COMBO16
  .COMBO17 = Me.COMBO17
  .COMBO18 = Me.COMBO18
  .COMBO19 = Me.COMBO19
  .COMBO20 = Me.COMBO20
  .COMBO21 = Me.COMBO21
  .COMBO22 = Me.COMBO22
  .COMBO23 = Me.COMBO23
  .COMBO24 = Me.COMBO24
  .COMBO25 = Me.COMBO25
  .COMBO26 = Me.COMBO26
  .COMBO27 = Me.COMBO27
  .COMBO28 = Me.COMBO28
  .COMBO29 = Me.COMBO29
  .COMBO30 = Me.COMBO30
  .COMBO31 = Me.COMBO31
  .COMBO32 = Me.COMBO32
  .COMBO33 = Me.COMBO33
  .COMBO34 = Me.COMBO34
  .COMBO35 = Me.COMBO35
  .COMBO36 = Me.COMBO36
  .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
  .LASTUPD_DT = Me.LASTUPD_DT
End With
' Returns the new instance rather than Me, so the caller gets a separate object even when every
' field is Nothing.
Return neo
End Function

End Class
