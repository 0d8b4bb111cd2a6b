Namespace QUAVOTEC_BASICINFODataSetTableAdapters
    
    Partial Public Class QUAVOTEC_BASICINFOTableAdapter
        Inherits Common.TableAdapterBase(Of QUAVOTEC_BASICINFODataSet.QUAVOTEC_BASICINFODataTable)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal PATIENT_NO As String, ByVal PATIENT_NM As String, ByVal PATIENT_KNM As String, ByVal PREVIOUS1_NM As String, ByVal PREVIOUS1_KNM As String, ByVal PREVIOUS2_NM As String, ByVal PREVIOUS2_KNM As String, ByVal GENDER_CD As String, ByVal BIRTH_DT As Global.System.Nullable(Of Date), ByVal BLOODTYPE_CD As String, ByVal RH_CD As String, ByVal BLOOD_TRAN_CHK As String, ByVal RELATION_PATIENT_NO As String, ByVal SMOKING_CHK As String, ByVal SMOKING_START_AGE As Global.System.Nullable(Of Integer), ByVal SMOKING_END_AGE As Global.System.Nullable(Of Integer), ByVal SMOKING_COUNT As Global.System.Nullable(Of Integer), ByVal SMOKING_AGE As Global.System.Nullable(Of Integer), ByVal DRINKING_CHK As String, ByVal PREGNANCY_CHK As String, ByVal PREGNANCY_COUNT As Global.System.Nullable(Of Integer), ByVal CB_CHK As String, ByVal CB_COUNT As Global.System.Nullable(Of Integer), ByVal MENARCHE_AGE As Global.System.Nullable(Of Integer), ByVal MENOPAUSE_AGE As Global.System.Nullable(Of Integer), ByVal REMARKS As String, ByVal FIRSTHSPVST_DT As Global.System.Nullable(Of Date), ByVal LASTHSPVST_DT As Global.System.Nullable(Of Date), ByVal LASTDEPT_CD As String, ByVal LASTLEFTHSP_DT As Global.System.Nullable(Of Date), ByVal NATIONALITY_CD As String, ByVal DOMICILE_ADDRESS_CD As String, ByVal DOMICILE_ADDRESS As String, ByVal CONTACT_PATIENT_NM As String, ByVal CONTACT_RELATION As String, ByVal CONTACT_ZIP_CD As String, ByVal CONTACT_TELNUMBER As String, ByVal CONTACT_ADDRESS As String, ByVal NEW_REG_DT As Global.System.Nullable(Of Date), ByVal DATA_CAPTURE_DT As Global.System.Nullable(Of Date), ByVal LASTUPDUSER_CD As String, ByVal LASTUPD_DT As Date, ByVal Original_PATIENT_NO As String, ByVal Original_PATIENT_NM As String, ByVal Original_PATIENT_KNM As String, ByVal Original_PREVIOUS1_NM As String, ByVal Original_PREVIOUS1_KNM As String, ByVal Original_PREVIOUS2_NM As String, ByVal Original_PREVIOUS2_KNM As String, ByVal Original_GENDER_CD As String, ByVal Original_BIRTH_DT As Global.System.Nullable(Of Date), ByVal Original_BLOODTYPE_CD As String, ByVal Original_RH_CD As String, ByVal Original_BLOOD_TRAN_CHK As String, ByVal Original_RELATION_PATIENT_NO As String, ByVal Original_SMOKING_CHK As String, ByVal Original_SMOKING_START_AGE As Global.System.Nullable(Of Integer), ByVal Original_SMOKING_END_AGE As Global.System.Nullable(Of Integer), ByVal Original_SMOKING_COUNT As Global.System.Nullable(Of Integer), ByVal Original_SMOKING_AGE As Global.System.Nullable(Of Integer), ByVal Original_DRINKING_CHK As String, ByVal Original_PREGNANCY_CHK As String, ByVal Original_PREGNANCY_COUNT As Global.System.Nullable(Of Integer), ByVal Original_CB_CHK As String, ByVal Original_CB_COUNT As Global.System.Nullable(Of Integer), ByVal Original_MENARCHE_AGE As Global.System.Nullable(Of Integer), ByVal Original_MENOPAUSE_AGE As Global.System.Nullable(Of Integer), ByVal Original_REMARKS As String, ByVal Original_FIRSTHSPVST_DT As Global.System.Nullable(Of Date), ByVal Original_LASTHSPVST_DT As Global.System.Nullable(Of Date), ByVal Original_LASTDEPT_CD As String, ByVal Original_LASTLEFTHSP_DT As Global.System.Nullable(Of Date), ByVal Original_NATIONALITY_CD As String, ByVal Original_DOMICILE_ADDRESS_CD As String, ByVal Original_DOMICILE_ADDRESS As String, ByVal Original_CONTACT_PATIENT_NM As String, ByVal Original_CONTACT_RELATION As String, ByVal Original_CONTACT_ZIP_CD As String, ByVal Original_CONTACT_TELNUMBER As String, ByVal Original_CONTACT_ADDRESS As String, ByVal Original_NEW_REG_DT As Global.System.Nullable(Of Date), ByVal Original_DATA_CAPTURE_DT As Global.System.Nullable(Of Date), ByVal Original_LASTUPDUSER_CD As String, ByVal Original_LASTUPD_DT As Date) As Integer
            If (PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PATIENT_NO,String)
            End If
            If (PATIENT_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(PATIENT_NM,String)
            End If
            If (PATIENT_KNM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(PATIENT_KNM,String)
            End If
            If (PREVIOUS1_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(PREVIOUS1_NM,String)
            End If
            If (PREVIOUS1_KNM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(PREVIOUS1_KNM,String)
            End If
            If (PREVIOUS2_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(PREVIOUS2_NM,String)
            End If
            If (PREVIOUS2_KNM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(PREVIOUS2_KNM,String)
            End If
            If (GENDER_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(GENDER_CD,String)
            End If
            If (BIRTH_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(BIRTH_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (BLOODTYPE_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(BLOODTYPE_CD,String)
            End If
            If (RH_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(RH_CD,String)
            End If
            If (BLOOD_TRAN_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(BLOOD_TRAN_CHK,String)
            End If
            If (RELATION_PATIENT_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(RELATION_PATIENT_NO,String)
            End If
            If (SMOKING_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(SMOKING_CHK,String)
            End If
            If (SMOKING_START_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(SMOKING_START_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (SMOKING_END_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(SMOKING_END_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (SMOKING_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(SMOKING_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (SMOKING_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(SMOKING_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (DRINKING_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(DRINKING_CHK,String)
            End If
            If (PREGNANCY_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(PREGNANCY_CHK,String)
            End If
            If (PREGNANCY_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(PREGNANCY_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (CB_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(CB_CHK,String)
            End If
            If (CB_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(CB_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (MENARCHE_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(MENARCHE_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (MENOPAUSE_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(MENOPAUSE_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (REMARKS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(REMARKS,String)
            End If
            If (FIRSTHSPVST_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(FIRSTHSPVST_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (LASTHSPVST_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(LASTHSPVST_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (LASTDEPT_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(LASTDEPT_CD,String)
            End If
            If (LASTLEFTHSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(LASTLEFTHSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (NATIONALITY_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(NATIONALITY_CD,String)
            End If
            If (DOMICILE_ADDRESS_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(DOMICILE_ADDRESS_CD,String)
            End If
            If (DOMICILE_ADDRESS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(DOMICILE_ADDRESS,String)
            End If
            If (CONTACT_PATIENT_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(CONTACT_PATIENT_NM,String)
            End If
            If (CONTACT_RELATION Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(CONTACT_RELATION,String)
            End If
            If (CONTACT_ZIP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(CONTACT_ZIP_CD,String)
            End If
            If (CONTACT_TELNUMBER Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(CONTACT_TELNUMBER,String)
            End If
            If (CONTACT_ADDRESS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(CONTACT_ADDRESS,String)
            End If
            If (NEW_REG_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(LASTUPDUSER_CD,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(41).Value = CType(LASTUPD_DT,Date)
            If (Original_PATIENT_NO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PATIENT_NO")
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Original_PATIENT_NO,String)
            End If
            If (Original_PATIENT_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_PATIENT_NM,String)
            End If
            If (Original_PATIENT_KNM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Original_PATIENT_KNM,String)
            End If
            If (Original_PREVIOUS1_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Original_PREVIOUS1_NM,String)
            End If
            If (Original_PREVIOUS1_KNM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Original_PREVIOUS1_KNM,String)
            End If
            If (Original_PREVIOUS2_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Original_PREVIOUS2_NM,String)
            End If
            If (Original_PREVIOUS2_KNM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Original_PREVIOUS2_KNM,String)
            End If
            If (Original_GENDER_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Original_GENDER_CD,String)
            End If
            If (Original_BIRTH_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Original_BIRTH_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Original_BLOODTYPE_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_BLOODTYPE_CD,String)
            End If
            If (Original_RH_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_RH_CD,String)
            End If
            If (Original_BLOOD_TRAN_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_BLOOD_TRAN_CHK,String)
            End If
            If (Original_RELATION_PATIENT_NO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_RELATION_PATIENT_NO,String)
            End If
            If (Original_SMOKING_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_SMOKING_CHK,String)
            End If
            If (Original_SMOKING_START_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_SMOKING_START_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Original_SMOKING_END_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_SMOKING_END_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Original_SMOKING_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_SMOKING_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_SMOKING_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_SMOKING_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Original_DRINKING_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_DRINKING_CHK,String)
            End If
            If (Original_PREGNANCY_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_PREGNANCY_CHK,String)
            End If
            If (Original_PREGNANCY_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_PREGNANCY_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Original_CB_CHK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_CB_CHK,String)
            End If
            If (Original_CB_COUNT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_CB_COUNT.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_MENARCHE_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_MENARCHE_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_MENOPAUSE_AGE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_MENOPAUSE_AGE.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_REMARKS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_REMARKS,String)
            End If
            If (Original_FIRSTHSPVST_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_FIRSTHSPVST_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTHSPVST_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_LASTHSPVST_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTDEPT_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_LASTDEPT_CD,String)
            End If
            If (Original_LASTLEFTHSP_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_LASTLEFTHSP_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_NATIONALITY_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_NATIONALITY_CD,String)
            End If
            If (Original_DOMICILE_ADDRESS_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_DOMICILE_ADDRESS_CD,String)
            End If
            If (Original_DOMICILE_ADDRESS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_DOMICILE_ADDRESS,String)
            End If
            If (Original_CONTACT_PATIENT_NM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_CONTACT_PATIENT_NM,String)
            End If
            If (Original_CONTACT_RELATION Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_CONTACT_RELATION,String)
            End If
            If (Original_CONTACT_ZIP_CD Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_CONTACT_ZIP_CD,String)
            End If
            If (Original_CONTACT_TELNUMBER Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_CONTACT_TELNUMBER,String)
            End If
            If (Original_CONTACT_ADDRESS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_CONTACT_ADDRESS,String)
            End If
            If (Original_NEW_REG_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_NEW_REG_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_DATA_CAPTURE_DT.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_DATA_CAPTURE_DT.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTUPDUSER_CD Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_LASTUPDUSER_CD")
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(Original_LASTUPDUSER_CD,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_LASTUPD_DT,Date)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
