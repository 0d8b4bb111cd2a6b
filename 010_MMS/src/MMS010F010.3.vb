Partial Public Class MMS010F010
	Inherits MMS000F010

#Region "Hash宣言"
#End Region
#Region "Hash設定処理（ACCESS）"
	''' <summary>
	''' Builds the Name-to-legacy-form table. Hashtable.Add throws ArgumentException on a duplicate
	''' key, so two entries for one button, or two buttons sharing a Name, stop the build.
	''' </summary>
	Private Sub setHashAccessForm()
		log(TELREMEX.clsSysMst.logLevel.DBG, "setHashAccessForm", "ハッシュテーブルの設定(ACCESS)")
		Try
			' A new table on every call, so running this setup twice replaces the earlier entries
			' instead of failing on duplicates.
			HashAccessForm = New Hashtable
			' For example, the key btn013MMS010F010.Name looks up Enum_AccessForm.会社.
			HashAccessForm.Add(btn013MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.会社)
			HashAccessForm.Add(btn014MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.科目)
			HashAccessForm.Add(btn017MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.商品)
			HashAccessForm.Add(btn021MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.海外)
			HashAccessForm.Add(btn022MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.変動事由)
			HashAccessForm.Add(btn023MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.変動事由別科目)
			HashAccessForm.Add(btn026MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.消費税)
			HashAccessForm.Add(btn027MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.消費税科目別)
			HashAccessForm.Add(btn028MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.支払サイト)
			HashAccessForm.Add(btn029MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.運賃)
			HashAccessForm.Add(btn030MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.使用区分)
			HashAccessForm.Add(btn031MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.配賦)
			HashAccessForm.Add(btn032MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.資金調達先)
			HashAccessForm.Add(btn033MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.パターン把握項目)
			HashAccessForm.Add(btn034MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.管理項目利用)
			HashAccessForm.Add(btn035MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.初期条件)
			HashAccessForm.Add(btn036MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.出力条件)
			HashAccessForm.Add(btn037MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.固定条件)
			HashAccessForm.Add(btn038MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.取扱通貨)
			HashAccessForm.Add(btn039MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.資金繰表項目)
			HashAccessForm.Add(btn040MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.科目別資金繰表項目)
			HashAccessForm.Add(btn041MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.資金繰内訳)
			HashAccessForm.Add(btn042MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.資金調達内訳)
			HashAccessForm.Add(btn044MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.試算表内訳)
			HashAccessForm.Add(btn045MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.キー)
			HashAccessForm.Add(btn046MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.後座区分)
			HashAccessForm.Add(btn049MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.グループ)
			HashAccessForm.Add(btn050MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.コード採番)
			HashAccessForm.Add(btn051MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.業種)
			HashAccessForm.Add(btn054MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.銀行情報)
			HashAccessForm.Add(btn055MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.銀行摘要)
			HashAccessForm.Add(btn056MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.業種別金融機関区分)
			HashAccessForm.Add(btn059MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.振込先情報)
			HashAccessForm.Add(btn060MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.目標管理パーセント)
			HashAccessForm.Add(btn061MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.コントールサインマスタ)
			HashAccessForm.Add(btn062MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.コントロール摘要マスタ)
			HashAccessForm.Add(btn063MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.目標管理別パーセント)
			HashAccessForm.Add(btn064MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.予算集計)
			HashAccessForm.Add(btn065MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.目標管理)
			HashAccessForm.Add(btn066MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.コントロール科目別集計)
			HashAccessForm.Add(btn068MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.定期計上DATA)
			HashAccessForm.Add(btn071MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.設定)
			HashAccessForm.Add(btn072MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.転貸条件)
			HashAccessForm.Add(btn075MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.管理項目)
			HashAccessForm.Add(btn076MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.計上没日)
			HashAccessForm.Add(btn079MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.自動仕分登録)
			HashAccessForm.Add(btn080MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.自動仕分条件)
			HashAccessForm.Add(btn081MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.自動仕訳計上始)
			HashAccessForm.Add(btn082MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.自動仕訳計上末)
			HashAccessForm.Add(btn085MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.連動)
			HashAccessForm.Add(btn086MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.総務)
			HashAccessForm.Add(btn087MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.決算確定_設定)
			HashAccessForm.Add(btn088MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.決算確定_前期資料)
			HashAccessForm.Add(btn089MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.親会社連決資料)
			HashAccessForm.Add(btn092MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.試算表外貨)
			HashAccessForm.Add(btn093MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.取扱店通貨)
			HashAccessForm.Add(btn094MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.試算表_配賦)
			HashAccessForm.Add(btn097MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.前期試算表外貨)
			HashAccessForm.Add(btn100MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.コード)
			HashAccessForm.Add(btn101MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.資金繰)
			HashAccessForm.Add(btn102MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.月次試算表データ)
			HashAccessForm.Add(btn103MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.前期C別年度試算表)
			HashAccessForm.Add(btn106MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.本支店資料)
			HashAccessForm.Add(btn107MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.連結子会社)
			HashAccessForm.Add(btn108MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.本支店指定)
			HashAccessForm.Add(btn109MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.限定子会社指定)
			HashAccessForm.Add(btn110MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.消去区分明細)
			HashAccessForm.Add(btn111MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.消費税明細)
			HashAccessForm.Add(btn114MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.データ入力連結仕訳)
			HashAccessForm.Add(btn115MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.連結仕訳擬似データ作成)
			HashAccessForm.Add(btn118MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.ヘリオス用出力)
			HashAccessForm.Add(btn121MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.連結消費税)
			HashAccessForm.Add(btn127MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.月末払一覧表)
			HashAccessForm.Add(btn128MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.支払予定一覧)
			HashAccessForm.Add(btn129MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.売掛一覧表)
			HashAccessForm.Add(btn130MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.資金計画)
			HashAccessForm.Add(btn133MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.支払管理表)
			HashAccessForm.Add(btn134MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.積上金計算表)
			HashAccessForm.Add(btn135MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.分散計算表)
			HashAccessForm.Add(btn136MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.損益予定)
			HashAccessForm.Add(btn137MMS010F010.Name, BRIVIVEL.clsAccessForm.Enum_AccessForm.貸借予定)
		Catch ex As Exception
			' Rethrows the original exception with its stack trace. HashAccessForm is already
			' assigned by then, so a failure leaves it partly filled.
			Throw
		End Try
	End Sub
#End Region
#Region "Hash設定処理(.net)"
	''' <summary>
	''' Builds the Name-to-.NET-form table for the four buttons that open newer forms. It follows
	''' the same duplicate-key rule as the legacy table.
	''' </summary>
	Private Sub setHashNetForm()
		log(TELREMEX.clsSysMst.logLevel.DBG, "setHashNetForm", "ハッシュテーブルの設定(.net)")
		Try
			HashNetForm = New Hashtable
			' GetType only records the form's Type; no form is created while the table is built.
			HashNetForm.Add(btn011MMS010F010.Name, GetType(XMS.XMS020F010))
			HashNetForm.Add(btn012MMS010F010.Name, GetType(XMS.XMS030F010))
			HashNetForm.Add(btn043MMS010F010.Name, GetType(XMS.XMS130F010))
			HashNetForm.Add(btn124MMS010F010.Name, GetType(XMS.XMS040F010))
		Catch ex As Exception
			' Same rethrow rule as the legacy table: a failure leaves HashNetForm partly filled.
			Throw
		End Try
	End Sub
#End Region
#Region "ボタン使用可否設定"
	''' <summary>
	''' Locks or unlocks the menu. Passing False disables the tab control and btn007MMS000F010, and
	''' those two Enabled flags are exactly what F10KeyProc and F12KeyProc test, so a locked menu
	''' ignores both keys.
	''' </summary>
	Private Sub setControlEnable(ByVal pEnable As Boolean)

		log(TELREMEX.clsSysMst.logLevel.DBG, "setControlEnable", "ボタン使用可否設定")
		Try
			tab001MMS010F010.Enabled = pEnable		'メニュータブ
			' btn007MMS000F010 comes from MMS000F010. F12KeyProc treats its Enabled state as
			' permission to close, so it must be toggled together with the tabs.
			btn007MMS000F010.Enabled = pEnable
		Catch ex As Exception
			Throw
		End Try
	End Sub
#End Region
#Region "F10キー押下処理"
	''' <summary>
	''' Moves to the next tab page, wrapping from the last page back to the first. With three pages
	''' the index goes 0, 1, 2, then back to 0.
	''' </summary>
	Public Overrides Function F10KeyProc() As Boolean
		log(TELREMEX.clsSysMst.logLevel.NRM, "F10KeyProc", "Ｆ１０キー押下処理")

		Try
			'自身が最前面の場合
			If tab001MMS010F010.Enabled Then
				' Using greater-or-equal rather than equality also sends an index beyond the last
				' page back to 0.
				If tab001MMS010F010.SelectedIndex >= tab001MMS010F010.TabPages.Count - 1 Then
					'最終タブの場合
					tab001MMS010F010.SelectedIndex = 0
				Else
					'次のタブへ
					tab001MMS010F010.SelectedIndex += 1
				End If
			End If

		Catch ex As Exception
			' Rethrown unchanged, so the caller sees any failure from setting SelectedIndex.
			Throw
		End Try

		' Returns True whether or not the tab moved, including when the menu is locked.
		Return True

	End Function
#End Region
#Region "F12キー押下処理(オーバーライド)"
    ''' <summary>
    ''' Hands F12 to MMS000F010 only while btn007MMS000F010 is enabled. While the menu is locked the
    ''' key press is swallowed.
    ''' </summary>
    Public Overrides Function F12KeyProc() As Boolean
        log(TELREMEX.clsSysMst.logLevel.NRM, "F12KeyProc", "Ｆ１２キー押下 Start")

        Try

            ' The result of the base call is discarded, and this method always returns True.
            If btn007MMS000F010.Enabled Then
                '親処理コール
                MyBase.F12KeyProc()
            End If
        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function
#End Region
End Class
