Option Explicit On
Imports System

''' ************************************************
''' <summary>
''' RALMEVO_LORRIRIA_DISEASEテーブルクラス
''' </summary>
''' ************************************************
Public NotInheritable Class clsRALMEVO_LORRIRIA_DISEASE
    Implements IDisposable

#Region "Ççšç·ãć®beclassåć¤ć«æ¸ăăćăăł"

    ''' <summary>
    ''' ć­ăźćéĄĺ
    ''' </summary>
    Public Property PATIENT_NO() As String

    ''' <summary>
    ''' ăă¹ăăŁč”Ąç
    ''' </summary>
    Public Property HSP_HISTORY_NO() As String

    ''' <summary>
    ''' CHçŞĺˇ
    ''' </summary>
    Public Property CH_NO() As String

    ''' <summary>
    ''' çć­ĄĺşćŹçŞĺˇ
    ''' </summary>
    Public Property DISEASE_SERIAL_NO() As String

    ''' <summary>
    ''' ăă¹ăăŁçšçăăŠă°
    ''' </summary>
    Public Property HSP_CHANCE_DISEASE_FLG() As String

    ''' <summary>
    ''' ć˛ťç713ăă­ă°1
    ''' </summary>
    Public Property DISEASE_MED_RES_FLG1() As String

    ''' <summary>
    ''' ć˛ťç713ăă­ă°2
    ''' </summary>
    Public Property DISEASE_MED_RES_FLG2() As String

    ''' <summary>
    ''' `238ăă­ă°
    ''' </summary>
    Public Property DEATH_DISEASE_FLG() As String

    ''' <summary>
    ''' çć­Ąĺşĺĺ
    ''' </summary>
    Public Property DISEASE_DIV() As String

    ''' <summary>
    ''' çć­ĄĺşćŹ
    ''' </summary>
    Public Property DISEASE() As String

    ''' <summary>
    ''' č¨şć­ćĽćçşćĽ
    ''' </summary>
    Public Property DIAGNOSIS_DT() As String

    ''' <summary>
    ''' çççćĽćçşćĽ
    ''' </summary>
    Public Property ONSET_DT() As String

    ''' <summary>
    ''' çć­Ąĺşçľäş
    ''' </summary>
    Public Property END_DT() As String

    ''' <summary>
    ''' ICD10ă˘ăłă¸
    ''' </summary>
    Public Property ICD10_CD() As String

    ''' <summary>
    ''' çĺĺşćŹăă˘ă¦ăăłăłăźă
    ''' </summary>
    Public Property DISEASE_OUTCOME_CD() As String

    ''' <summary>
    ''' čĄéĄĺŽćŁăłăźă
    ''' </summary>
    Public Property PLURAL_GRP_CD() As String

    ''' <summary>
    ''' ĺ¤č¨ş1
    ''' </summary>
    Public Property REMARKS1() As String

    ''' <summary>
    ''' ĺ¤č¨ş2
    ''' </summary>
    Public Property REMARKS2() As String

    ''' <summary>
    ''' ćéŻçć­CD
    ''' </summary>
    Public Property HSP_DISEASE_CD() As String

    ''' <summary>
    ''' ICD9ăłăźă
    ''' </summary>
    Public Property ICD9_CD() As String

    ''' <summary>
    ''' ć­ŁĺĺșćŹăłăźă
    ''' </summary>
    Public Property CAUSE_GRP_CD() As String

    ''' <summary>
    ''' ć­ŁĺĺşćŹăă­ă°
    ''' </summary>
    Public Property DEATH_CAUSE_FLG() As String

    ''' <summary>
    ''' ć¨ćżçŞĺˇ
    ''' </summary>
    Public Property SPECIMEN_NO() As String

    ''' <summary>
    ''' ï˝ž ICD-O-3 Formăłăźă  ï˝ž
    ''' </summary>
    Public Property ICDO_FORM_CD() As String

    ''' <summary>
    ''' ICD-O-3 Form 6ćĺ­ăłăźăďźHThť???ďźďźăçET
    ''' </summary>
    Public Property ICDO_FORM_6DIGS_CD() As String

    ''' <summary>
    ''' LçľăłăźăďźICD-10=Q91.ďźSpecimen L codeďź
    ''' </summary>
    Public Property L_GRP_CD() As String

    ''' <summary>
    ''' MçľăłăźăďźICD-O-3 Morphology MćďŚďźçET
    ''' </summary>
    Public Property M_GRP_CD() As String

    ''' <summary>
    ''' Sçľăłăźăďźä¸ťă¨ăăŚć¨ćżCDăéćŁă§ä˝żç¨ ďźçET
    ''' </summary>
    Public Property S_GRP_CD() As String

    ''' <summary>
    ''' ďźďźďźçľăłăźăďźćĺŚć§ăŽé˘C42ăçątećă§ăŤă¸ăźć¨ăăćçšé ďź
    ''' </summary>
    Public Property GRP300_CD() As String

    ''' <summary>
    ''' AçľăłăźăďźICD-10=S00.-,S01.-,...C32çăåˇťćłéďźçET
    ''' </summary>
    Public Property A_GRP_CD() As String

    ''' <summary>
    ''' Bçľăłăźăďź
    ''' </summary>
    Public Property B_GRP_CD() As String

    ''' <summary>
    ''' Cçľăłăźăďź
    ''' </summary>
    Public Property C_GRP_CD() As String

    ''' <summary>
    ''' DçľăłăźăďźICD-10=çć­Ąăč¨ăăăĺçľă˘ăłă¸ăłăłăźăďź
    ''' </summary>
    Public Property DEATH_GRP_CD() As String

    ''' <summary>
    ''' LçľăłăźăďźICD-10=Q91.ďźRule 4ďźëć­ŁăŻéĺśăŞăďź
    ''' </summary>
    Public Property CAUSE_L_GRP_CD() As String

    ''' <summary>
    ''' ć­ŁĺĺşćŹçľăłăźăç˙â ĺçľăˇă§ăĺĺşćžĺ­ĺ     ç˙â 404  Rule2çăĺŚç
    ''' </summary>
    Public Property CAUSE_DEATH_GRP_CD() As String

    ''' <summary>
    ''' 4çľăłăźăăč¨ćŽľăžă§ä˝żç¨ăăăă¨ăăŚă#čłŞ:(ć­ŁĺĺşćŹăłăźă)çă§ćĺ ąććżä˝ç¨ ďźçET
    ''' </summary>
    Public Property CAUSE_4GRP_PTN() As String

    ''' <summary>
    ''' ć­ŁĺĺşćŹ4ă˘ăłă¸ăłăłăźďźRule 7é˘äżďź
    ''' </summary>
    Public Property CAUSE_4DIGS_CD() As String

    ''' <summary>
    ''' ďźďźďźçľăłăźă
    ''' </summary>
    Public Property ICD9_L_GRP_CD() As String

    ''' <summary>
    ''' ďźďźďźçľăłăźă
    ''' </summary>
    Public Property ICD9_M_GRP_CD() As String

    ''' <summary>
    ''' ďźďźďźčŁĺŠçľăłăźă1
    ''' </summary>
    Public Property ICD9_ASST_GRP1_CD() As String

    ''' <summary>
    ''' ďźďźďźčŁĺŠçľăłăźă2
    ''' </summary>
    Public Property ICD9_ASST_GRP2_CD() As String

    ''' <summary>
    ''' ďźďźďźčŁĺŠçľăłăźă3
    ''' </summary>
    Public Property ICD9_ASST_GRP3_CD() As String

    ''' <summary>
    ''' çć­ĄçŽĄçĺĺ
    ''' </summary>
    Public Property DISEASE_MNG_DIV() As String

    ''' <summary>
    ''' çć­ĄçŽĄççŞĺˇ
    ''' </summary>
    Public Property DISEASE_MNG_NO() As String

    ''' <summary>
    ''' ăă¹ăăŁçć­Ąĺşăă­ă°
    ''' </summary>
    Public Property HSP_DISEASE_FLG() As String

    ''' <summary>
    ''' ăă¹ăăŁĺžçć­Ąĺşăă­ă°
    ''' </summary>
    Public Property AFTER_HSP_DISEASE_FLG() As String

    ''' <summary>
    ''' ăăłç»é˛çść
    ''' </summary>
    Public Property CNR_REG_STATUS_CD() As String

    ''' <summary>
    ''' ăăłç»é˛ć˝ĺşćĽ
    ''' </summary>
    Public Property CNR_REG_EXTRACT_DT() As String

    ''' <summary>
    ''' ICD-O-3çŽĄçĺĺ
    ''' </summary>
    Public Property ICDO_MNG_DIV() As String

    ''' <summary>
    ''' ICD-O-3çŽĄççŞĺˇ
    ''' </summary>
    Public Property ICDO_MNG_NO() As String

    ''' <summary>
    ''' ICD-O-3FORMźź­ź¸źłź­ź¸źµź­
    ''' </summary>
    Public Property ICDO_FORM_NM() As String

    ''' <summary>
    ''' ç´ć¤ć­ĺşćŹăă­ă°
    ''' </summary>
    Public Property DIRECT_DEATH_DISEASE_FLG() As String

    ''' <summary>
    ''' ç´ć¤ć­ĺşćŹăă­ă°(VER3)
    ''' </summary>
    Public Property DIRECT_DEATH_CAUSE_FLG_V3() As String

    ''' <summary>
    ''' ć­ŁĺĺşćŹçľĺ
    ''' </summary>
    Public Property CAUSE_GRP_NM() As String

    ''' <summary>
    ''' ć­ŁĺĺşćŹ4ĺ
    ''' </summary>
    Public Property CAUSE_4GRP_NM() As String

#End Region

#Region "contructor"

    ''' <summary>
    ''' A new record starts with every field as String.Empty rather than Nothing, so it can be
    ''' compared, trimmed or concatenated without null checks until it is disposed.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub

#End Region

#Region "method"

    ''' <summary>
    ''' Resets every property to String.Empty, the same state New gives. There is no disposed check,
    ''' so calling clear after Dispose brings back empty strings in place of Nothing. A property
    ''' added to the class has to be listed here and in Dispose. Otherwise it keeps its old value
    ''' across clear and is not released on disposal.
    ''' </summary>
    Public Sub clear()
        'Çľ Ç˛ÇéÇÃÉÇÇß Çç≥é–ÇË ﬁ
        PATIENT_NO = String.Empty                               'älî‘çÜ
        HSP_HISTORY_NO = String.Empty                           'ÇŒÇ◊ÇØÇ‘ÇĚêÿçÜ
        CH_NO = String.Empty                                    'CHî‘çÜ
        DISEASE_SERIAL_NO = String.Empty                        'îcó√ç◊ñ·í«î‘
        ' Flags are held as strings, not Booleans. After a reset they are empty, not False, and
        ' the values that count as set are decided by the callers.
        HSP_CHANCE_DISEASE_FLG = String.Empty                   'ÇŒÇ◊ÇØÇ‘ÇĚó≠ÇÈ≤¨ÇqÇfÉtÉâÉO
        DISEASE_MED_RES_FLG1 = String.Empty                     'îcó√â±ñÒã@ä÷δŸ£Ìœ√Ø∏Ãﬁ
        DISEASE_MED_RES_FLG2 = String.Empty                     'îcó√â±ñÒã@ä÷μœ©“
        DEATH_DISEASE_FLG = String.Empty                        'é¿ñSóòÇ≤ÇÈ≤¨ÇqÇfÉtÉâÉO
        DISEASE_DIV = String.Empty                              'çs¥›ÇØÇ_å»óöśŅāÆāō≥
        DISEASE = String.Empty                                  'é–óØĚ
        ' Dates are held as plain strings. After a reset they are empty, and this class applies no
        ' format check and no ordering between the diagnosis, onset and end dates.
        DIAGNOSIS_DT = String.Empty                             'éœîfüAåûĺ–īÿśŅ
        ONSET_DT = String.Empty                                 'æƒēfüAçU`ñ ìˇ
        END_DT = String.Empty                                   'ô–éŁ`ìˇ
        ' The ICD-10, ICD-9 and ICD-O-3 codes and the grouping codes below are stored as given.
        ' Nothing in this class checks that they agree with one another.
        ICD10_CD = String.Empty                                 'ICD10ƒ@ƒÄÉ⁄‹ﬁ
        DISEASE_OUTCOME_CD = String.Empty                       'î@√¥òUèÉRÅ[ÉhÉtÉâÉO
        PLURAL_GRP_CD = String.Empty                            'ÉpÉèÅ[ÉuÅ[îüAĀŔāls
        REMARKS1 = String.Empty                                 'ñÒ¬1
        REMARKS2 = String.Empty                                 'ñÒ¬2
        HSP_DISEASE_CD = String.Empty                           'ÇŒÇ◊ÇØÇ‘ÇĚèðŔm˛ŁāΩ⁄‹ﬁ
        ICD9_CD = String.Empty                                  'ICD9ƒÄÉ⁄‹ﬁ
        CAUSE_GRP_CD = String.Empty                             'ê^é¿å≥çYéÜÉRÅ[ÉhÉtÉâÉO
        DEATH_CAUSE_FLG = String.Empty                          'ê^é¿å≥çYéÜÉRÅ[ÉhÉtÉâÉO
        SPECIMEN_NO = String.Empty                              'ímà˙î‘çÜ
        ICDO_FORM_CD = String.Empty                             'ICDOÅ|ÉtÉHÅ[ÉÄ⁄‹ﬁ
        ICDO_FORM_6DIGS_CD = String.Empty                       'ICDO-3FORM 6ŒÖª⁄‹ﬁÅiHTTyyÅj,ºª≈—
        L_GRP_CD = String.Empty                                 'LÉOÉãÅ[Év⁄‹ﬁÅiICD-10=Q91.Ç-Specimen L codeÅj
        M_GRP_CD = String.Empty                                 'MÉOÉãÅ[Év⁄‹ﬁÅiICD-O-3Morphology MºªŁāΩũëΩÅj
        S_GRP_CD = String.Empty                                 'SÉOÉãÅ[Év⁄‹ﬁÅiäÓäkÇ∆ÇµÇƒñ{ï{ƒÄÉ⁄‹ﬁë ÇÃÉÇÇß Çç≥√¿ﬁÇ≈égópÅj,ºª≈—
        GRP300_CD = String.Empty                                'Üæ∏ÿÇOÇOÇOÉOÉãÅ[Év(ïKó◊ê´ÇÃé·CV42ÇçÑãÉÇ∆ÇµÇƒí◊äpóRàÿÇ™óDêÊÅj,ºª≈—
        A_GRP_CD = String.Empty                                 'AÉOÉãÅ[Év⁄‹ﬁÅiICD-10=S00.ÅX,S01.ÅX,,,=C32Çœºª≈—
        B_GRP_CD = String.Empty                                 'BÉOÉãÅ[Év⁄‹ﬁ
        C_GRP_CD = String.Empty                                 'CÉOÉãÅ[Év⁄‹ﬁ
        DEATH_GRP_CD = String.Empty                             'DÉOÉãÅ[Év’“é¿å≥çYéÜï¿»ÿè„íPà 
        CAUSE_L_GRP_CD = String.Empty                           'CaseÇo ,     Ä Ä Ä Ä Ä Ä Ä Ä Ä ,LÉOÉãÅ[ÉvêÆêî
        CAUSE_DEATH_GRP_CD = String.Empty                       'CaseÇo ,     â íPà == 404Æ“Çœãñèåƒ
        CAUSE_4GRP_PTN = String.Empty                           'ÅaÅbÉOÉãÅ[Év⁄‹ﬁÇ©4±√ﬁŔÇ‹Ç≈égópÇ≥ÇÍÇÈÇ±Ç∆ÇèÓïÒÇ…Å@ÅiÇΩcÒěớ™ƒœêÉXÅ[ÉpÅ[CPUÉãÅ[Év
        CAUSE_4DIGS_CD = String.Empty                           'Ém‘–çYéÜÅ~,º4 ⁄‹ﬁ íPà Åiò~
        ICD9_L_GRP_CD = String.Empty                            'ICD9ÉOÉãÅ[Év⁄‹ﬁÅiLÆÿłÅj
        ICD9_M_GRP_CD = String.Empty                            'ICD9ÉOÉãÅ[Év⁄‹ﬁÅiMÆÿłÅj
        ICD9_ASST_GRP1_CD = String.Empty                        'ICD9ÉAÉVÉXÉgÉOÉãÅ[Év1
        ICD9_ASST_GRP2_CD = String.Empty                        'ICD9ÉAÉVÉXÉgÉOÉãÅ[Év2
        ICD9_ASST_GRP3_CD = String.Empty                        'ICD9ÉAÉVÉXÉgÉOÉãÅ[Év3
        DISEASE_MNG_DIV = String.Empty                          'îcó√ä«óùÉfÅ[É^Ç¶çs¥›áå»óöśŅāÆāō≥
        DISEASE_MNG_NO = String.Empty                           'îcó√ä«óùî‘çÜ
        HSP_DISEASE_FLG = String.Empty                          'ÇŒÇ◊ÇØÇ‘ÇĚçs¥›ÇØÇ_å»óö§¬∏›≥
        AFTER_HSP_DISEASE_FLG = String.Empty                    'ÇŒÇ◊ÇØÇ‘ÇĚîIćzçs¥›ÇØÇ_å»óö§¬∏›≥
        CNR_REG_STATUS_CD = String.Empty                        'ä‘òeîÕè„ù˛ôoòÕèÛë‘ÉRÅ[Éh
        ' The registry extract date is a string like the other dates and is reset to empty
        ' together with the registry status, so both start out unset.
        CNR_REG_EXTRACT_DT = String.Empty                       'äÅňgΩŌ∏›ç⁄ôoòÕì˙
        ICDO_MNG_DIV = String.Empty                             'ICD-O-3ä«óùî‘çÜ
        ICDO_MNG_NO = String.Empty                              'ICD-O-3ä«óùî‘çÜ
        ICDO_FORM_NM = String.Empty                             'ICD-O-3FORMńŹŘłóŹīħŹŹě
        DIRECT_DEATH_DISEASE_FLG = String.Empty                 'íºê⁄éÄå≥îcó√ä„∂◊›,›≥
        DIRECT_DEATH_CAUSE_FLG_V3 = String.Empty                'ê^é¿å≥çYéÜÉtÉâÉOÅiVER3Åj,iVER3Åj
        CAUSE_GRP_NM = String.Empty                             'êÆéÜÉOÉãÉ[Év∂⁄›
        CAUSE_4GRP_NM = String.Empty                            '4ï∂éöÉOÉãÅ[Év∂⁄›
    End Sub

#End Region

#Region " IDisposable Support "
    ' ć¸Ç∞ÇÁÇÍÇΩÇ†Ç‹ÇËÇìíøÇÈÇÇÇ©å¥Ç†íˇÇé⁄‹ﬁ∑ﬁÆ◊ÇÕ¿◊∏›ÇéÊÁŸ∏¿ÅB
    'èdï°åƒÇ—èoÇµÇóféÇ∆Ç∑ÇÈÇÇÇ©å¥Ç†íˇÇÇúÆØƒèoóÕÇ∑ÇÈïKóvÇ†ÇÈÉRÅ[ÉhÇìíøÇÈÇÇ©åàâÆÇ∑ÇÈ 
    Private disposedValue As Boolean = False        ' ÇóféÇ—èoÇµÇçĘíœÇóféÇ∆Ñ∑§

    ' IDisposable
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' Only the first call releases the fields. A repeated Dispose() falls through, so the
        ' properties stay Nothing and are not touched again.
        If Not disposedValue Then
            ' Fields are set to Nothing here, not String.Empty. After disposal, calling a string
            ' member such as Length or Trim on any property throws a NullReferenceException, so
            ' code that may read a disposed record has to test for Nothing first.
            If disposing Then
                ' Dispose çœÇ›ÇÃÇÇÃí«â¡Ç©ÇÁ
                ' Dispose çœÇ›ÇÃÇÃí«â¡Ç≈èIóπ
                Me.PATIENT_NO = Nothing
                Me.HSP_HISTORY_NO = Nothing
                Me.CH_NO = Nothing
                Me.DISEASE_SERIAL_NO = Nothing
                Me.HSP_CHANCE_DISEASE_FLG = Nothing
                Me.DISEASE_MED_RES_FLG1 = Nothing
                Me.DISEASE_MED_RES_FLG2 = Nothing
                Me.DEATH_DISEASE_FLG = Nothing
                Me.DISEASE_DIV = Nothing
                Me.DISEASE = Nothing
                Me.DIAGNOSIS_DT = Nothing
                Me.ONSET_DT = Nothing
                Me.END_DT = Nothing
                Me.ICD10_CD = Nothing
                Me.DISEASE_OUTCOME_CD = Nothing
                Me.PLURAL_GRP_CD = Nothing
                Me.REMARKS1 = Nothing
                Me.REMARKS2 = Nothing
                Me.HSP_DISEASE_CD = Nothing
                Me.ICD9_CD = Nothing
                Me.CAUSE_GRP_CD = Nothing
                Me.DEATH_CAUSE_FLG = Nothing
                Me.SPECIMEN_NO = Nothing
                Me.ICDO_FORM_CD = Nothing
                Me.ICDO_FORM_6DIGS_CD = Nothing
                Me.L_GRP_CD = Nothing
                Me.M_GRP_CD = Nothing
                Me.S_GRP_CD = Nothing
                Me.GRP300_CD = Nothing
                Me.A_GRP_CD = Nothing
                Me.B_GRP_CD = Nothing
                Me.C_GRP_CD = Nothing
                Me.DEATH_GRP_CD = Nothing
                Me.CAUSE_L_GRP_CD = Nothing
                Me.CAUSE_DEATH_GRP_CD = Nothing
                Me.CAUSE_4GRP_PTN = Nothing
                Me.CAUSE_4DIGS_CD = Nothing
                Me.ICD9_L_GRP_CD = Nothing
                Me.ICD9_M_GRP_CD = Nothing
                Me.ICD9_ASST_GRP1_CD = Nothing
                Me.ICD9_ASST_GRP2_CD = Nothing
                Me.ICD9_ASST_GRP3_CD = Nothing
                Me.DISEASE_MNG_DIV = Nothing
                Me.DISEASE_MNG_NO = Nothing
                Me.HSP_DISEASE_FLG = Nothing
                Me.AFTER_HSP_DISEASE_FLG = Nothing
                Me.CNR_REG_STATUS_CD = Nothing
                Me.CNR_REG_EXTRACT_DT = Nothing
                Me.ICDO_MNG_DIV = Nothing
                Me.ICDO_MNG_NO = Nothing
                Me.ICDO_FORM_NM = Nothing
                Me.DIRECT_DEATH_DISEASE_FLG = Nothing
                Me.DIRECT_DEATH_CAUSE_FLG_V3 = Nothing
                Me.CAUSE_GRP_NM = Nothing
                Me.CAUSE_4GRP_NM = Nothing
            End If
        End If
        ' The flag is set whether or not disposing is True. A call with False therefore marks the
        ' object disposed without releasing any field, and a later Dispose() skips the release and
        ' leaves every value in place.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Visual Basic ÇÕ Dispose ÇÉäÉ\Å[ÉXÇ∑ÇÈî≠çsÇíDégÇ…é¿ëïÇµÇ‹Ç∑ÅB
    Public Sub Dispose() Implements IDisposable.Dispose
        ' ãŖîwÇÍÇΩóe ÇóòópÇ≥ÇÍÇΩÇ…ÇÕ Visual Basic Ç®Ç◊Ç ňniªÉLÅ[ÉäÉnËÇ’îíœîgÇ≥§¬∏›≥í«â¡·Ç⁄œÇ∑ÅB
        Dispose(True)
        ' Tells the runtime not to run a finalizer for this object, since the fields have already
        ' been released by Dispose(True).
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

End Class
