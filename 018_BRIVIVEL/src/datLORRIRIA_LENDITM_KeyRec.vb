' Holds a three-part key (PATIENT_NO, HSP_HISTORY_NO, CH_NO) that sorts by each part in turn and
' can be copied field by field.
Option Strict Off
Option Explicit On
Public NotInheritable Class datLORRIRIA_LENDITM_KeyRec
    Implements System.IComparable
    
    Public PATIENT_NO As String
    Public HSP_HISTORY_NO As Integer
    Public CH_NO As Integer
    
    Public Sub New()
        Me.PATIENT_NO = Nothing
        Me.HSP_HISTORY_NO = 0
        Me.CH_NO = 0
    End Sub
    
    Public Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
        ' With Option Strict Off, the nonzero Integer from CompareTo counts as True, so the first
        ' field that differs decides the order. For example, equal PATIENT_NO values with
        ' HSP_HISTORY_NO 3 against 5 return a negative value from the second branch.
        If Me.PATIENT_NO.CompareTo(CType(obj,datLORRIRIA_LENDITM_KeyRec).PATIENT_NO) Then
            Return Me.PATIENT_NO.CompareTo(CType(obj,datLORRIRIA_LENDITM_KeyRec).PATIENT_NO)
        ElseIf Me.HSP_HISTORY_NO.CompareTo(CType(obj,datLORRIRIA_LENDITM_KeyRec).HSP_HISTORY_NO) Then
            Return Me.HSP_HISTORY_NO.CompareTo(CType(obj,datLORRIRIA_LENDITM_KeyRec).HSP_HISTORY_NO)
        Else
            Return Me.CH_NO.CompareTo(CType(obj,datLORRIRIA_LENDITM_KeyRec).CH_NO)
        End If
    End Function
    
    ''' <summary>
    ''' Builds a new key with the same three values, so changing the copy leaves this key unchanged.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_LENDITM_KeyRec
        Dim instance As datLORRIRIA_LENDITM_KeyRec = New datLORRIRIA_LENDITM_KeyRec
        
        With instance
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
        End With
        
        Return instance
    End Function
End Class
