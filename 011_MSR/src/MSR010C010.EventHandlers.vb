' Sets up and reacts to a large search-condition panel made of many combo boxes, text boxes and
' check boxes. Load registers the search lists for the general list and each tab, then adjusts
' captions and date style from environment settings. It then binds every combo to its own copy of
' a lookup table, applies the load-time control settings and preselects a stored location code.
' The Click, Leave and CheckedChanged handlers each match a group of controls by name to a partner
' control. Clear and Disposed share the DeathLctCd field with Load: Load sets it, Clear puts it
' back into the combo, and Disposed releases it.
Option Explicit On
Partial Public Class MSR010C010
    Inherits MSR000C020

    ''' <summary>
    ''' コントロールdispose時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR010C010_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' During disposal the control may already be detached from its form, so logging only runs
        ' when a top-level control still exists; the cast assumes that form derives from frmBase.
        If Not Me.TopLevelControl Is Nothing Then
            CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "MSR010C010_Disposed", "コントロール廃棄　START")
        End If
        Try
        Catch ex As Exception
            Throw
        Finally
            ' DeathLctCd is filled in Load and reapplied by Clear; it is released here in Finally
            ' so it is dropped even if the try block throws.
            DeathLctCd = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' コントロールload時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR010C010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

#If Debug = 0 Then
        ' When the Debug compile constant is 0 and the designer hosts the control, Load stops
        ' here, before the frmBase cast and the environment and database lookups below.
        If Me.DesignMode Then Exit Sub
#End If

        ' Unlike Disposed, Load casts TopLevelControl without a Nothing check, so it relies on the
        ' control already sitting on a frmBase form when Load fires.
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.NRM, "MSR010C010_Load", "コントロールロード START")

        ' Everything from registering the search lists to preselecting the location runs inside
        ' this Try, so any failure is sent to the form's ErrorProc and is not thrown out of the
        ' Load event. The search lists are set up first: once with no argument, then once per tab
        ' control group from CONTROLS_001 to CONTROLS_012.
        Try

            '****************************************
            '検索条件入力RECキー設定
            '****************************************
            setSearchList()

            ' 総括タブ
            setSearchList(CONTROLS_001)

            ' 患者状態タブ
            setSearchList(CONTROLS_002)
            ' 分類タブ
            setSearchList(CONTROLS_003)
            ' 日常生活タブ
            setSearchList(CONTROLS_004)
            ' 画像タブ
            setSearchList(CONTROLS_005)

            ' 医療関連タブ
            setSearchList(CONTROLS_006)
            ' 透析タブ
            setSearchList(CONTROLS_007)
            ' 生体計測タブ
            setSearchList(CONTROLS_008)
            ' 検体検査タブ
            setSearchList(CONTROLS_009)
            ' 薬剤タブ
            setSearchList(CONTROLS_010)
            ' 手術関連タブ
            setSearchList(CONTROLS_011)
            ' 死亡タブ
            setSearchList(CONTROLS_012)

            Dim wkEnv As String
            Try
                wkEnv = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00143)

                ' The captions of the two check boxes change only when setting ENV_00143 returns a
                ' non-empty string. For example, Nothing or "" leaves both with their designer
                ' text.
                If Not wkEnv Is Nothing AndAlso 0 < wkEnv.Length Then
                    chk024MSR010C010.Text = wkEnv
                    chk092MSR010C010.Text = wkEnv
                End If
            Finally
                wkEnv = Nothing
            End Try

            '日付表示形式の設定
            Select Case TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00030)
                ' Setting ENV_00030 is compared as a string: "0" selects Western style and "1"
                ' selects Japanese style. Any other value, including Nothing, leaves the style
                ' that dte016 already had.
                Case CStr(0)
                    dte016MSR010C010.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Wst_Style
                Case CStr(1)
                    dte016MSR010C010.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Jpn_Style
            End Select
            ' dte018 copies dte016's style after the Select, so the two date fields always show
            ' the same format, even when neither case matched.
            dte018MSR010C010.DateStyle = dte016MSR010C010.DateStyle

            Dim wk_dt As DataTable
            ' Both locals are declared before the Try so the Finally block can reset them
            ' whichever lookup fails.
            Dim wkCom As New BRIVIVEL.clsComboCom
            Try
                ' wk_dt is reused for every lookup table. Each combo gets its own Copy because
                ' WinForms combos bound to the same DataTable share one position manager, so
                ' picking a value in one would move the others. The copies also let the source
                ' table be disposed right after binding.
                wk_dt = TELREMEX.clsConst.getNotMatch()

                '部位/部分
                cmb031MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) ' 死亡部位 
                cmb042MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) ' 死亡部分

                '死亡疾患

                cmb064MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) ' 機能性疾患
                cmb068MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) ' 生理機能の状態

                '死亡時所見
                cmb099MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '循環機能の状態--動脈
                cmb121MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '呼吸機能の状態--口腔内の汚れ
                cmb129MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) 'その他の状態
                cmb151MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '4. 因果関係--状態 
                cmb155MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '5. 頭部・顔面--状態 
                cmb202MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '18.脊柱・背面--状態
                cmb256MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '19.腹部及び腰部--状態
                cmb305MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '26.生殖器（会陰部を含む）--状態
                cmb325MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '28.四肢・その他--その他4

                cmb431MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '35.その他--状態
                cmb435MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '36.その他--状態
                cmb439MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '37.その他--状態
                cmb448MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '38.その他--器具の挿入１
                cmb486MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '46.出血傾向の配置 1
                cmb490MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '47.出血傾向の配置 2
                cmb503MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '49.循環動態(治療法)

                ' The source table is disposed only after its last copy has been bound. The combos
                ' keep their own copies, so they are not affected.
                wk_dt.Dispose()
                wk_dt = Nothing

                ' The getExist table feeds only the two finding combos below and is disposed the
                ' same way.
                wk_dt = TELREMEX.clsConst.getExist()

                '死亡時所見
                cmb074MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '循環機能の状態--チアノーゼ
                cmb077MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '呼吸機能の状態--吸引

                wk_dt.Dispose()
                ' The variable is reset after each Dispose so a disposed table is never handed to
                ' another combo by mistake before the next lookup assigns it.
                wk_dt = Nothing

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                '2015/04/20 障害児・医療的ケアの共通化対応 ADD START
                wk_dt = TELREMEX.clsConst.getOnYseNo(True)
                '2015/04/20 障害児・医療的ケアの共通化対応 ADD END
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

                '病変の種類
                cmb087MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '7. 眼・副眼--病変の種類2
                cmb089MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '8. 耳--病変の種類2
                cmb091MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '9. 鼻--病変の種類2
                cmb101MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '10. 口--病変の種類2
                cmb106MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '11. 喉頭--病変の種類2
                cmb234MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '14.胸部（乳房を含む）--病変の種類3
                cmb236MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '15.心臓--病変の種類3
                cmb238MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '16.動脈・静脈--病変の種類4
                cmb240MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '17.リンパ管--病変の種類4
                cmb242MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '17.リンパ管--病変の種類4_2
                cmb244MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '17.リンパ管--病変の種類4_3

                '病変の性状
                cmb374MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '32.末梢循環--病変の性状
                cmb376MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '33.精神状態--病変の性状
                cmb386MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '34.歩行・移動--病変の性状'
                cmb388MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '35.その他--病変の性状'
                cmb390MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '36.その他--病変の性状'
                ' The single getOnYseNo(True) table above was copied into sixteen combos before it
                ' is released here.
                wk_dt.Dispose()
                wk_dt = Nothing

                ' One configuration database object serves every getCombo call below. Using
                ' disposes it at End Using, even when a lookup throws partway through the list.
                Using wkConfigDB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                    ' From here each block repeats the same steps: fetch the table for one combo
                    ' type, give a copy to each listed combo, dispose the table, and reset the
                    ' variable.
                    wk_dt = wkCom.getCombo(wkConfigDB _
                                           , BRIVIVEL.clsComboCom.Enum_ComboType.Enum_X_Gender)

                    '患者状態
                    cmb013MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '1.主訴--食経口摂取の方法
                    cmb379MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '33.精神状態--食経口摂取の方法

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB _
                                           , BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Dept)

                    '患者状態
                    cmb029MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '1.主訴--判断値

                    '死亡時所見
                    cmb097MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '循環機能の状態--心雑音

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Ward)

                    '患者状態
                    cmb033MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '2.意識レベル--意識３段階目

                    '死亡時所見
                    cmb103MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '呼吸機能の状態--喘鳴

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    ' The combos bound to Enum_X_Staff here and in the next block are the same
                    ' eight that btnStaff_Click passes to StaffFormProc.
                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_X_Staff)
                    '患者状態
                    cmb037MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) ' 1.主訴--口X線所見

                    '医療関連
                    cmb112MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '遺伝子組換え(輸入)食品 食品
                    '死亡時所見
                    cmb292MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '脊柱・背面--X線所見

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    ' The Enum_X_Staff table was disposed just above, so it is fetched again for
                    ' the next five combos rather than reused.
                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_X_Staff)
                    '患者状態
                    cmb173MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '3.脳・神経--所見
                    '検体検査
                    cmb442MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '19.循環器--所見 1
                    cmb469MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '20.循環器--所見 2
                    cmb493MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '21.呼吸器--所見
                    cmb524MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '22.筋骨格--所見

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_HspCnl)
                    '患者状態
                    cmb040MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '1.主訴--判断
                    cmb127MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '呼吸機能の状態--呼吸音

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_OutHspCnl)
                    '患者状態
                    cmb062MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '4.眼・副眼--難がある
                    cmb149MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '4.因果関係--難

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_OutHspOutcome)
                    '患者状態
                    cmb066MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '4.眼・副眼--常時
                    cmb153MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '5.頭部・顔面--常時

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_DoctorDiv)
                    '患者状態
                    cmb108MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '6.耳--CT

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Area)
                    '総括
                    cmb119MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) 'NAIS(特定番号の確認)--CT

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_RegStatus)
                    '患者状態
                    cmb165MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '17.リンパ管--ABC

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    ' cmb185 must have its list bound here before DeathLctCd is assigned to its
                    ' SelectedValue later in Load and in Clear, because SelectedValue is matched
                    ' against the bound rows.
                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_DeceaseLct)
                    '患者状態
                    cmb185MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '19.腹部及び腰部--有

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_DeathDiv)
                    '移乗タブ
                    cmb192MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '4.なんらかの理由 --有無

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_PostperativeDeceaseDiv)
                    '健康保険タブ
                    cmb195MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '1-18.代開再発の恐れ--有無

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_DiseaseDiv)
                    cmb200MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '食事に対して--有無

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_DiseaseOutcome)
                    cmb215MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '鼻からの食事--有無

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_CnrRegStatus)
                    '患者状態
                    cmb246MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '24.尾骨・仙骨部--+，-

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_OpeDiv)
                    '病変の種類
                    cmb254MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '13.髄液--種類3

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_Anesthesia)
                    '患者状態
                    cmb277MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '18.脊柱・背面--僅か

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_OpeDoctorDiv)
                    '患者状態
                    cmb288MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '21.脈拍異常--脈拍に対する措置(脈/分)

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_CareDiv)
                    '患者状態
                    cmb303MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '26.生殖器（会陰部を含む）--+,-;

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_TestDiv)
                    '患者状態
                    cmb323MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '28.四肢・その他--悪,良

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_CaesareanOperation)
                    '患者状態
                    cmb371MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '33.精神状態--抵抗しない

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_EmergencyInMethod)
                    '患者状態
                    cmb393MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '35.その他--状態

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_EmergencyOutMethod)
                    '患者状態
                    cmb400MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '36.その他--状態

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_EmergencySevereDiv)
                    '患者状態
                    cmb417MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '37.その他--状態

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_1)
                    '患者状態
                    cmb429MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '39.身長--一時

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemKeepLct_1)
                    '患者状態
                    cmb433MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '40.調査票--独自

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemArgStatus_1)
                    '患者状態
                    cmb437MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '41.検体・生体--結果

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendAim)
                    '患者状態
                    cmb446MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '45.五感--妊娠
                    '透析
                    cmb501MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '44. その他AAA(腹部大動脈瘤)--AAA

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemLct)
                    '患者状態
                    cmb450MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '47.出血傾向--病的状態
                    '透析
                    cmb505MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '46. その他MRSA(腸炎ビブリオ)--MRSA

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_X_StaffDiv)
                    '患者状態
                    cmb465MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '51.空間的の接近--有無
                    '透析
                    cmb520MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '48.その他--フォローイベント抗体価検査

                    wk_dt.Dispose()
                    wk_dt = Nothing


                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemMngStatus_2)
                    '生体計測
                    cmb484MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '10.血圧--AC ON-OFF

                    wk_dt.Dispose()
                    wk_dt = Nothing

                    wk_dt = wkCom.getCombo(wkConfigDB, BRIVIVEL.clsComboCom.Enum_ComboType.Enum_M_LendItemKeepLct_2)
                    '生体計測
                    cmb488MSR010C010.DataSource = CType(wk_dt.Copy, DataTable) '11.LV--LV

                    wk_dt.Dispose()
                    wk_dt = Nothing
                End Using

            Finally
                ' On the success path every table has already been disposed in the body; this
                ' Finally only drops the references, including after an exception.
                wkCom = Nothing
                wk_dt = Nothing
            End Try

            ' setControl runs only after every combo has its data source, so the load-time
            ' settings apply to populated lists.
            setControl(Me, ENUM_SET_CONTROL.ENUM_LOAD)

            '死亡退院場所のコード値取得
            DeathLctCd = clsMSRCOMMON.getDeathLctCd()

            ' The code from getDeathLctCd is also kept in a field so Clear can restore it. When
            ' the lookup returns Nothing, cmb185 keeps whatever setControl left.
            If Not DeathLctCd Is Nothing Then
                cmb185MSR010C010.SelectedValue = DeathLctCd
            End If

        Catch ex As Exception
            ' Exceptions from any step of Load end up here, so one failed lookup stops the steps
            ' after it. Those include the remaining bindings, setControl and the location
            ' preselection.
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 各一覧選択ボタン押下時の処理 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnStaff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn036MSR010C010.Click, _
                                                                                            btn111MSR010C010.Click, _
                                                                                            btn172MSR010C010.Click, _
                                                                                            btn291MSR010C010.Click, _
                                                                                            btn441MSR010C010.Click, _
                                                                                            btn468MSR010C010.Click, _
                                                                                            btn523MSR010C010.Click, _
                                                                                            btn492MSR010C010.Click
        ' This handler serves eight selection buttons, and every click is logged before the button
        ' is identified.
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.NRM, "btnStaff_Click", "職員ボタンクリック START")

        Try
            ' sender is Object, so .name is resolved late at run time. Each button name maps to
            ' the combo bound to the Enum_X_Staff table in Load. A sender whose name matches no
            ' case does nothing.
            Select Case sender.name
                Case btn036MSR010C010.Name
                    Call StaffFormProc(cmb037MSR010C010)
                Case btn111MSR010C010.Name
                    Call StaffFormProc(cmb112MSR010C010)
                Case btn172MSR010C010.Name
                    Call StaffFormProc(cmb173MSR010C010)
                Case btn291MSR010C010.Name
                    Call StaffFormProc(cmb292MSR010C010)
                Case btn441MSR010C010.Name
                    Call StaffFormProc(cmb442MSR010C010)
                Case btn468MSR010C010.Name
                    Call StaffFormProc(cmb469MSR010C010)
                Case btn492MSR010C010.Name
                    Call StaffFormProc(cmb493MSR010C010)
                ' The Select order does not follow the Handles list (492 and 523 are swapped
                ' there), but matching by name makes the order irrelevant.
                Case btn523MSR010C010.Name
                    Call StaffFormProc(cmb524MSR010C010)
            End Select

        Catch ex As Exception
            ' Errors from StaffFormProc are reported through ErrorProc instead of being thrown out
            ' of the Click event.
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 各テキストリーブ処理 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt204MSR010C010.Leave, txt258MSR010C010.Leave, txt295MSR010C010.Leave, txt307MSR010C010.Leave, txt327MSR010C010.Leave
        ' This handler serves five code-entry text boxes and logs each Leave before dispatching.
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.NRM, "txt_Leave", "テキストリーブ処理 START")

        Try
            ' Each code box is paired with a target text box two numbers higher and a code system.
            ' For example, leaving txt204 passes txt206, ICD10 and txt204's current text to
            ' setLeaveText. txt258, txt307 and txt327 use ICD9CM instead.
            Select Case sender.name
                Case txt204MSR010C010.Name
                    setLeaveText(txt206MSR010C010, ENUM_LEAVE_TEXT.ICD10, sender.text) ' 7. 眼・副眼 [診断名(コード)]=>[ICD-10]
                Case txt258MSR010C010.Name
                    setLeaveText(txt260MSR010C010, ENUM_LEAVE_TEXT.ICD9CM, sender.text) ' 8. 耳--診断名(コード)
                Case txt295MSR010C010.Name
                    setLeaveText(txt297MSR010C010, ENUM_LEAVE_TEXT.ICD10, sender.text) ' 17. リンパ管--病名(コード)
                Case txt307MSR010C010.Name
                    setLeaveText(txt309MSR010C010, ENUM_LEAVE_TEXT.ICD9CM, sender.text) '19.腹部及び腰部--病名(コード)
                Case txt327MSR010C010.Name
                    setLeaveText(txt329MSR010C010, ENUM_LEAVE_TEXT.ICD9CM, sender.text) '28.四肢・その他--診断名(コード)
            End Select

        Catch ex As Exception
            ' Errors from setLeaveText go to ErrorProc, so focus can still leave the text box.
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 退院時、死亡チェックボックス変更時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkDeath_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk187MSR010C010.CheckedChanged, chk191MSR010C010.CheckedChanged, chk194MSR010C010.CheckedChanged
        ' The handler serves three check boxes and logs before checking EventCancel, so the log
        ' entry is written even when the event is suppressed.
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.NRM, "chkDeath_CheckedChanged", "死亡タブチェック処理 START")

        Try
            ' When EventCancel is True the handler returns before touching chk184, so code that
            ' sets it can change these check boxes without the cascade below.
            If EventCancel Then Exit Sub

            ' The link only works one way. Checking chk187, chk191 or chk194 turns chk184 on, and
            ' unchecking them never turns it off. For example, checking chk191 while chk184 is off
            ' sets chk184 on. Checking chk194 later, when chk184 is already on, changes nothing.
            If CType(sender, CheckBox).Checked AndAlso chk184MSR010C010.Checked = False Then
                chk184MSR010C010.Checked = True
            End If

        Catch ex As Exception
            CType(Me.TopLevelControl, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' すべての検索条件をクリアする
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub Clear(Optional ByVal Focus As Boolean = True)
        ' Clear logs at DBG level, unlike the event handlers, which log at NRM.
        CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "Clear", "検索条件をすべてクリア START")
        ' Clear rethrows instead of calling ErrorProc, so its caller decides how a failure is
        ' reported.
        Try
            ' The Focus argument is passed on, so the base clear follows the caller's request.
            MyBase.Clear(Focus)

            'デフォルト場所が設定されている場合、それを表示
            If Not DeathLctCd Is Nothing Then
                ' The stored location is assigned after MyBase.Clear, so the default from Load is
                ' what cmb185 shows once the base reset has run. When DeathLctCd is Nothing, the
                ' combo keeps what the base clear left.
                cmb185MSR010C010.SelectedValue = DeathLctCd
            End If
        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace of the failure from the
            ' base clear or the selection.
            Throw
        End Try
    End Sub

End Class
