' Builds a queue of table access objects and hands them out one at a time to whoever calls
' nextTable. init clears the queue and refills it with fresh instances: the data tables first,
' then the master tables, each group switched on by its own flag. Callers then draw items with
' nextTable until it returns Nothing. The queue is a synchronized wrapper, and nextTable also
' locks its SyncRoot, so several threads can draw from one list without taking an item twice.
' count and GetEnumerator read the live queue, so what they report shrinks as items are taken.
Namespace Common
Public Class TableList
	Dim Shared instrance As TableList
	''' <summary>
	''' The synchronized wrapper makes each single call atomic, but a check followed by a dequeue
	''' still needs the explicit lock taken in nextTable.
	''' </summary>
	Dim queue As Queue = Queue.Synchronized(New Queue)

	'//------------------------------------------------------------------------
	Public Sub init(ByVal bData As Boolean, ByVal bMst As Boolean)
		' Clearing first lets init be called again to restart the run, dropping anything left from
		' an earlier run. If both flags are False the queue stays empty and the first nextTable
		' call returns Nothing.
		queue.Clear()

		' Items come out in the order they go in, so these 25 data tables are handed out in
		' exactly this order, ahead of any master tables.
		If (bData) Then
			queue.Enqueue(New Db.LORRIRIA_INSPECT)
			queue.Enqueue(New Db.LORRIRIA_DOCTOR)
			queue.Enqueue(New Db.LORRIRIA_DISEASE)
			queue.Enqueue(New Db.LORRIRIA_OPE_DOCTOR)
			queue.Enqueue(New Db.LORRIRIA_PATH)
			queue.Enqueue(New Db.LORRIRIA_CH)
			queue.Enqueue(New Db.LORRIRIA_LENDITM)
			queue.Enqueue(New Db.LORRIRIA_OPE)
			queue.Enqueue(New Db.LORRIRIA_ASST2)
			queue.Enqueue(New Db.LORRIRIA_WARD)
			queue.Enqueue(New Db.LORRIRIA_HSP)
			queue.Enqueue(New Db.LORRIRIA_ASST1)
			queue.Enqueue(New Db.LORRIRIA_CARE)
			queue.Enqueue(New Db.LORRIRIA_MED_COST)
			queue.Enqueue(New Db.LORRIRIA_EMERGENCY)
			queue.Enqueue(New Db.LORRIRIA_TEST)
			queue.Enqueue(New Db.LORRIRIA_LEND)
			queue.Enqueue(New Db.QUAVOTEC_BASICINFO)
			queue.Enqueue(New Db.LORRIRIA_OTHER_DEPT)
			queue.Enqueue(New Db.LORRIRIA_CB_CHILD)
			queue.Enqueue(New Db.LORRIRIA_CB)
			queue.Enqueue(New Db.LORRIRIA_CB_SB)
			queue.Enqueue(New Db.LORRIRIA_DEATH)
			queue.Enqueue(New Db.LORRIRIA_DPC)
			queue.Enqueue(New Db.LORRIRIA_MED_COST_DETAILS)
		End If

		' Master tables always follow the data tables. With both flags True the queue holds 121
		' items: 25 data tables, then these 96.
		If (bMst) Then
			queue.Enqueue(New Db.MTM_ADDRESS)
			queue.Enqueue(New Db.MTM_AFTER_OPE_DEATH_DIV)
			queue.Enqueue(New Db.MTM_ALLERGY)
			queue.Enqueue(New Db.MTM_ANESTHESIA)
			queue.Enqueue(New Db.MTM_ASA_PS_GRP)
			queue.Enqueue(New Db.MTM_AREA)
			queue.Enqueue(New Db.MTM_AREA_GRP)
			queue.Enqueue(New Db.MTM_ASST1_ITM)
			queue.Enqueue(New Db.MTM_ASST2_CNT)
			queue.Enqueue(New Db.MTM_ASST2_ITM)
			queue.Enqueue(New Db.MTM_ASST_TAB)
			queue.Enqueue(New Db.MTM_CAESAREAN_OPERATION)
			queue.Enqueue(New Db.MTM_CARE_ASST_DIV)
			queue.Enqueue(New Db.MTM_CARE_DIV)
			queue.Enqueue(New Db.MTM_CB_CHK_ITM)
			queue.Enqueue(New Db.MTM_CB_DIV_CNT)
			queue.Enqueue(New Db.MTM_CB_DIV_ITM)
			queue.Enqueue(New Db.MTM_CB_SB_LCT)
			queue.Enqueue(New Db.MTM_CNR_EXTRACT_ITM_SET)
			queue.Enqueue(New Db.MTM_CNR_REG_STATUS)
			queue.Enqueue(New Db.MTM_DEATH_DIV)
			queue.Enqueue(New Db.MTM_DEATH_LCT)
			queue.Enqueue(New Db.MTM_DEPT)
			queue.Enqueue(New Db.MTM_DEPT_GRP)
			queue.Enqueue(New Db.MTM_DISEASE)
			queue.Enqueue(New Db.MTM_DISEASE_DIV)
			queue.Enqueue(New Db.MTM_DISEASE_DIV_DSP_ITM)
			queue.Enqueue(New Db.MTM_DISEASE_FORM)
			queue.Enqueue(New Db.MTM_DISEASE_MDFR_DIV_DSP_ITM)
			queue.Enqueue(New Db.MTM_DISEASE_OUTCOME)
			queue.Enqueue(New Db.MTM_DISEASE_INDEX_WORD)
			queue.Enqueue(New Db.MTM_DISEASE_MDFR)
			queue.Enqueue(New Db.MTM_DOCTOR_DIV)
			queue.Enqueue(New Db.MTM_DPC2006_ASST)
			queue.Enqueue(New Db.MTM_DPC2008_ASST)
			queue.Enqueue(New Db.MTM_DPC2010_ASST)
			queue.Enqueue(New Db.MTM_EMERGENCY_IN_METHOD)
			queue.Enqueue(New Db.MTM_EMERGENCY_OUT_METHOD)
			queue.Enqueue(New Db.MTM_EMERGENCY_SEVERE_DIV)
			queue.Enqueue(New Db.MTM_EXTRACT_ITM)
			queue.Enqueue(New Db.MTM_HSP_AIM)
			queue.Enqueue(New Db.MTM_HSP_CNL)
			queue.Enqueue(New Db.MTM_HSP_FORM)
			queue.Enqueue(New Db.MTM_HSP_ITM)
			queue.Enqueue(New Db.MTM_HSP_ITM_CNT)
			queue.Enqueue(New Db.MTM_IMP_DISEASE)
			queue.Enqueue(New Db.MTM_INFECTION_FLG)
			queue.Enqueue(New Db.MTM_INFECTION)
			queue.Enqueue(New Db.MTM_INSPECT)
			queue.Enqueue(New Db.MTM_INSPECT_TAB)
			queue.Enqueue(New Db.MTM_INSURANCE)
			queue.Enqueue(New Db.MTM_JOB)
			queue.Enqueue(New Db.MTM_LENDAIM)
			queue.Enqueue(New Db.MTM_LENDITEM)
			queue.Enqueue(New Db.MTM_LENDITEM_ARG_STATUS)
			queue.Enqueue(New Db.MTM_LENDITEM_KEEPLCT)
			queue.Enqueue(New Db.MTM_LENDITEM_LCT)
			queue.Enqueue(New Db.MTM_LENDITEM_MNGSTATUS)
			queue.Enqueue(New Db.MTM_LIVE_TOGETHER_STATE)
			queue.Enqueue(New Db.MTM_MED_AGENCY)
			queue.Enqueue(New Db.MTM_MED_AGENCY_GRP)
			queue.Enqueue(New Db.MTM_MED_COST_ITM)
			queue.Enqueue(New Db.MTM_OPE_ASST_DIV)
			queue.Enqueue(New Db.MTM_OPE_ASST_DIV2)
			queue.Enqueue(New Db.MTM_OPE_CNT)
			queue.Enqueue(New Db.MTM_OPE_DIV)
			queue.Enqueue(New Db.MTM_OPE_DOCTOR_DIV)
			queue.Enqueue(New Db.MTM_OPE_GRP_DSP_ITM)
			queue.Enqueue(New Db.MTM_OPE_NM)
			queue.Enqueue(New Db.MTM_OPE_PART_CNT)
			queue.Enqueue(New Db.MTM_OPE_PLAN_EMERGENCY)
			queue.Enqueue(New Db.MTM_OTHER_DEPT)
			queue.Enqueue(New Db.MTM_OUT_HSP_CNL)
			queue.Enqueue(New Db.MTM_OUT_HSP_OUTCOME)
			queue.Enqueue(New Db.MTM_PATH)
			queue.Enqueue(New Db.MTM_PATH_GRP)
			queue.Enqueue(New Db.MTM_PLAN_EMERGENCY)
			queue.Enqueue(New Db.MTM_REG_STATUS)
			queue.Enqueue(New Db.MTM_RELATION)
			queue.Enqueue(New Db.MTM_STATISTICS_AXIS_DIV)
			queue.Enqueue(New Db.MTM_STATISTICS_AXIS_DIV_NM)
			queue.Enqueue(New Db.MTM_TEST_ASST_DIV)
			queue.Enqueue(New Db.MTM_TEST_DIV)
			queue.Enqueue(New Db.MTM_VARIANCE_CHK)
			queue.Enqueue(New Db.MTM_VARIANCE_REASON)
			queue.Enqueue(New Db.MTM_VARIANCE_REASON_LGRP)
			queue.Enqueue(New Db.MTM_VARIANCE_REASON_MGRP)
			queue.Enqueue(New Db.MTM_VARIANCE_TYPE)
			queue.Enqueue(New Db.MTM_WARD)
			queue.Enqueue(New Db.MTM_WARD_GRP)
			queue.Enqueue(New Db.XTM_ENV)
			queue.Enqueue(New Db.XTM_HSPNAME)
			queue.Enqueue(New Db.XTM_STAFF)
			queue.Enqueue(New Db.XTM_STAFFDIV)
			queue.Enqueue(New Db.XTM_STAFFOPK)
			queue.Enqueue(New Db.XTM_USER)
		End If
	End Sub

	'//------------------------------------------------------------------------
	Public Function nextTable() As DbAccess
		' The emptiness check and the Dequeue share one lock so that no other thread can take the
		' last item between them. Without it, Dequeue on an empty queue would throw
		' InvalidOperationException instead of this method returning Nothing.
		SyncLock queue.SyncRoot
			If (queue.Count = 0) Then
				Return Nothing
			End If
			' Each enqueued object must be a DbAccess. Any other type would throw
			' InvalidCastException here rather than when it was added in init.
			Return DirectCast(queue.Dequeue, DbAccess)
		End SyncLock
	End Function

	'//------------------------------------------------------------------------
	Public ReadOnly Property count() As Integer
		Get
			' The value is only a snapshot and can be stale once other threads call nextTable, so
			' a draining loop should stop on nextTable returning Nothing rather than on this
			' count.
			Return queue.Count
		End Get
	End Property

	'//------------------------------------------------------------------------
	Public Function GetEnumerator() As IEnumerator
		' Enumerating leaves every item in the queue and takes no lock. The queue's enumerator
		' throws if init or nextTable changes the queue while the enumeration is running.
		Return queue.GetEnumerator
	End Function
End Class
End Namespace
