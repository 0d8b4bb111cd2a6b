' Builds two lookup tables keyed by button name and handles the F10 and F12 keys for the menu
' form. One table maps buttons to access-form enum values and the other maps buttons to .NET form
' types. setControlEnable switches the tab control and btn007MMS000F010 on or off together. The
' key handlers check those same Enabled flags, so calling setControlEnable(False) turns both F10
' and F12 into no-ops. Both handlers return True in every case that does not throw.
Partial Public Class MMS010F010
	Inherits MMS000F010

#Region "Hash宣言"
#End Region
#Region "Hash設定処理（ACCESS）"
	''' <summary>
	''' Fills HashAccessForm from scratch, mapping each button's Name string to one value of
	''' BRIVIVEL.clsAccessForm.Enum_AccessForm. Buttons that are not listed, such as btn015 and
	''' btn016, get no entry. Logging is at DBG level, while the key handlers below log at NRM.
	''' </summary>
	Private Sub setHashAccessForm()
		log(TELREMEX.clsSysMst.logLevel.DBG, "setHashAccessForm", "ハッシュテーブルの設定(ACCESS)")
		Try
			' The field is assigned before any Add runs, so calling this again replaces the
			' earlier table instead of adding to it. If an Add fails part way, the field keeps the
			' partly filled table.
			HashAccessForm = New Hashtable
			' Keys are the controls' Name strings, not the controls themselves, so renaming a
			' button in the designer changes its key. Hashtable.Add throws ArgumentException if
			' the same name is added twice.
			HashAccessForm.Add(btn013MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DISEASE)
			HashAccessForm.Add(btn014MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_OPE_NM)
			HashAccessForm.Add(btn017MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_NATIONALITY)
			HashAccessForm.Add(btn021MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DECEASE_DIV_NM)
			HashAccessForm.Add(btn022MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_POSTPERATIVE_DECEASE_DIV)
			HashAccessForm.Add(btn023MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DECEASE_LCT)
			HashAccessForm.Add(btn026MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_ADDRESS)
			HashAccessForm.Add(btn027MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_AREA)
			HashAccessForm.Add(btn028MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DEPT)
			HashAccessForm.Add(btn029MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_WARD)
			HashAccessForm.Add(btn030MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_HSP_AIM)
			HashAccessForm.Add(btn031MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_HSP_FORM)
			HashAccessForm.Add(btn032MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_PLAN_EMERGENCY)
			HashAccessForm.Add(btn033MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_HSP_CHANNEL)
			HashAccessForm.Add(btn034MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DISCHARGE_CHANNEL)
			HashAccessForm.Add(btn035MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DISCHARGE_OUTCOME)
			HashAccessForm.Add(btn036MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DOCTOR_DIV)
			HashAccessForm.Add(btn037MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_INFECTION)
			HashAccessForm.Add(btn038MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_ALLERGY)
			HashAccessForm.Add(btn039MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_JOB)
			HashAccessForm.Add(btn040MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_INSURANCE)
			HashAccessForm.Add(btn041MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_RELATIONSHIP)
			HashAccessForm.Add(btn042MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_LIVE_TOGETHER_STATE)
			HashAccessForm.Add(btn044MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_OTHER_DEPT)
			HashAccessForm.Add(btn045MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_CNR_REG_STATUS)
			HashAccessForm.Add(btn046MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_REG_STATUS)
			HashAccessForm.Add(btn049MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_HSP_ITM)
			HashAccessForm.Add(btn050MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_HSP_ITM_CNT)
			HashAccessForm.Add(btn051MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_EXTRACT_ITM_SET)
			HashAccessForm.Add(btn054MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DISEASE_DIV)
			HashAccessForm.Add(btn055MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DISEASE_OUTCOME)
			HashAccessForm.Add(btn056MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DISEASE_FORM)
			HashAccessForm.Add(btn059MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_OPE_DIV)
			HashAccessForm.Add(btn060MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_ANESTHESIA_GRP)
			HashAccessForm.Add(btn061MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_OPE_CNT)
			HashAccessForm.Add(btn062MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_OPE_ASSIST_DIV)
			HashAccessForm.Add(btn063MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_OPE_PLAN_EMERGENCY)
			HashAccessForm.Add(btn064MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_OPE_DOCTOR_DIV)
			HashAccessForm.Add(btn065MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_ANESTHESIA)
			HashAccessForm.Add(btn066MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_OPE_PART_CNT)
			HashAccessForm.Add(btn068MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_OPE_ASSIST_DIV2)
			HashAccessForm.Add(btn071MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_INSPECT_DIV)
			HashAccessForm.Add(btn072MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_INSPECT_ASSIST_DIV)
			HashAccessForm.Add(btn075MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_CARE_DISPOSAL_DIV)
			HashAccessForm.Add(btn076MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_CARE_DISPOSAL_ASSIST_DIV)
			HashAccessForm.Add(btn079MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_PATH)
			HashAccessForm.Add(btn080MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_VARIANCE_TYPE)
			HashAccessForm.Add(btn081MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_VARIANCE_CHK)
			HashAccessForm.Add(btn082MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_VARIANCE_REASON)
			HashAccessForm.Add(btn085MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_CAESAREAN_OPERATION)
			HashAccessForm.Add(btn086MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_CB_DIV_ITM)
			HashAccessForm.Add(btn087MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_CB_DIV_CNT)
			HashAccessForm.Add(btn088MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_CB_CHK_ITM)
			HashAccessForm.Add(btn089MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_CB_ABORTION_LCT)
			HashAccessForm.Add(btn092MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_EMERGENCY_OUTMETHOD)
			HashAccessForm.Add(btn093MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_EMERGENCY_INMETHOD)
			HashAccessForm.Add(btn094MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_EMERGENCY_SEVERE_DIV)
			HashAccessForm.Add(btn097MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_MED_COST_ITM)
			HashAccessForm.Add(btn100MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_ASSIST_TAB)
			HashAccessForm.Add(btn101MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_ASSIST1_ITM)
			HashAccessForm.Add(btn102MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_ASSIST2_ITM)
			HashAccessForm.Add(btn103MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_ASSIST2_CONT)
			HashAccessForm.Add(btn106MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_LENDITEM)
			HashAccessForm.Add(btn107MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_LENDITEM_MNGSTATUS)
			HashAccessForm.Add(btn108MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_LENDITEM_KEEPLCT)
			HashAccessForm.Add(btn109MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_LENDITEM_ARG_STATUS)
			HashAccessForm.Add(btn110MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_LENDAIM)
			HashAccessForm.Add(btn111MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_LENDITEM_LCT)
			HashAccessForm.Add(btn114MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_INSPECT_TAB)
			HashAccessForm.Add(btn115MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_INSPECT)
			HashAccessForm.Add(btn118MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_STATISTICS_AXIS_DIV)
			HashAccessForm.Add(btn121MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_SEARCH_CND)
			HashAccessForm.Add(btn127MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_CNR_INSPECT_ITM_SET)
			HashAccessForm.Add(btn128MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_CNR_CARE_ITM_SET)
			HashAccessForm.Add(btn129MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_CNR_EXTRACT_ITM_SET)
			HashAccessForm.Add(btn130MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_IMP_DISEASE)
			HashAccessForm.Add(btn133MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DPC2006)
			HashAccessForm.Add(btn134MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DPC2008)
			HashAccessForm.Add(btn135MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DPC2010)
			HashAccessForm.Add(btn136MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DPC2012)
			HashAccessForm.Add(btn137MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.F_DPC2014)
		Catch ex As Exception
			' Plain Throw passes the original exception up with its stack trace intact. Any
			' entries not yet added are skipped, because the field already points at the partly
			' filled table.
			Throw
		End Try
	End Sub
#End Region
#Region "Hash設定処理(.net)"
	''' <summary>
	''' Fills HashNetForm with button Name to System.Type pairs for forms in the XMS namespace. Only
	''' the Type is stored; no form instance is created here.
	''' </summary>
	Private Sub setHashNetForm()
		log(TELREMEX.clsSysMst.logLevel.DBG, "setHashNetForm", "ハッシュテーブルの設定(.net)")
		Try
			' As with HashAccessForm, the new table replaces the old one right away, and a
			' duplicate name passed to Add throws ArgumentException.
			HashNetForm = New Hashtable
			HashNetForm.Add(btn011MMS010F010.Name, GetType(XMS.XMS020F010))
			HashNetForm.Add(btn012MMS010F010.Name, GetType(XMS.XMS030F010))
			HashNetForm.Add(btn043MMS010F010.Name, GetType(XMS.XMS130F010))
			' The table ends up with four entries, one for each of btn011, btn012, btn043 and
			' btn124.
			HashNetForm.Add(btn124MMS010F010.Name, GetType(XMS.XMS040F010))
		Catch ex As Exception
			Throw
		End Try
	End Sub
#End Region
#Region "ボタン使用可否設定"
	''' <summary>
	''' Applies the same pEnable value to the menu tab control and to btn007MMS000F010, which keeps
	''' the two in step.
	''' </summary>
	Private Sub setControlEnable(ByVal pEnable As Boolean)

		log(TELREMEX.clsSysMst.logLevel.DBG, "setControlEnable", "ボタン使用可否設定")
		Try
			' F10KeyProc only switches tabs while this flag is True.
			tab001MMS010F010.Enabled = pEnable		'メニュータブ
			' F12KeyProc reads this button's Enabled flag to decide whether to run the base F12
			' processing, so this line also turns F12 on or off.
			btn007MMS000F010.Enabled = pEnable
		Catch ex As Exception
			Throw
		End Try
	End Sub
#End Region
#Region "F10キー押下処理"
	''' <summary>
	''' Overrides the base F10 handler to move to the next menu tab, wrapping from the last tab back
	''' to the first.
	''' </summary>
	Public Overrides Function F10KeyProc() As Boolean
		log(TELREMEX.clsSysMst.logLevel.NRM, "F10KeyProc", "Ｆ１０キー押下処理")

		Try
			'自身が最前面の場合
			If tab001MMS010F010.Enabled Then
				' For example, with 4 tabs the last index is 3. At index 3 the test 3 >= 3 is
				' true, so the selection goes to 0; at index 1 it becomes 2. Using >= instead of =
				' also sends any index past the end back to 0.
				If tab001MMS010F010.SelectedIndex >= tab001MMS010F010.TabPages.Count - 1 Then
					'最終タブの場合
					tab001MMS010F010.SelectedIndex = 0
				Else
					'次のタブへ
					tab001MMS010F010.SelectedIndex += 1
				End If
			End If

		Catch ex As Exception
			Throw
		End Try

		' Returns True even when the tab control is disabled and no tab changed.
		Return True

	End Function
#End Region
#Region "F12キー押下処理(オーバーライド)"
    ''' <summary>
    ''' Overrides F12 so that the base F12 processing runs only while btn007MMS000F010 is enabled.
    ''' </summary>
    Public Overrides Function F12KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try

            ' This is the flag set by setControlEnable, so after setControlEnable(False) pressing
            ' F12 does nothing.
            If btn007MMS000F010.Enabled Then
                '親処理コール
                MyBase.F12KeyProc()
            End If
        Catch ex As Exception
            ' Exceptions from the base F12 handler come back to the caller unchanged.
            Throw
        End Try

        ' The Boolean returned by MyBase.F12KeyProc is discarded; this method returns True whether
        ' or not the base handler ran.
        Return True

    End Function
#End Region
End Class
