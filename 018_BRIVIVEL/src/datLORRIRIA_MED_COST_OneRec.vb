' Holds one LORRIRIA_MED_COST row as public fields and can duplicate it with Copy. The field order
' follows the column order of the SELECT and INSERT text in sqlLORRIRIA_MED_COST. The three
' leading fields, PATIENT_NO, HSP_HISTORY_NO and CH_NO, are the values the one-record select and
' delete statements filter on. Unlike the detail record, this class has no KeyCopy.
Option Explicit On
Option Strict On

''' <summary>
''' One row of the LORRIRIA_MED_COST table. The field names match the itm and prm constants in
''' sqlLORRIRIA_MED_COST. When a column is added or removed, change this class, Copy and those constants
''' together.
''' </summary>
Public NotInheritable Class datLORRIRIA_MED_COST_OneRec
   ''' <summary>
   ''' PATIENT_NO alone is the filter of sqlDelMedCost_Patient. Together with HSP_HISTORY_NO it
   ''' picks the rows of sqlSelMedCost_Hsp, and adding CH_NO narrows that to sqlSelMedCost_OneRec.
   ''' </summary>
   Public PATIENT_NO As String = Nothing
   Public HSP_HISTORY_NO As Integer = 0
   ''' <summary>
   ''' CH_NO is the sort column of sqlSelMedCost_Hsp, so rows read with that query arrive in
   ''' ascending CH_NO order.
   ''' </summary>
   Public CH_NO As Integer = 0
   Public MED_COST01 As Integer = 0
   Public MED_COST02 As Integer = 0
   Public MED_COST03 As Integer = 0
   Public MED_COST04 As Integer = 0
   Public MED_COST05 As Integer = 0
   Public MED_COST06 As Integer = 0
   Public MED_COST07 As Integer = 0
   Public MED_COST08 As Integer = 0
   Public MED_COST09 As Integer = 0
   Public MED_COST10 As Integer = 0
   Public MED_COST11 As Integer = 0
   Public MED_COST12 As Integer = 0
   Public MED_COST13 As Integer = 0
   Public MED_COST14 As Integer = 0
   Public MED_COST15 As Integer = 0
   Public MED_COST16 As Integer = 0
   Public MED_COST17 As Integer = 0
   Public MED_COST18 As Integer = 0
   Public MED_COST19 As Integer = 0
   Public MED_COST20 As Integer = 0
   Public MED_COST21 As Integer = 0
   Public MED_COST22 As Integer = 0
   Public MED_COST23 As Integer = 0
   Public MED_COST24 As Integer = 0
   Public MED_COST25 As Integer = 0
   Public MED_COST26 As Integer = 0
   Public MED_COST27 As Integer = 0
   Public MED_COST28 As Integer = 0
   Public MED_COST29 As Integer = 0
   Public MED_COST30 As Integer = 0
   Public MED_COST31 As Integer = 0
   Public MED_COST32 As Integer = 0
   Public MED_COST33 As Integer = 0
   Public MED_COST34 As Integer = 0
   Public MED_COST35 As Integer = 0
   Public MED_COST36 As Integer = 0
   Public MED_COST37 As Integer = 0
   Public MED_COST38 As Integer = 0
   Public MED_COST39 As Integer = 0
   Public MED_COST40 As Integer = 0
   Public MED_COST41 As Integer = 0
   Public MED_COST42 As Integer = 0
   Public MED_COST43 As Integer = 0
   Public MED_COST44 As Integer = 0
   Public MED_COST45 As Integer = 0
   ''' <summary>
   ''' The Nothing initializer stores Date.MinValue here and in the two other Date fields, so an
   ''' unset date reads as that value, not as a null.
   ''' </summary>
   Public DATA_CAPTURE_DT As Date = Nothing
   Public NEW_REG_DT As Date = Nothing
   Public LASTUPDUSER_CD As String = Nothing
   Public LASTUPD_DT As Date = Nothing


   ''' <summary>
   ''' Returns a new instance with all 52 fields assigned from this one. Because every field is an
   ''' Integer, Date or String, the two instances share nothing that can be changed in place. A
   ''' field added to the class must also be added here, or the copy silently gets that field's
   ''' default.
   ''' </summary>
   Public Function Copy() As datLORRIRIA_MED_COST_OneRec
      Dim lorriria_med_cost As datLORRIRIA_MED_COST_OneRec = New datLORRIRIA_MED_COST_OneRec

      With lorriria_med_cost
         .PATIENT_NO = PATIENT_NO
         .HSP_HISTORY_NO = HSP_HISTORY_NO
         .CH_NO = CH_NO
         .MED_COST01 = MED_COST01
         .MED_COST02 = MED_COST02
         .MED_COST03 = MED_COST03
         .MED_COST04 = MED_COST04
         .MED_COST05 = MED_COST05
         .MED_COST06 = MED_COST06
         .MED_COST07 = MED_COST07
         .MED_COST08 = MED_COST08
         .MED_COST09 = MED_COST09
         .MED_COST10 = MED_COST10
         .MED_COST11 = MED_COST11
         .MED_COST12 = MED_COST12
         .MED_COST13 = MED_COST13
         .MED_COST14 = MED_COST14
         .MED_COST15 = MED_COST15
         .MED_COST16 = MED_COST16
         .MED_COST17 = MED_COST17
         .MED_COST18 = MED_COST18
         .MED_COST19 = MED_COST19
         .MED_COST20 = MED_COST20
         .MED_COST21 = MED_COST21
         .MED_COST22 = MED_COST22
         .MED_COST23 = MED_COST23
         .MED_COST24 = MED_COST24
         .MED_COST25 = MED_COST25
         .MED_COST26 = MED_COST26
         .MED_COST27 = MED_COST27
         .MED_COST28 = MED_COST28
         .MED_COST29 = MED_COST29
         .MED_COST30 = MED_COST30
         .MED_COST31 = MED_COST31
         .MED_COST32 = MED_COST32
         .MED_COST33 = MED_COST33
         .MED_COST34 = MED_COST34
         .MED_COST35 = MED_COST35
         .MED_COST36 = MED_COST36
         .MED_COST37 = MED_COST37
         .MED_COST38 = MED_COST38
         .MED_COST39 = MED_COST39
         .MED_COST40 = MED_COST40
         .MED_COST41 = MED_COST41
         .MED_COST42 = MED_COST42
         .MED_COST43 = MED_COST43
         .MED_COST44 = MED_COST44
         .MED_COST45 = MED_COST45
         .DATA_CAPTURE_DT = DATA_CAPTURE_DT
         .NEW_REG_DT = NEW_REG_DT
         .LASTUPDUSER_CD = LASTUPDUSER_CD
         .LASTUPD_DT = LASTUPD_DT
      End With

      Return lorriria_med_cost
   End Function

End Class
