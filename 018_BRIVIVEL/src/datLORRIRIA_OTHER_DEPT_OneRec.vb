'''<summary>その他診療科テーブル　1レコード構造体</summary>
''' <summary>
''' One row of the other-departments table: the chart key PATIENT_NO, HSP_HISTORY_NO and CH_NO, then
''' 52 separate Integer slots OTHER_DEPT01 to OTHER_DEPT52, then the last-update user and time. The
''' slots are distinct fields, not an array, so they cannot be looped over, and any code reading or
''' writing them names each one. Every slot starts at 0 and LASTUPD_DT at Date.MinValue, so an unset
''' slot reads as 0 rather than as a missing value.
''' </summary>
Public NotInheritable Class datLORRIRIA_OTHER_DEPT_OneRec

   ''' <summary>患者登録番号</summary>
   Public PATIENT_NO As String = Nothing

   ''' <summary>入院履歴番号</summary>
   Public HSP_HISTORY_NO As Integer = Nothing

   ''' <summary>チャート番号　</summary>
   Public CH_NO As Integer = Nothing

   ''' <summary>その他診療科01　</summary>
   Public OTHER_DEPT01 As Integer = Nothing

   ''' <summary>その他診療科02　</summary>
   Public OTHER_DEPT02 As Integer = Nothing

   ''' <summary>その他診療科03　</summary>
   Public OTHER_DEPT03 As Integer = Nothing

   ''' <summary>その他診療科04　</summary>
   Public OTHER_DEPT04 As Integer = Nothing

   ''' <summary>その他診療科05　</summary>
   Public OTHER_DEPT05 As Integer = Nothing

   ''' <summary>その他診療科06　</summary>
   Public OTHER_DEPT06 As Integer = Nothing

   ''' <summary>その他診療科07　</summary>
   Public OTHER_DEPT07 As Integer = Nothing

   ''' <summary>その他診療科08　</summary>
   Public OTHER_DEPT08 As Integer = Nothing

   ''' <summary>その他診療科09　</summary>
   Public OTHER_DEPT09 As Integer = Nothing

   ''' <summary>その他診療科10　</summary>
   Public OTHER_DEPT10 As Integer = Nothing

   ''' <summary>その他診療科11　</summary>
   Public OTHER_DEPT11 As Integer = Nothing

   ''' <summary>その他診療科12　</summary>
   Public OTHER_DEPT12 As Integer = Nothing

   ''' <summary>その他診療科13　</summary>
   Public OTHER_DEPT13 As Integer = Nothing

   ''' <summary>その他診療科14　</summary>
   Public OTHER_DEPT14 As Integer = Nothing

   ''' <summary>その他診療科15　</summary>
   Public OTHER_DEPT15 As Integer = Nothing

   ''' <summary>その他診療科16　</summary>
   Public OTHER_DEPT16 As Integer = Nothing

   ''' <summary>その他診療科17　</summary>
   Public OTHER_DEPT17 As Integer = Nothing

   ''' <summary>その他診療科18　</summary>
   Public OTHER_DEPT18 As Integer = Nothing

   ''' <summary>その他診療科19　</summary>
   Public OTHER_DEPT19 As Integer = Nothing

   ''' <summary>その他診療科20　</summary>
   Public OTHER_DEPT20 As Integer = Nothing

   ''' <summary>その他診療科21　</summary>
   Public OTHER_DEPT21 As Integer = Nothing

   ''' <summary>その他診療科22　</summary>
   Public OTHER_DEPT22 As Integer = Nothing

   ''' <summary>その他診療科23　</summary>
   Public OTHER_DEPT23 As Integer = Nothing

   ''' <summary>その他診療科24　</summary>
   Public OTHER_DEPT24 As Integer = Nothing

   ''' <summary>その他診療科25　</summary>
   Public OTHER_DEPT25 As Integer = Nothing

   ''' <summary>その他診療科26　</summary>
   Public OTHER_DEPT26 As Integer = Nothing

   ''' <summary>その他診療科27　</summary>
   Public OTHER_DEPT27 As Integer = Nothing

   ''' <summary>その他診療科28　</summary>
   Public OTHER_DEPT28 As Integer = Nothing

   ''' <summary>その他診療科29　</summary>
   Public OTHER_DEPT29 As Integer = Nothing

   ''' <summary>その他診療科30　</summary>
   Public OTHER_DEPT30 As Integer = Nothing

   ''' <summary>その他診療科31　</summary>
   Public OTHER_DEPT31 As Integer = Nothing

   ''' <summary>その他診療科32　</summary>
   Public OTHER_DEPT32 As Integer = Nothing

   ''' <summary>その他診療科33　</summary>
   Public OTHER_DEPT33 As Integer = Nothing

   ''' <summary>その他診療科34　</summary>
   Public OTHER_DEPT34 As Integer = Nothing

   ''' <summary>その他診療科35　</summary>
   Public OTHER_DEPT35 As Integer = Nothing

   ''' <summary>その他診療科36　</summary>
   Public OTHER_DEPT36 As Integer = Nothing

   ''' <summary>その他診療科37　</summary>
   Public OTHER_DEPT37 As Integer = Nothing

   ''' <summary>その他診療科38　</summary>
   Public OTHER_DEPT38 As Integer = Nothing

   ''' <summary>その他診療科39　</summary>
   Public OTHER_DEPT39 As Integer = Nothing

   ''' <summary>その他診療科40　</summary>
   Public OTHER_DEPT40 As Integer = Nothing

   ''' <summary>その他診療科41　</summary>
   Public OTHER_DEPT41 As Integer = Nothing

   ''' <summary>その他診療科42　</summary>
   Public OTHER_DEPT42 As Integer = Nothing

   ''' <summary>その他診療科43　</summary>
   Public OTHER_DEPT43 As Integer = Nothing

   ''' <summary>その他診療科44　</summary>
   Public OTHER_DEPT44 As Integer = Nothing

   ''' <summary>その他診療科45　</summary>
   Public OTHER_DEPT45 As Integer = Nothing

   ''' <summary>その他診療科46　</summary>
   Public OTHER_DEPT46 As Integer = Nothing

   ''' <summary>その他診療科47　</summary>
   Public OTHER_DEPT47 As Integer = Nothing

   ''' <summary>その他診療科48　</summary>
   Public OTHER_DEPT48 As Integer = Nothing

   ''' <summary>その他診療科49　</summary>
   Public OTHER_DEPT49 As Integer = Nothing

   ''' <summary>その他診療科50　</summary>
   Public OTHER_DEPT50 As Integer = Nothing

   ''' <summary>その他診療科51　</summary>
   Public OTHER_DEPT51 As Integer = Nothing

   ''' <summary>その他診療科52　</summary>
   Public OTHER_DEPT52 As Integer = Nothing

   ''' <summary>最終更新ユーザコード　</summary>
   Public LASTUPDUSER_CD As String = Nothing

   ''' <summary>最終更新日時</summary>
   Public LASTUPD_DT As Date = Nothing

   '''--------------------------------------------------------------------------
   '''<summary>
   '''     共有メモリ用  OneRec ---> OneRec 変数設定処理
   '''</summary>
   '''--------------------------------------------------------------------------
   Public Function Copy() As datLORRIRIA_OTHER_DEPT_OneRec

      ' Copies the key, all 52 slots and the update fields one by one. Adding, removing or
      ' renumbering a slot needs the same change here. A slot left out stays 0 in the copy without
      ' any error or warning.
      Copy = New datLORRIRIA_OTHER_DEPT_OneRec

      With Copy
         .PATIENT_NO = Me.PATIENT_NO
         .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
         .CH_NO = Me.CH_NO
         ' Slots are copied in number order, 01 through 52, one line each, which makes a skipped
         ' or doubled number easy to spot against the field list above.
         .OTHER_DEPT01 = Me.OTHER_DEPT01
         .OTHER_DEPT02 = Me.OTHER_DEPT02
         .OTHER_DEPT03 = Me.OTHER_DEPT03
         .OTHER_DEPT04 = Me.OTHER_DEPT04
         .OTHER_DEPT05 = Me.OTHER_DEPT05
         .OTHER_DEPT06 = Me.OTHER_DEPT06
         .OTHER_DEPT07 = Me.OTHER_DEPT07
         .OTHER_DEPT08 = Me.OTHER_DEPT08
         .OTHER_DEPT09 = Me.OTHER_DEPT09
         .OTHER_DEPT10 = Me.OTHER_DEPT10
         .OTHER_DEPT11 = Me.OTHER_DEPT11
         .OTHER_DEPT12 = Me.OTHER_DEPT12
         .OTHER_DEPT13 = Me.OTHER_DEPT13
         .OTHER_DEPT14 = Me.OTHER_DEPT14
         .OTHER_DEPT15 = Me.OTHER_DEPT15
         .OTHER_DEPT16 = Me.OTHER_DEPT16
         .OTHER_DEPT17 = Me.OTHER_DEPT17
         .OTHER_DEPT18 = Me.OTHER_DEPT18
         .OTHER_DEPT19 = Me.OTHER_DEPT19
         .OTHER_DEPT20 = Me.OTHER_DEPT20
         .OTHER_DEPT21 = Me.OTHER_DEPT21
         .OTHER_DEPT22 = Me.OTHER_DEPT22
         .OTHER_DEPT23 = Me.OTHER_DEPT23
         .OTHER_DEPT24 = Me.OTHER_DEPT24
         .OTHER_DEPT25 = Me.OTHER_DEPT25
         .OTHER_DEPT26 = Me.OTHER_DEPT26
         .OTHER_DEPT27 = Me.OTHER_DEPT27
         .OTHER_DEPT28 = Me.OTHER_DEPT28
         .OTHER_DEPT29 = Me.OTHER_DEPT29
         .OTHER_DEPT30 = Me.OTHER_DEPT30
         .OTHER_DEPT31 = Me.OTHER_DEPT31
         .OTHER_DEPT32 = Me.OTHER_DEPT32
         .OTHER_DEPT33 = Me.OTHER_DEPT33
         .OTHER_DEPT34 = Me.OTHER_DEPT34
         .OTHER_DEPT35 = Me.OTHER_DEPT35
         .OTHER_DEPT36 = Me.OTHER_DEPT36
         .OTHER_DEPT37 = Me.OTHER_DEPT37
         .OTHER_DEPT38 = Me.OTHER_DEPT38
         .OTHER_DEPT39 = Me.OTHER_DEPT39
         .OTHER_DEPT40 = Me.OTHER_DEPT40
         .OTHER_DEPT41 = Me.OTHER_DEPT41
         .OTHER_DEPT42 = Me.OTHER_DEPT42
         .OTHER_DEPT43 = Me.OTHER_DEPT43
         .OTHER_DEPT44 = Me.OTHER_DEPT44
         .OTHER_DEPT45 = Me.OTHER_DEPT45
         .OTHER_DEPT46 = Me.OTHER_DEPT46
         .OTHER_DEPT47 = Me.OTHER_DEPT47
         .OTHER_DEPT48 = Me.OTHER_DEPT48
         .OTHER_DEPT49 = Me.OTHER_DEPT49
         .OTHER_DEPT50 = Me.OTHER_DEPT50
         .OTHER_DEPT51 = Me.OTHER_DEPT51
         .OTHER_DEPT52 = Me.OTHER_DEPT52
         ' The update stamp is copied as well, so the copy carries the source's user and time
         ' until the caller sets new ones.
         .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
         .LASTUPD_DT = Me.LASTUPD_DT
      End With

   End Function

End Class
