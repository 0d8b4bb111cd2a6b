Option Strict Off
Option Explicit On
Imports XCM.clsUtil
Imports TELREMEX.clsDB
Imports TELREMEX.clsSysMst

Partial Public Class clsRALMEVO_BT4HSK
	Inherits clsRALMEVO_BT4
	''' --------------------------------------------------------------------------------------------------
	''' <summary>
	''' 【補足項目】SQLパラメータ設定[補足項目１]
	''' </summary>
	''' <param name="pDb">データモジュール</param>
	''' <param name="tran">トランザクション</param>
	''' <param name="cliLORRIRIA_ASST1">補足項目オブジェクト</param>
	''' --------------------------------------------------------------------------------------------------
	Private Sub setSqlParam_LORRIRIA_ASST1(ByVal pDb As TELREMEX.clsDB, ByVal tran As Boolean, ByVal sqlIdx As clsRALMEVO_BT4.Enum_SqlIdx, ByVal cliLORRIRIA_ASST1 As clsRALMEVO_LORRIRIA_ASST1)
		' Only an entry line is logged. The method name in the message comes from reflection at
		' run time, so renaming the method changes what appears in the log.
		logEx(logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
			  "システム連携", "補足項目連携", "【補足項目】SQLパラメータ設定[補足項目１] Start")

		' Everything from building the SQL to running it sits inside this Try. A failure in any
		' setSQL, setParam, setVal or changeValASST1 call, or in the execution, reaches the caller
		' through the rethrow at the end.
		Try
			' Only eIns, eUpd and eDel are handled. Insert and update share one branch because
			' their statements bind the same parameters.
			Select Case sqlIdx
				' Both statements are built with setSQL and the second argument False, and then
				' bound by the shared block below. The SQL text and the bindings must be kept in
				' step for both at once.
				Case clsRALMEVO_BT4.Enum_SqlIdx.eIns, clsRALMEVO_BT4.Enum_SqlIdx.eUpd
					' The insert and update statements use exactly the same 137 parameter names.
					' These are the three keys PATIENT_NO, HSP_HISTORY_NO and CH_NO, then
					' ASST_ITM001 to ASST_ITM132, then LASTUPDUSER_CD and LASTUPD_DT. That is why
					' one block of setParam and setVal calls below serves both branches. In the
					' insert, the column list and the VALUES list pair up by position, 137 against
					' 137, so the two lists must stay in the same order. Adding or removing a
					' column means changing five places together: the insert column list, the
					' VALUES list, the UPDATE SET list, the setParam block and the setVal block.
					If sqlIdx = clsRALMEVO_BT4.Enum_SqlIdx.eIns Then
						'SQL設定(INSERT)
						pDb.setSQL(" INSERT INTO LORRIRIA_ASST1( " & _
											  "PATIENT_NO," & _
											  "HSP_HISTORY_NO," & _
											  "CH_NO," & _
											  "ASST_ITM001," & _
											  "ASST_ITM002," & _
											  "ASST_ITM003," & _
											  "ASST_ITM004," & _
											  "ASST_ITM005," & _
											  "ASST_ITM006," & _
											  "ASST_ITM007," & _
											  "ASST_ITM008," & _
											  "ASST_ITM009," & _
											  "ASST_ITM010," & _
											  "ASST_ITM011," & _
											  "ASST_ITM012," & _
											  "ASST_ITM013," & _
											  "ASST_ITM014," & _
											  "ASST_ITM015," & _
											  "ASST_ITM016," & _
											  "ASST_ITM017," & _
											  "ASST_ITM018," & _
											  "ASST_ITM019," & _
											  "ASST_ITM020," & _
											  "ASST_ITM021," & _
											  "ASST_ITM022," & _
											  "ASST_ITM023," & _
											  "ASST_ITM024," & _
											  "ASST_ITM025," & _
											  "ASST_ITM026," & _
											  "ASST_ITM027," & _
											  "ASST_ITM028," & _
											  "ASST_ITM029," & _
											  "ASST_ITM030," & _
											  "ASST_ITM031," & _
											  "ASST_ITM032," & _
											  "ASST_ITM033," & _
											  "ASST_ITM034," & _
											  "ASST_ITM035," & _
											  "ASST_ITM036," & _
											  "ASST_ITM037," & _
											  "ASST_ITM038," & _
											  "ASST_ITM039," & _
											  "ASST_ITM040," & _
											  "ASST_ITM041," & _
											  "ASST_ITM042," & _
											  "ASST_ITM043," & _
											  "ASST_ITM044," & _
											  "ASST_ITM045," & _
											  "ASST_ITM046," & _
											  "ASST_ITM047," & _
											  "ASST_ITM048," & _
											  "ASST_ITM049," & _
											  "ASST_ITM050," & _
											  "ASST_ITM051," & _
											  "ASST_ITM052," & _
											  "ASST_ITM053," & _
											  "ASST_ITM054," & _
											  "ASST_ITM055," & _
											  "ASST_ITM056," & _
											  "ASST_ITM057," & _
											  "ASST_ITM058," & _
											  "ASST_ITM059," & _
											  "ASST_ITM060," & _
											  "ASST_ITM061," & _
											  "ASST_ITM062," & _
											  "ASST_ITM063," & _
											  "ASST_ITM064," & _
											  "ASST_ITM065," & _
											  "ASST_ITM066," & _
											  "ASST_ITM067," & _
											  "ASST_ITM068," & _
											  "ASST_ITM069," & _
											  "ASST_ITM070," & _
											  "ASST_ITM071," & _
											  "ASST_ITM072," & _
											  "ASST_ITM073," & _
											  "ASST_ITM074," & _
											  "ASST_ITM075," & _
											  "ASST_ITM076," & _
											  "ASST_ITM077," & _
											  "ASST_ITM078," & _
											  "ASST_ITM079," & _
											  "ASST_ITM080," & _
											  "ASST_ITM081," & _
											  "ASST_ITM082," & _
											  "ASST_ITM083," & _
											  "ASST_ITM084," & _
											  "ASST_ITM085," & _
											  "ASST_ITM086," & _
											  "ASST_ITM087," & _
											  "ASST_ITM088," & _
											  "ASST_ITM089," & _
											  "ASST_ITM090," & _
											  "ASST_ITM091," & _
											  "ASST_ITM092," & _
											  "ASST_ITM093," & _
											  "ASST_ITM094," & _
											  "ASST_ITM095," & _
											  "ASST_ITM096," & _
											  "ASST_ITM097," & _
											  "ASST_ITM098," & _
											  "ASST_ITM099," & _
											  "ASST_ITM100," & _
											  "ASST_ITM101," & _
											  "ASST_ITM102," & _
											  "ASST_ITM103," & _
											  "ASST_ITM104," & _
											  "ASST_ITM105," & _
											  "ASST_ITM106," & _
											  "ASST_ITM107," & _
											  "ASST_ITM108," & _
											  "ASST_ITM109," & _
											  "ASST_ITM110," & _
											  "ASST_ITM111," & _
											  "ASST_ITM112," & _
											  "ASST_ITM113," & _
											  "ASST_ITM114," & _
											  "ASST_ITM115," & _
											  "ASST_ITM116," & _
											  "ASST_ITM117," & _
											  "ASST_ITM118," & _
											  "ASST_ITM119," & _
											  "ASST_ITM120," & _
											  "ASST_ITM121," & _
											  "ASST_ITM122," & _
											  "ASST_ITM123," & _
											  "ASST_ITM124," & _
											  "ASST_ITM125," & _
											  "ASST_ITM126," & _
											  "ASST_ITM127," & _
											  "ASST_ITM128," & _
											  "ASST_ITM129," & _
											  "ASST_ITM130," & _
											  "ASST_ITM131," & _
											  "ASST_ITM132," & _
											  "LASTUPDUSER_CD," & _
											  "LASTUPD_DT" & _
								  ") VALUES( " & _
											  "@PATIENT_NO," & _
											  "@HSP_HISTORY_NO," & _
											  "@CH_NO," & _
											  "@ASST_ITM001," & _
											  "@ASST_ITM002," & _
											  "@ASST_ITM003," & _
											  "@ASST_ITM004," & _
											  "@ASST_ITM005," & _
											  "@ASST_ITM006," & _
											  "@ASST_ITM007," & _
											  "@ASST_ITM008," & _
											  "@ASST_ITM009," & _
											  "@ASST_ITM010," & _
											  "@ASST_ITM011," & _
											  "@ASST_ITM012," & _
											  "@ASST_ITM013," & _
											  "@ASST_ITM014," & _
											  "@ASST_ITM015," & _
											  "@ASST_ITM016," & _
											  "@ASST_ITM017," & _
											  "@ASST_ITM018," & _
											  "@ASST_ITM019," & _
											  "@ASST_ITM020," & _
											  "@ASST_ITM021," & _
											  "@ASST_ITM022," & _
											  "@ASST_ITM023," & _
											  "@ASST_ITM024," & _
											  "@ASST_ITM025," & _
											  "@ASST_ITM026," & _
											  "@ASST_ITM027," & _
											  "@ASST_ITM028," & _
											  "@ASST_ITM029," & _
											  "@ASST_ITM030," & _
											  "@ASST_ITM031," & _
											  "@ASST_ITM032," & _
											  "@ASST_ITM033," & _
											  "@ASST_ITM034," & _
											  "@ASST_ITM035," & _
											  "@ASST_ITM036," & _
											  "@ASST_ITM037," & _
											  "@ASST_ITM038," & _
											  "@ASST_ITM039," & _
											  "@ASST_ITM040," & _
											  "@ASST_ITM041," & _
											  "@ASST_ITM042," & _
											  "@ASST_ITM043," & _
											  "@ASST_ITM044," & _
											  "@ASST_ITM045," & _
											  "@ASST_ITM046," & _
											  "@ASST_ITM047," & _
											  "@ASST_ITM048," & _
											  "@ASST_ITM049," & _
											  "@ASST_ITM050," & _
											  "@ASST_ITM051," & _
											  "@ASST_ITM052," & _
											  "@ASST_ITM053," & _
											  "@ASST_ITM054," & _
											  "@ASST_ITM055," & _
											  "@ASST_ITM056," & _
											  "@ASST_ITM057," & _
											  "@ASST_ITM058," & _
											  "@ASST_ITM059," & _
											  "@ASST_ITM060," & _
											  "@ASST_ITM061," & _
											  "@ASST_ITM062," & _
											  "@ASST_ITM063," & _
											  "@ASST_ITM064," & _
											  "@ASST_ITM065," & _
											  "@ASST_ITM066," & _
											  "@ASST_ITM067," & _
											  "@ASST_ITM068," & _
											  "@ASST_ITM069," & _
											  "@ASST_ITM070," & _
											  "@ASST_ITM071," & _
											  "@ASST_ITM072," & _
											  "@ASST_ITM073," & _
											  "@ASST_ITM074," & _
											  "@ASST_ITM075," & _
											  "@ASST_ITM076," & _
											  "@ASST_ITM077," & _
											  "@ASST_ITM078," & _
											  "@ASST_ITM079," & _
											  "@ASST_ITM080," & _
											  "@ASST_ITM081," & _
											  "@ASST_ITM082," & _
											  "@ASST_ITM083," & _
											  "@ASST_ITM084," & _
											  "@ASST_ITM085," & _
											  "@ASST_ITM086," & _
											  "@ASST_ITM087," & _
											  "@ASST_ITM088," & _
											  "@ASST_ITM089," & _
											  "@ASST_ITM090," & _
											  "@ASST_ITM091," & _
											  "@ASST_ITM092," & _
											  "@ASST_ITM093," & _
											  "@ASST_ITM094," & _
											  "@ASST_ITM095," & _
											  "@ASST_ITM096," & _
											  "@ASST_ITM097," & _
											  "@ASST_ITM098," & _
											  "@ASST_ITM099," & _
											  "@ASST_ITM100," & _
											  "@ASST_ITM101," & _
											  "@ASST_ITM102," & _
											  "@ASST_ITM103," & _
											  "@ASST_ITM104," & _
											  "@ASST_ITM105," & _
											  "@ASST_ITM106," & _
											  "@ASST_ITM107," & _
											  "@ASST_ITM108," & _
											  "@ASST_ITM109," & _
											  "@ASST_ITM110," & _
											  "@ASST_ITM111," & _
											  "@ASST_ITM112," & _
											  "@ASST_ITM113," & _
											  "@ASST_ITM114," & _
											  "@ASST_ITM115," & _
											  "@ASST_ITM116," & _
											  "@ASST_ITM117," & _
											  "@ASST_ITM118," & _
											  "@ASST_ITM119," & _
											  "@ASST_ITM120," & _
											  "@ASST_ITM121," & _
											  "@ASST_ITM122," & _
											  "@ASST_ITM123," & _
											  "@ASST_ITM124," & _
											  "@ASST_ITM125," & _
											  "@ASST_ITM126," & _
											  "@ASST_ITM127," & _
											  "@ASST_ITM128," & _
											  "@ASST_ITM129," & _
											  "@ASST_ITM130," & _
											  "@ASST_ITM131," & _
											  "@ASST_ITM132," & _
											  "@LASTUPDUSER_CD," & _
											  "@LASTUPD_DT" & _
											")", False)
					Else
						'SQL設定(UPDATE)
						pDb.setSQL(" UPDATE LORRIRIA_ASST1 SET " & _
										" ASST_ITM001       = CASE WHEN @ASST_ITM001      IS NULL THEN ASST_ITM001        ELSE @ASST_ITM001      END ," & _
										"ASST_ITM002       = CASE WHEN @ASST_ITM002      IS NULL THEN ASST_ITM002        ELSE @ASST_ITM002      END ," & _
										"ASST_ITM003       = CASE WHEN @ASST_ITM003      IS NULL THEN ASST_ITM003        ELSE @ASST_ITM003      END ," & _
										"ASST_ITM004       = CASE WHEN @ASST_ITM004      IS NULL THEN ASST_ITM004        ELSE @ASST_ITM004      END ," & _
										"ASST_ITM005       = CASE WHEN @ASST_ITM005      IS NULL THEN ASST_ITM005        ELSE @ASST_ITM005      END ," & _
										"ASST_ITM006       = CASE WHEN @ASST_ITM006      IS NULL THEN ASST_ITM006        ELSE @ASST_ITM006      END ," & _
										"ASST_ITM007       = CASE WHEN @ASST_ITM007      IS NULL THEN ASST_ITM007        ELSE @ASST_ITM007      END ," & _
										"ASST_ITM008       = CASE WHEN @ASST_ITM008      IS NULL THEN ASST_ITM008        ELSE @ASST_ITM008      END ," & _
										"ASST_ITM009       = CASE WHEN @ASST_ITM009      IS NULL THEN ASST_ITM009        ELSE @ASST_ITM009      END ," & _
										"ASST_ITM010       = CASE WHEN @ASST_ITM010      IS NULL THEN ASST_ITM010        ELSE @ASST_ITM010      END ," & _
										"ASST_ITM011       = CASE WHEN @ASST_ITM011      IS NULL THEN ASST_ITM011        ELSE @ASST_ITM011      END ," & _
										"ASST_ITM012       = CASE WHEN @ASST_ITM012      IS NULL THEN ASST_ITM012        ELSE @ASST_ITM012      END ," & _
										"ASST_ITM013       = CASE WHEN @ASST_ITM013      IS NULL THEN ASST_ITM013        ELSE @ASST_ITM013      END ," & _
										"ASST_ITM014       = CASE WHEN @ASST_ITM014      IS NULL THEN ASST_ITM014        ELSE @ASST_ITM014      END ," & _
										"ASST_ITM015       = CASE WHEN @ASST_ITM015      IS NULL THEN ASST_ITM015        ELSE @ASST_ITM015      END ," & _
										"ASST_ITM016       = CASE WHEN @ASST_ITM016      IS NULL THEN ASST_ITM016        ELSE @ASST_ITM016      END ," & _
										"ASST_ITM017       = CASE WHEN @ASST_ITM017      IS NULL THEN ASST_ITM017        ELSE @ASST_ITM017      END ," & _
										"ASST_ITM018       = CASE WHEN @ASST_ITM018      IS NULL THEN ASST_ITM018        ELSE @ASST_ITM018      END ," & _
										"ASST_ITM019       = CASE WHEN @ASST_ITM019      IS NULL THEN ASST_ITM019        ELSE @ASST_ITM019      END ," & _
										"ASST_ITM020       = CASE WHEN @ASST_ITM020      IS NULL THEN ASST_ITM020        ELSE @ASST_ITM020      END ," & _
										"ASST_ITM021       = CASE WHEN @ASST_ITM021      IS NULL THEN ASST_ITM021        ELSE @ASST_ITM021      END ," & _
										"ASST_ITM022       = CASE WHEN @ASST_ITM022      IS NULL THEN ASST_ITM022        ELSE @ASST_ITM022      END ," & _
										"ASST_ITM023       = CASE WHEN @ASST_ITM023      IS NULL THEN ASST_ITM023        ELSE @ASST_ITM023      END ," & _
										"ASST_ITM024       = CASE WHEN @ASST_ITM024      IS NULL THEN ASST_ITM024        ELSE @ASST_ITM024      END ," & _
										"ASST_ITM025       = CASE WHEN @ASST_ITM025      IS NULL THEN ASST_ITM025        ELSE @ASST_ITM025      END ," & _
										"ASST_ITM026       = CASE WHEN @ASST_ITM026      IS NULL THEN ASST_ITM026        ELSE @ASST_ITM026      END ," & _
										"ASST_ITM027       = CASE WHEN @ASST_ITM027      IS NULL THEN ASST_ITM027        ELSE @ASST_ITM027      END ," & _
										"ASST_ITM028       = CASE WHEN @ASST_ITM028      IS NULL THEN ASST_ITM028        ELSE @ASST_ITM028      END ," & _
										"ASST_ITM029       = CASE WHEN @ASST_ITM029      IS NULL THEN ASST_ITM029        ELSE @ASST_ITM029      END ," & _
										"ASST_ITM030       = CASE WHEN @ASST_ITM030      IS NULL THEN ASST_ITM030        ELSE @ASST_ITM030      END ," & _
										"ASST_ITM031       = CASE WHEN @ASST_ITM031      IS NULL THEN ASST_ITM031        ELSE @ASST_ITM031      END ," & _
										"ASST_ITM032       = CASE WHEN @ASST_ITM032      IS NULL THEN ASST_ITM032        ELSE @ASST_ITM032      END ," & _
										"ASST_ITM033       = CASE WHEN @ASST_ITM033      IS NULL THEN ASST_ITM033        ELSE @ASST_ITM033      END ," & _
										"ASST_ITM034       = CASE WHEN @ASST_ITM034      IS NULL THEN ASST_ITM034        ELSE @ASST_ITM034      END ," & _
										"ASST_ITM035       = CASE WHEN @ASST_ITM035      IS NULL THEN ASST_ITM035        ELSE @ASST_ITM035      END ," & _
										"ASST_ITM036       = CASE WHEN @ASST_ITM036      IS NULL THEN ASST_ITM036        ELSE @ASST_ITM036      END ," & _
										"ASST_ITM037       = CASE WHEN @ASST_ITM037      IS NULL THEN ASST_ITM037        ELSE @ASST_ITM037      END ," & _
										"ASST_ITM038       = CASE WHEN @ASST_ITM038      IS NULL THEN ASST_ITM038        ELSE @ASST_ITM038      END ," & _
										"ASST_ITM039       = CASE WHEN @ASST_ITM039      IS NULL THEN ASST_ITM039        ELSE @ASST_ITM039      END ," & _
										"ASST_ITM040       = CASE WHEN @ASST_ITM040      IS NULL THEN ASST_ITM040        ELSE @ASST_ITM040      END ," & _
										"ASST_ITM041       = CASE WHEN @ASST_ITM041      IS NULL THEN ASST_ITM041        ELSE @ASST_ITM041      END ," & _
										"ASST_ITM042       = CASE WHEN @ASST_ITM042      IS NULL THEN ASST_ITM042        ELSE @ASST_ITM042      END ," & _
										"ASST_ITM043       = CASE WHEN @ASST_ITM043      IS NULL THEN ASST_ITM043        ELSE @ASST_ITM043      END ," & _
										"ASST_ITM044       = CASE WHEN @ASST_ITM044      IS NULL THEN ASST_ITM044        ELSE @ASST_ITM044      END ," & _
										"ASST_ITM045       = CASE WHEN @ASST_ITM045      IS NULL THEN ASST_ITM045        ELSE @ASST_ITM045      END ," & _
										"ASST_ITM046       = CASE WHEN @ASST_ITM046      IS NULL THEN ASST_ITM046        ELSE @ASST_ITM046      END ," & _
										"ASST_ITM047       = CASE WHEN @ASST_ITM047      IS NULL THEN ASST_ITM047        ELSE @ASST_ITM047      END ," & _
										"ASST_ITM048       = CASE WHEN @ASST_ITM048      IS NULL THEN ASST_ITM048        ELSE @ASST_ITM048      END ," & _
										"ASST_ITM049       = CASE WHEN @ASST_ITM049      IS NULL THEN ASST_ITM049        ELSE @ASST_ITM049      END ," & _
										"ASST_ITM050       = CASE WHEN @ASST_ITM050      IS NULL THEN ASST_ITM050        ELSE @ASST_ITM050      END ," & _
										"ASST_ITM051       = CASE WHEN @ASST_ITM051      IS NULL THEN ASST_ITM051        ELSE @ASST_ITM051      END ," & _
										"ASST_ITM052       = CASE WHEN @ASST_ITM052      IS NULL THEN ASST_ITM052        ELSE @ASST_ITM052      END ," & _
										"ASST_ITM053       = CASE WHEN @ASST_ITM053      IS NULL THEN ASST_ITM053        ELSE @ASST_ITM053      END ," & _
										"ASST_ITM054       = CASE WHEN @ASST_ITM054      IS NULL THEN ASST_ITM054        ELSE @ASST_ITM054      END ," & _
										"ASST_ITM055       = CASE WHEN @ASST_ITM055      IS NULL THEN ASST_ITM055        ELSE @ASST_ITM055      END ," & _
										"ASST_ITM056       = CASE WHEN @ASST_ITM056      IS NULL THEN ASST_ITM056        ELSE @ASST_ITM056      END ," & _
										"ASST_ITM057       = CASE WHEN @ASST_ITM057      IS NULL THEN ASST_ITM057        ELSE @ASST_ITM057      END ," & _
										"ASST_ITM058       = CASE WHEN @ASST_ITM058      IS NULL THEN ASST_ITM058        ELSE @ASST_ITM058      END ," & _
										"ASST_ITM059       = CASE WHEN @ASST_ITM059      IS NULL THEN ASST_ITM059        ELSE @ASST_ITM059      END ," & _
										"ASST_ITM060       = CASE WHEN @ASST_ITM060      IS NULL THEN ASST_ITM060        ELSE @ASST_ITM060      END ," & _
										"ASST_ITM061       = CASE WHEN @ASST_ITM061      IS NULL THEN ASST_ITM061        ELSE @ASST_ITM061      END ," & _
										"ASST_ITM062       = CASE WHEN @ASST_ITM062      IS NULL THEN ASST_ITM062        ELSE @ASST_ITM062      END ," & _
										"ASST_ITM063       = CASE WHEN @ASST_ITM063      IS NULL THEN ASST_ITM063        ELSE @ASST_ITM063      END ," & _
										"ASST_ITM064       = CASE WHEN @ASST_ITM064      IS NULL THEN ASST_ITM064        ELSE @ASST_ITM064      END ," & _
										"ASST_ITM065       = CASE WHEN @ASST_ITM065      IS NULL THEN ASST_ITM065        ELSE @ASST_ITM065      END ," & _
										"ASST_ITM066       = CASE WHEN @ASST_ITM066      IS NULL THEN ASST_ITM066        ELSE @ASST_ITM066      END ," & _
										"ASST_ITM067       = CASE WHEN @ASST_ITM067      IS NULL THEN ASST_ITM067        ELSE @ASST_ITM067      END ," & _
										"ASST_ITM068       = CASE WHEN @ASST_ITM068      IS NULL THEN ASST_ITM068        ELSE @ASST_ITM068      END ," & _
										"ASST_ITM069       = CASE WHEN @ASST_ITM069      IS NULL THEN ASST_ITM069        ELSE @ASST_ITM069      END ," & _
										"ASST_ITM070       = CASE WHEN @ASST_ITM070      IS NULL THEN ASST_ITM070        ELSE @ASST_ITM070      END ," & _
										"ASST_ITM071       = CASE WHEN @ASST_ITM071      IS NULL THEN ASST_ITM071        ELSE @ASST_ITM071      END ," & _
										"ASST_ITM072       = CASE WHEN @ASST_ITM072      IS NULL THEN ASST_ITM072        ELSE @ASST_ITM072      END ," & _
										"ASST_ITM073       = CASE WHEN @ASST_ITM073      IS NULL THEN ASST_ITM073        ELSE @ASST_ITM073      END ," & _
										"ASST_ITM074       = CASE WHEN @ASST_ITM074      IS NULL THEN ASST_ITM074        ELSE @ASST_ITM074      END ," & _
										"ASST_ITM075       = CASE WHEN @ASST_ITM075      IS NULL THEN ASST_ITM075        ELSE @ASST_ITM075      END ," & _
										"ASST_ITM076       = CASE WHEN @ASST_ITM076      IS NULL THEN ASST_ITM076        ELSE @ASST_ITM076      END ," & _
										"ASST_ITM077       = CASE WHEN @ASST_ITM077      IS NULL THEN ASST_ITM077        ELSE @ASST_ITM077      END ," & _
										"ASST_ITM078       = CASE WHEN @ASST_ITM078      IS NULL THEN ASST_ITM078        ELSE @ASST_ITM078      END ," & _
										"ASST_ITM079       = CASE WHEN @ASST_ITM079      IS NULL THEN ASST_ITM079        ELSE @ASST_ITM079      END ," & _
										"ASST_ITM080       = CASE WHEN @ASST_ITM080      IS NULL THEN ASST_ITM080        ELSE @ASST_ITM080      END ," & _
										"ASST_ITM081       = CASE WHEN @ASST_ITM081      IS NULL THEN ASST_ITM081        ELSE @ASST_ITM081      END ," & _
										"ASST_ITM082       = CASE WHEN @ASST_ITM082      IS NULL THEN ASST_ITM082        ELSE @ASST_ITM082      END ," & _
										"ASST_ITM083       = CASE WHEN @ASST_ITM083      IS NULL THEN ASST_ITM083        ELSE @ASST_ITM083      END ," & _
										"ASST_ITM084       = CASE WHEN @ASST_ITM084      IS NULL THEN ASST_ITM084        ELSE @ASST_ITM084      END ," & _
										"ASST_ITM085       = CASE WHEN @ASST_ITM085      IS NULL THEN ASST_ITM085        ELSE @ASST_ITM085      END ," & _
										"ASST_ITM086       = CASE WHEN @ASST_ITM086      IS NULL THEN ASST_ITM086        ELSE @ASST_ITM086      END ," & _
										"ASST_ITM087       = CASE WHEN @ASST_ITM087      IS NULL THEN ASST_ITM087        ELSE @ASST_ITM087      END ," & _
										"ASST_ITM088       = CASE WHEN @ASST_ITM088      IS NULL THEN ASST_ITM088        ELSE @ASST_ITM088      END ," & _
										"ASST_ITM089       = CASE WHEN @ASST_ITM089      IS NULL THEN ASST_ITM089        ELSE @ASST_ITM089      END ," & _
										"ASST_ITM090       = CASE WHEN @ASST_ITM090      IS NULL THEN ASST_ITM090        ELSE @ASST_ITM090      END ," & _
										"ASST_ITM091       = CASE WHEN @ASST_ITM091      IS NULL THEN ASST_ITM091        ELSE @ASST_ITM091      END ," & _
										"ASST_ITM092       = CASE WHEN @ASST_ITM092      IS NULL THEN ASST_ITM092        ELSE @ASST_ITM092      END ," & _
										"ASST_ITM093       = CASE WHEN @ASST_ITM093      IS NULL THEN ASST_ITM093        ELSE @ASST_ITM093      END ," & _
										"ASST_ITM094       = CASE WHEN @ASST_ITM094      IS NULL THEN ASST_ITM094        ELSE @ASST_ITM094      END ," & _
										"ASST_ITM095       = CASE WHEN @ASST_ITM095      IS NULL THEN ASST_ITM095        ELSE @ASST_ITM095      END ," & _
										"ASST_ITM096       = CASE WHEN @ASST_ITM096      IS NULL THEN ASST_ITM096        ELSE @ASST_ITM096      END ," & _
										"ASST_ITM097       = CASE WHEN @ASST_ITM097      IS NULL THEN ASST_ITM097        ELSE @ASST_ITM097      END ," & _
										"ASST_ITM098       = CASE WHEN @ASST_ITM098      IS NULL THEN ASST_ITM098        ELSE @ASST_ITM098      END ," & _
										"ASST_ITM099       = CASE WHEN @ASST_ITM099      IS NULL THEN ASST_ITM099        ELSE @ASST_ITM099      END ," & _
										"ASST_ITM100       = CASE WHEN @ASST_ITM100      IS NULL THEN ASST_ITM100        ELSE @ASST_ITM100      END ," & _
										"ASST_ITM101       = CASE WHEN @ASST_ITM101      IS NULL THEN ASST_ITM101        ELSE @ASST_ITM101      END ," & _
										"ASST_ITM102       = CASE WHEN @ASST_ITM102      IS NULL THEN ASST_ITM102        ELSE @ASST_ITM102      END ," & _
										"ASST_ITM103       = CASE WHEN @ASST_ITM103      IS NULL THEN ASST_ITM103        ELSE @ASST_ITM103      END ," & _
										"ASST_ITM104       = CASE WHEN @ASST_ITM104      IS NULL THEN ASST_ITM104        ELSE @ASST_ITM104      END ," & _
										"ASST_ITM105       = CASE WHEN @ASST_ITM105      IS NULL THEN ASST_ITM105        ELSE @ASST_ITM105      END ," & _
										"ASST_ITM106       = CASE WHEN @ASST_ITM106      IS NULL THEN ASST_ITM106        ELSE @ASST_ITM106      END ," & _
										"ASST_ITM107       = CASE WHEN @ASST_ITM107      IS NULL THEN ASST_ITM107        ELSE @ASST_ITM107      END ," & _
										"ASST_ITM108       = CASE WHEN @ASST_ITM108      IS NULL THEN ASST_ITM108        ELSE @ASST_ITM108      END ," & _
										"ASST_ITM109       = CASE WHEN @ASST_ITM109      IS NULL THEN ASST_ITM109        ELSE @ASST_ITM109      END ," & _
										"ASST_ITM110       = CASE WHEN @ASST_ITM110      IS NULL THEN ASST_ITM110        ELSE @ASST_ITM110      END ," & _
										"ASST_ITM111       = CASE WHEN @ASST_ITM111      IS NULL THEN ASST_ITM111        ELSE @ASST_ITM111      END ," & _
										"ASST_ITM112       = CASE WHEN @ASST_ITM112      IS NULL THEN ASST_ITM112        ELSE @ASST_ITM112      END ," & _
										"ASST_ITM113       = CASE WHEN @ASST_ITM113      IS NULL THEN ASST_ITM113        ELSE @ASST_ITM113      END ," & _
										"ASST_ITM114       = CASE WHEN @ASST_ITM114      IS NULL THEN ASST_ITM114        ELSE @ASST_ITM114      END ," & _
										"ASST_ITM115       = CASE WHEN @ASST_ITM115      IS NULL THEN ASST_ITM115        ELSE @ASST_ITM115      END ," & _
										"ASST_ITM116       = CASE WHEN @ASST_ITM116      IS NULL THEN ASST_ITM116        ELSE @ASST_ITM116      END ," & _
										"ASST_ITM117       = CASE WHEN @ASST_ITM117      IS NULL THEN ASST_ITM117        ELSE @ASST_ITM117      END ," & _
										"ASST_ITM118       = CASE WHEN @ASST_ITM118      IS NULL THEN ASST_ITM118        ELSE @ASST_ITM118      END ," & _
										"ASST_ITM119       = CASE WHEN @ASST_ITM119      IS NULL THEN ASST_ITM119        ELSE @ASST_ITM119      END ," & _
										"ASST_ITM120       = CASE WHEN @ASST_ITM120      IS NULL THEN ASST_ITM120        ELSE @ASST_ITM120      END ," & _
										"ASST_ITM121       = CASE WHEN @ASST_ITM121      IS NULL THEN ASST_ITM121        ELSE @ASST_ITM121      END ," & _
										"ASST_ITM122       = CASE WHEN @ASST_ITM122      IS NULL THEN ASST_ITM122        ELSE @ASST_ITM122      END ," & _
										"ASST_ITM123       = CASE WHEN @ASST_ITM123      IS NULL THEN ASST_ITM123        ELSE @ASST_ITM123      END ," & _
										"ASST_ITM124       = CASE WHEN @ASST_ITM124      IS NULL THEN ASST_ITM124        ELSE @ASST_ITM124      END ," & _
										"ASST_ITM125       = CASE WHEN @ASST_ITM125      IS NULL THEN ASST_ITM125        ELSE @ASST_ITM125      END ," & _
										"ASST_ITM126       = CASE WHEN @ASST_ITM126      IS NULL THEN ASST_ITM126        ELSE @ASST_ITM126      END ," & _
										"ASST_ITM127       = CASE WHEN @ASST_ITM127      IS NULL THEN ASST_ITM127        ELSE @ASST_ITM127      END ," & _
										"ASST_ITM128       = CASE WHEN @ASST_ITM128      IS NULL THEN ASST_ITM128        ELSE @ASST_ITM128      END ," & _
										"ASST_ITM129       = CASE WHEN @ASST_ITM129      IS NULL THEN ASST_ITM129        ELSE @ASST_ITM129      END ," & _
										"ASST_ITM130       = CASE WHEN @ASST_ITM130      IS NULL THEN ASST_ITM130        ELSE @ASST_ITM130      END ," & _
										"ASST_ITM131       = CASE WHEN @ASST_ITM131      IS NULL THEN ASST_ITM131        ELSE @ASST_ITM131      END ," & _
										"ASST_ITM132       = CASE WHEN @ASST_ITM132      IS NULL THEN ASST_ITM132        ELSE @ASST_ITM132      END ," & _
										"LASTUPDUSER_CD    = CASE WHEN @LASTUPDUSER_CD   IS NULL THEN LASTUPDUSER_CD     ELSE @LASTUPDUSER_CD   END ," & _
										"LASTUPD_DT        = @LASTUPD_DT " & _
									"WHERE     " & _
										" PATIENT_NO      = @PATIENT_NO AND" & _
										" HSP_HISTORY_NO  = @HSP_HISTORY_NO AND" & _
										" CH_NO           = @CH_NO", False)

					End If

					'パラメータ設定
					pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
					' PATIENT_NO is declared Decimal, while HSP_HISTORY_NO and CH_NO are BigInt.
					' Together the three identify one row for a patient, stay and chart. Insert,
					' update and delete all use the same three, with the same types.
					pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
					' CH_NO completes the three-part key and is declared with dbInt like
					' HSP_HISTORY_NO, while PATIENT_NO above uses dbNVarChar. The patient number
					' therefore travels as text and the two history numbers as integers. The
					' delete branch repeats these three declarations with the same types.
					pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
					' All 132 item parameters are BigInt, so item values must be whole numbers
					' within the 64-bit signed range. The names ASST_ITM001 to ASST_ITM132 are
					' what tie each setVal to its placeholder in the SQL text. They must match the
					' statements exactly, including the @ and the three-digit numbering: for
					' example, ASST_ITM007, not ASST_ITM7.
					pDb.setParam("@ASST_ITM001", TELREMEX.clsDB.Enum_dbType.dbInt)
					' From here the item declarations differ only in their number. Each name
					' declared here has a setVal below with the identical name. Keep both counts
					' at 132 when editing, so that no parameter is declared without a value or
					' given a value without being declared.
					pDb.setParam("@ASST_ITM002", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM003", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM004", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM005", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM006", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM007", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM008", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM009", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM010", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM011", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM012", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM013", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM014", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM015", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM016", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM017", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM018", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM019", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM020", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM021", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM022", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM023", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM024", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM025", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM026", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM027", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM028", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM029", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM030", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM031", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM032", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM033", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM034", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM035", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM036", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM037", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM038", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM039", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM040", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM041", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM042", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM043", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM044", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM045", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM046", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM047", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM048", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM049", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM050", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM051", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM052", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM053", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM054", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM055", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM056", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM057", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM058", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM059", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM060", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM061", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM062", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM063", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM064", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM065", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM066", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM067", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM068", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM069", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM070", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM071", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM072", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM073", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM074", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM075", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM076", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM077", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM078", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM079", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM080", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM081", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM082", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM083", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM084", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM085", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM086", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM087", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM088", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM089", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM090", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM091", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM092", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM093", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM094", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM095", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM096", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM097", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM098", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM099", TELREMEX.clsDB.Enum_dbType.dbInt)
					' ASST_ITM100 is the first item whose number fills all three digits. The items
					' before it are zero-padded, as in ASST_ITM099 and ASST_ITM001, and the column
					' names in the INSERT and UPDATE text use the same padding.
					pDb.setParam("@ASST_ITM100", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM101", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM102", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM103", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM104", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM105", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM106", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM107", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM108", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM109", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM110", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM111", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM112", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM113", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM114", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM115", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM116", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM117", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM118", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM119", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM120", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM121", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM122", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM123", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM124", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM125", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM126", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM127", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM128", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM129", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM130", TELREMEX.clsDB.Enum_dbType.dbInt)
					pDb.setParam("@ASST_ITM131", TELREMEX.clsDB.Enum_dbType.dbInt)
					' ASST_ITM132 is the last item. The insert column list, the VALUES list and
					' the UPDATE SET list each also end their item run at ASST_ITM132. A 133rd
					' item would need an entry in all three lists, a declaration here and a setVal
					' below.
					pDb.setParam("@ASST_ITM132", TELREMEX.clsDB.Enum_dbType.dbInt)
					' LASTUPDUSER_CD is declared Decimal, so the value taken from
					' cliRALMEVO010F010._userID must convert to a number when it is bound.
					pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
					' LASTUPD_DT is the only dbDateTime parameter in this branch. In the insert it
					' is both the last column and the last value, so it pairs by position with
					' @LASTUPD_DT at the end of the VALUES list.
					pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

					'値設定
					pDb.setVal("@PATIENT_NO", cliLORRIRIA_ASST1.PATIENT_NO)
					' The keys are bound straight from the object, without changeValASST1. In the
					' update and the delete they appear only in the WHERE clause with =, and in
					' SQL a comparison with NULL is never true, so a null key matches no row.
					' Neither statement changes the key columns themselves.
					pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_ASST1.HSP_HISTORY_NO)
					' CH_NO is the last key bound. In the insert, the three key values become the
					' new row's key columns exactly as they stand on the object, with no pass
					' through changeValASST1.
					pDb.setVal("@CH_NO", cliLORRIRIA_ASST1.CH_NO)
					' In the update, each item column is set as CASE WHEN the parameter IS NULL
					' THEN the stored value ELSE the parameter. A NULL bound here leaves that
					' column as it is, and only non-null values overwrite. As a result, an update
					' through this statement never sets an item column to NULL. The insert has no
					' CASE, so there every bound item value goes into the new row as given.
					' Whatever changeValASST1 returns for a field therefore decides whether the
					' column is kept or replaced. sqlIdx goes with each item value, while the key
					' and stamp values are bound without it.
					pDb.setVal("@ASST_ITM001", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM001, sqlIdx))
					' Each line takes the property whose number matches the parameter name. A slip
					' such as binding @ASST_ITM045 to cliLORRIRIA_ASST1.ASST_ITM054 raises no
					' error, because both are declared dbInt; the value simply lands in column 45.
					' Check that the name and the property number match when editing any of these
					' lines.
					pDb.setVal("@ASST_ITM002", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM002, sqlIdx))
					pDb.setVal("@ASST_ITM003", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM003, sqlIdx))
					pDb.setVal("@ASST_ITM004", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM004, sqlIdx))
					pDb.setVal("@ASST_ITM005", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM005, sqlIdx))
					pDb.setVal("@ASST_ITM006", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM006, sqlIdx))
					pDb.setVal("@ASST_ITM007", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM007, sqlIdx))
					pDb.setVal("@ASST_ITM008", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM008, sqlIdx))
					pDb.setVal("@ASST_ITM009", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM009, sqlIdx))
					pDb.setVal("@ASST_ITM010", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM010, sqlIdx))
					pDb.setVal("@ASST_ITM011", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM011, sqlIdx))
					pDb.setVal("@ASST_ITM012", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM012, sqlIdx))
					pDb.setVal("@ASST_ITM013", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM013, sqlIdx))
					pDb.setVal("@ASST_ITM014", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM014, sqlIdx))
					pDb.setVal("@ASST_ITM015", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM015, sqlIdx))
					pDb.setVal("@ASST_ITM016", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM016, sqlIdx))
					pDb.setVal("@ASST_ITM017", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM017, sqlIdx))
					pDb.setVal("@ASST_ITM018", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM018, sqlIdx))
					pDb.setVal("@ASST_ITM019", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM019, sqlIdx))
					pDb.setVal("@ASST_ITM020", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM020, sqlIdx))
					pDb.setVal("@ASST_ITM021", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM021, sqlIdx))
					pDb.setVal("@ASST_ITM022", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM022, sqlIdx))
					pDb.setVal("@ASST_ITM023", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM023, sqlIdx))
					pDb.setVal("@ASST_ITM024", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM024, sqlIdx))
					pDb.setVal("@ASST_ITM025", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM025, sqlIdx))
					' The 132 changeValASST1 calls run in item order within one statement. If one
					' of them throws partway, for example at item 60, the exception leaves through
					' the rethrow before execNonQuery. No statement runs, and the 59 values
					' already bound are never sent.
					pDb.setVal("@ASST_ITM026", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM026, sqlIdx))
					pDb.setVal("@ASST_ITM027", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM027, sqlIdx))
					pDb.setVal("@ASST_ITM028", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM028, sqlIdx))
					pDb.setVal("@ASST_ITM029", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM029, sqlIdx))
					pDb.setVal("@ASST_ITM030", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM030, sqlIdx))
					pDb.setVal("@ASST_ITM031", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM031, sqlIdx))
					pDb.setVal("@ASST_ITM032", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM032, sqlIdx))
					pDb.setVal("@ASST_ITM033", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM033, sqlIdx))
					pDb.setVal("@ASST_ITM034", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM034, sqlIdx))
					pDb.setVal("@ASST_ITM035", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM035, sqlIdx))
					pDb.setVal("@ASST_ITM036", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM036, sqlIdx))
					pDb.setVal("@ASST_ITM037", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM037, sqlIdx))
					pDb.setVal("@ASST_ITM038", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM038, sqlIdx))
					pDb.setVal("@ASST_ITM039", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM039, sqlIdx))
					pDb.setVal("@ASST_ITM040", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM040, sqlIdx))
					pDb.setVal("@ASST_ITM041", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM041, sqlIdx))
					pDb.setVal("@ASST_ITM042", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM042, sqlIdx))
					pDb.setVal("@ASST_ITM043", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM043, sqlIdx))
					pDb.setVal("@ASST_ITM044", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM044, sqlIdx))
					pDb.setVal("@ASST_ITM045", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM045, sqlIdx))
					pDb.setVal("@ASST_ITM046", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM046, sqlIdx))
					pDb.setVal("@ASST_ITM047", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM047, sqlIdx))
					pDb.setVal("@ASST_ITM048", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM048, sqlIdx))
					pDb.setVal("@ASST_ITM049", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM049, sqlIdx))
					pDb.setVal("@ASST_ITM050", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM050, sqlIdx))
					pDb.setVal("@ASST_ITM051", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM051, sqlIdx))
					pDb.setVal("@ASST_ITM052", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM052, sqlIdx))
					pDb.setVal("@ASST_ITM053", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM053, sqlIdx))
					pDb.setVal("@ASST_ITM054", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM054, sqlIdx))
					pDb.setVal("@ASST_ITM055", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM055, sqlIdx))
					pDb.setVal("@ASST_ITM056", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM056, sqlIdx))
					pDb.setVal("@ASST_ITM057", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM057, sqlIdx))
					pDb.setVal("@ASST_ITM058", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM058, sqlIdx))
					pDb.setVal("@ASST_ITM059", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM059, sqlIdx))
					pDb.setVal("@ASST_ITM060", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM060, sqlIdx))
					pDb.setVal("@ASST_ITM061", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM061, sqlIdx))
					pDb.setVal("@ASST_ITM062", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM062, sqlIdx))
					pDb.setVal("@ASST_ITM063", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM063, sqlIdx))
					pDb.setVal("@ASST_ITM064", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM064, sqlIdx))
					pDb.setVal("@ASST_ITM065", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM065, sqlIdx))
					pDb.setVal("@ASST_ITM066", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM066, sqlIdx))
					pDb.setVal("@ASST_ITM067", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM067, sqlIdx))
					pDb.setVal("@ASST_ITM068", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM068, sqlIdx))
					pDb.setVal("@ASST_ITM069", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM069, sqlIdx))
					pDb.setVal("@ASST_ITM070", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM070, sqlIdx))
					pDb.setVal("@ASST_ITM071", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM071, sqlIdx))
					pDb.setVal("@ASST_ITM072", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM072, sqlIdx))
					pDb.setVal("@ASST_ITM073", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM073, sqlIdx))
					pDb.setVal("@ASST_ITM074", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM074, sqlIdx))
					pDb.setVal("@ASST_ITM075", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM075, sqlIdx))
					pDb.setVal("@ASST_ITM076", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM076, sqlIdx))
					pDb.setVal("@ASST_ITM077", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM077, sqlIdx))
					pDb.setVal("@ASST_ITM078", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM078, sqlIdx))
					pDb.setVal("@ASST_ITM079", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM079, sqlIdx))
					pDb.setVal("@ASST_ITM080", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM080, sqlIdx))
					pDb.setVal("@ASST_ITM081", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM081, sqlIdx))
					pDb.setVal("@ASST_ITM082", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM082, sqlIdx))
					pDb.setVal("@ASST_ITM083", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM083, sqlIdx))
					pDb.setVal("@ASST_ITM084", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM084, sqlIdx))
					pDb.setVal("@ASST_ITM085", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM085, sqlIdx))
					pDb.setVal("@ASST_ITM086", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM086, sqlIdx))
					pDb.setVal("@ASST_ITM087", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM087, sqlIdx))
					pDb.setVal("@ASST_ITM088", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM088, sqlIdx))
					pDb.setVal("@ASST_ITM089", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM089, sqlIdx))
					pDb.setVal("@ASST_ITM090", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM090, sqlIdx))
					pDb.setVal("@ASST_ITM091", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM091, sqlIdx))
					pDb.setVal("@ASST_ITM092", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM092, sqlIdx))
					pDb.setVal("@ASST_ITM093", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM093, sqlIdx))
					pDb.setVal("@ASST_ITM094", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM094, sqlIdx))
					pDb.setVal("@ASST_ITM095", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM095, sqlIdx))
					pDb.setVal("@ASST_ITM096", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM096, sqlIdx))
					pDb.setVal("@ASST_ITM097", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM097, sqlIdx))
					pDb.setVal("@ASST_ITM098", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM098, sqlIdx))
					pDb.setVal("@ASST_ITM099", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM099, sqlIdx))
					' From ASST_ITM100 on, the object's property names also reach three digits
					' without padding and still match the parameter names one for one.
					pDb.setVal("@ASST_ITM100", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM100, sqlIdx))
					pDb.setVal("@ASST_ITM101", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM101, sqlIdx))
					pDb.setVal("@ASST_ITM102", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM102, sqlIdx))
					pDb.setVal("@ASST_ITM103", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM103, sqlIdx))
					pDb.setVal("@ASST_ITM104", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM104, sqlIdx))
					pDb.setVal("@ASST_ITM105", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM105, sqlIdx))
					pDb.setVal("@ASST_ITM106", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM106, sqlIdx))
					pDb.setVal("@ASST_ITM107", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM107, sqlIdx))
					pDb.setVal("@ASST_ITM108", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM108, sqlIdx))
					pDb.setVal("@ASST_ITM109", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM109, sqlIdx))
					pDb.setVal("@ASST_ITM110", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM110, sqlIdx))
					pDb.setVal("@ASST_ITM111", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM111, sqlIdx))
					pDb.setVal("@ASST_ITM112", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM112, sqlIdx))
					pDb.setVal("@ASST_ITM113", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM113, sqlIdx))
					pDb.setVal("@ASST_ITM114", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM114, sqlIdx))
					pDb.setVal("@ASST_ITM115", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM115, sqlIdx))
					pDb.setVal("@ASST_ITM116", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM116, sqlIdx))
					pDb.setVal("@ASST_ITM117", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM117, sqlIdx))
					pDb.setVal("@ASST_ITM118", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM118, sqlIdx))
					pDb.setVal("@ASST_ITM119", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM119, sqlIdx))
					pDb.setVal("@ASST_ITM120", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM120, sqlIdx))
					pDb.setVal("@ASST_ITM121", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM121, sqlIdx))
					pDb.setVal("@ASST_ITM122", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM122, sqlIdx))
					pDb.setVal("@ASST_ITM123", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM123, sqlIdx))
					pDb.setVal("@ASST_ITM124", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM124, sqlIdx))
					pDb.setVal("@ASST_ITM125", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM125, sqlIdx))
					pDb.setVal("@ASST_ITM126", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM126, sqlIdx))
					pDb.setVal("@ASST_ITM127", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM127, sqlIdx))
					pDb.setVal("@ASST_ITM128", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM128, sqlIdx))
					pDb.setVal("@ASST_ITM129", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM129, sqlIdx))
					pDb.setVal("@ASST_ITM130", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM130, sqlIdx))
					pDb.setVal("@ASST_ITM131", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM131, sqlIdx))
					' ASST_ITM132 ends the item values. If an insert binds null for all 132 items,
					' the new row gets NULL in every item column, alongside its keys, user code
					' and time.
					pDb.setVal("@ASST_ITM132", changeValASST1(cliLORRIRIA_ASST1.ASST_ITM132, sqlIdx))
					' In the update, LASTUPDUSER_CD follows the same keep-if-NULL rule as the
					' items. A null user id leaves the previous user code in place, while
					' LASTUPD_DT below still changes. In the insert, the value is written as
					' given.
					pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
					' LASTUPD_DT has no CASE in the update. It is overwritten on every update,
					' even when every item value was NULL and no item changed. Date.Now is the
					' local clock of the machine running this code, not the database server's
					' time.
					pDb.setVal("@LASTUPD_DT", Date.Now)

				' The delete needs only the three keys. The item and stamp parameters are neither
				' declared nor bound in this branch. The row is removed whatever its item values
				' are, and no last-update user or time is recorded because the row itself is gone.
				Case clsRALMEVO_BT4.Enum_SqlIdx.eDel
					' This uses the same three-key WHERE clause as the update, so a delete and an
					' update with the same key values address the same single row.
					pDb.setSQL(" DELETE FROM LORRIRIA_ASST1 " & _
									" WHERE     " & _
										" PATIENT_NO      = @PATIENT_NO AND" & _
										" HSP_HISTORY_NO  = @HSP_HISTORY_NO AND" & _
										" CH_NO           = @CH_NO", False)

					'パラメータ設定
					pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
					' These types match the declarations in the insert and update branch, so the
					' same key values bind identically whichever operation runs.
					pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
					' A delete declares 3 parameters, against 137 for an insert or update, and
					' makes none of the 132 changeValASST1 calls. How that function treats an item
					' value therefore cannot affect which row is deleted.
					pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)

					'値設定
					pDb.setVal("@PATIENT_NO", cliLORRIRIA_ASST1.PATIENT_NO)
					' As in the update, the keys are bound as they stand. A null key matches no
					' row, so the delete then removes nothing.
					pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_ASST1.HSP_HISTORY_NO)
					' CH_NO is the last binding of the delete. The WHERE clause joins the three
					' conditions with AND, so all three values must equal the stored ones. A row
					' with the same PATIENT_NO and HSP_HISTORY_NO but a different CH_NO is kept.
					pDb.setVal("@CH_NO", cliLORRIRIA_ASST1.CH_NO)
			End Select


			' This runs whatever statement and parameters were set on pDb earlier in this call.
			' tran is passed straight through. This method begins, commits and rolls back nothing
			' itself, so any commit or rollback happens outside it.
			pDb.execNonQuery(tran)
		Catch e As Exception
			' Throw with no operand rethrows the same exception with its original stack trace, so
			' the caller sees the database or conversion error unchanged. Nothing is logged here
			' on failure. The only log line this method writes is the Start message at the top.
			Throw
		End Try
	End Sub

End Class
