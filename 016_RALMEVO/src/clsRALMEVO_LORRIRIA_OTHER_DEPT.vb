' Holds one record as plain strings: PATIENT_NO, HSP_HISTORY_NO, CH_NO and 52 numbered OTHER_DEPT
' slots. The constructor calls clear, so a new instance starts with every property set to
' String.Empty rather than Nothing. Dispose(True) sets the same properties to Nothing and marks
' the instance disposed. The property list, the assignments in Dispose and the assignments in
' clear name the same 55 properties and must be kept in step.
Option Explicit On
Option Strict On

''' <summary>
''' The class is NotInheritable and declares no finalizer, so the shown code reaches the protected
''' Dispose only through the public Dispose, with disposing set to True.
''' </summary>
Public NotInheritable Class clsRALMEVO_LORRIRIA_OTHER_DEPT
	Implements System.IDisposable
	'--- IDisposable
	Private disposedValue As Boolean        ' 重複する呼び出しを検出するには

	' IDisposable
	Protected Sub Dispose(ByVal disposing As Boolean)
		' Once disposedValue is True, later calls skip all the assignments, so calling Dispose
		' twice is harmless.
		If Not Me.disposedValue Then
			' Only this branch releases anything, by setting each string property to Nothing;
			' there are no unmanaged resources to free outside it.
			If disposing Then
				' After disposal, reads of these properties return Nothing instead of
				' String.Empty, so callers that expect empty strings would see a different value
				' here.
				Me.PATIENT_NO = Nothing
				Me.HSP_HISTORY_NO = Nothing
				Me.CH_NO = Nothing
				Me.OTHER_DEPT01 = Nothing
				Me.OTHER_DEPT02 = Nothing
				Me.OTHER_DEPT03 = Nothing
				Me.OTHER_DEPT04 = Nothing
				Me.OTHER_DEPT05 = Nothing
				Me.OTHER_DEPT06 = Nothing
				Me.OTHER_DEPT07 = Nothing
				Me.OTHER_DEPT08 = Nothing
				Me.OTHER_DEPT09 = Nothing
				Me.OTHER_DEPT10 = Nothing
				Me.OTHER_DEPT11 = Nothing
				Me.OTHER_DEPT12 = Nothing
				Me.OTHER_DEPT13 = Nothing
				Me.OTHER_DEPT14 = Nothing
				Me.OTHER_DEPT15 = Nothing
				Me.OTHER_DEPT16 = Nothing
				Me.OTHER_DEPT17 = Nothing
				Me.OTHER_DEPT18 = Nothing
				Me.OTHER_DEPT19 = Nothing
				Me.OTHER_DEPT20 = Nothing
				Me.OTHER_DEPT21 = Nothing
				Me.OTHER_DEPT22 = Nothing
				Me.OTHER_DEPT23 = Nothing
				Me.OTHER_DEPT24 = Nothing
				Me.OTHER_DEPT25 = Nothing
				Me.OTHER_DEPT26 = Nothing
				Me.OTHER_DEPT27 = Nothing
				Me.OTHER_DEPT28 = Nothing
				Me.OTHER_DEPT29 = Nothing
				Me.OTHER_DEPT30 = Nothing
				Me.OTHER_DEPT31 = Nothing
				Me.OTHER_DEPT32 = Nothing
				Me.OTHER_DEPT33 = Nothing
				Me.OTHER_DEPT34 = Nothing
				Me.OTHER_DEPT35 = Nothing
				Me.OTHER_DEPT36 = Nothing
				Me.OTHER_DEPT37 = Nothing
				Me.OTHER_DEPT38 = Nothing
				Me.OTHER_DEPT39 = Nothing
				Me.OTHER_DEPT40 = Nothing
				Me.OTHER_DEPT41 = Nothing
				Me.OTHER_DEPT42 = Nothing
				Me.OTHER_DEPT43 = Nothing
				Me.OTHER_DEPT44 = Nothing
				Me.OTHER_DEPT45 = Nothing
				Me.OTHER_DEPT46 = Nothing
				Me.OTHER_DEPT47 = Nothing
				Me.OTHER_DEPT48 = Nothing
				Me.OTHER_DEPT49 = Nothing
				Me.OTHER_DEPT50 = Nothing
				Me.OTHER_DEPT51 = Nothing
				Me.OTHER_DEPT52 = Nothing
			End If
		End If
		' This is set outside both If blocks, so a call with disposing False would also mark the
		' instance as disposed without clearing anything.
		Me.disposedValue = True
	End Sub
	Public Sub Dispose() Implements IDisposable.Dispose
		' このコードを変更しないでください。クリーンアップ コードを前の Dispose(ByVal disposing As Boolean) に記述します。
		Dispose(True)
		' No finalizer is declared, so this call has no finalization to cancel; it keeps the
		' standard Dispose pattern intact.
		GC.SuppressFinalize(Me)
	End Sub

	''' <summary>
	''' These are auto-implemented properties with no validation, so any string, including Nothing,
	''' can be assigned at any time.
	''' </summary>
	Public Property PATIENT_NO As String
	Public Property HSP_HISTORY_NO As String
	Public Property CH_NO As String
	''' <summary>
	''' The slots run from 01 to 52 with two-digit, zero-padded suffixes; code that builds these
	''' names as text must pad, for example 7 becomes OTHER_DEPT07.
	''' </summary>
	Public Property OTHER_DEPT01 As String
	Public Property OTHER_DEPT02 As String
	Public Property OTHER_DEPT03 As String
	Public Property OTHER_DEPT04 As String
	Public Property OTHER_DEPT05 As String
	Public Property OTHER_DEPT06 As String
	Public Property OTHER_DEPT07 As String
	Public Property OTHER_DEPT08 As String
	Public Property OTHER_DEPT09 As String
	Public Property OTHER_DEPT10 As String
	Public Property OTHER_DEPT11 As String
	Public Property OTHER_DEPT12 As String
	Public Property OTHER_DEPT13 As String
	Public Property OTHER_DEPT14 As String
	Public Property OTHER_DEPT15 As String
	Public Property OTHER_DEPT16 As String
	Public Property OTHER_DEPT17 As String
	Public Property OTHER_DEPT18 As String
	Public Property OTHER_DEPT19 As String
	Public Property OTHER_DEPT20 As String
	Public Property OTHER_DEPT21 As String
	Public Property OTHER_DEPT22 As String
	Public Property OTHER_DEPT23 As String
	Public Property OTHER_DEPT24 As String
	Public Property OTHER_DEPT25 As String
	Public Property OTHER_DEPT26 As String
	Public Property OTHER_DEPT27 As String
	Public Property OTHER_DEPT28 As String
	Public Property OTHER_DEPT29 As String
	Public Property OTHER_DEPT30 As String
	Public Property OTHER_DEPT31 As String
	Public Property OTHER_DEPT32 As String
	Public Property OTHER_DEPT33 As String
	Public Property OTHER_DEPT34 As String
	Public Property OTHER_DEPT35 As String
	Public Property OTHER_DEPT36 As String
	Public Property OTHER_DEPT37 As String
	Public Property OTHER_DEPT38 As String
	Public Property OTHER_DEPT39 As String
	Public Property OTHER_DEPT40 As String
	Public Property OTHER_DEPT41 As String
	Public Property OTHER_DEPT42 As String
	Public Property OTHER_DEPT43 As String
	Public Property OTHER_DEPT44 As String
	Public Property OTHER_DEPT45 As String
	Public Property OTHER_DEPT46 As String
	Public Property OTHER_DEPT47 As String
	Public Property OTHER_DEPT48 As String
	Public Property OTHER_DEPT49 As String
	Public Property OTHER_DEPT50 As String
	Public Property OTHER_DEPT51 As String
	Public Property OTHER_DEPT52 As String

	''' <summary>
	''' Calling clear here replaces the Nothing defaults of the auto-properties with empty strings
	''' before any caller can read them.
	''' </summary>
	Public Sub New()
		clear()
	End Sub
	''' <summary>
	''' 初期化
	''' </summary>
	Public Sub clear()
		' Because clear is public, an instance can be reset and reused. If it is called after
		' Dispose, the values become empty strings again, but disposedValue stays True, so a later
		' Dispose will not set them back to Nothing.
		PATIENT_NO = String.Empty
		HSP_HISTORY_NO = String.Empty
		CH_NO = String.Empty
		OTHER_DEPT01 = String.Empty
		OTHER_DEPT02 = String.Empty
		OTHER_DEPT03 = String.Empty
		OTHER_DEPT04 = String.Empty
		OTHER_DEPT05 = String.Empty
		OTHER_DEPT06 = String.Empty
		OTHER_DEPT07 = String.Empty
		OTHER_DEPT08 = String.Empty
		OTHER_DEPT09 = String.Empty
		OTHER_DEPT10 = String.Empty
		OTHER_DEPT11 = String.Empty
		OTHER_DEPT12 = String.Empty
		OTHER_DEPT13 = String.Empty
		OTHER_DEPT14 = String.Empty
		OTHER_DEPT15 = String.Empty
		OTHER_DEPT16 = String.Empty
		OTHER_DEPT17 = String.Empty
		OTHER_DEPT18 = String.Empty
		OTHER_DEPT19 = String.Empty
		OTHER_DEPT20 = String.Empty
		OTHER_DEPT21 = String.Empty
		OTHER_DEPT22 = String.Empty
		OTHER_DEPT23 = String.Empty
		OTHER_DEPT24 = String.Empty
		OTHER_DEPT25 = String.Empty
		OTHER_DEPT26 = String.Empty
		OTHER_DEPT27 = String.Empty
		OTHER_DEPT28 = String.Empty
		OTHER_DEPT29 = String.Empty
		OTHER_DEPT30 = String.Empty
		OTHER_DEPT31 = String.Empty
		OTHER_DEPT32 = String.Empty
		OTHER_DEPT33 = String.Empty
		OTHER_DEPT34 = String.Empty
		OTHER_DEPT35 = String.Empty
		OTHER_DEPT36 = String.Empty
		OTHER_DEPT37 = String.Empty
		OTHER_DEPT38 = String.Empty
		OTHER_DEPT39 = String.Empty
		OTHER_DEPT40 = String.Empty
		OTHER_DEPT41 = String.Empty
		OTHER_DEPT42 = String.Empty
		OTHER_DEPT43 = String.Empty
		OTHER_DEPT44 = String.Empty
		OTHER_DEPT45 = String.Empty
		OTHER_DEPT46 = String.Empty
		OTHER_DEPT47 = String.Empty
		OTHER_DEPT48 = String.Empty
		OTHER_DEPT49 = String.Empty
		OTHER_DEPT50 = String.Empty
		OTHER_DEPT51 = String.Empty
		' This is the last of the 52 slots; a new slot would need a property, a line here and a
		' line in Dispose.
		OTHER_DEPT52 = String.Empty
	End Sub
End Class
