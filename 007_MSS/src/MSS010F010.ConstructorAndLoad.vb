' Sets up the form's shared state and prepares its search controls when the form opens. The
' constructor creates the helper objects and an empty dictionary. The Load handler fills that
' dictionary, keyed by button name, with one entry for each of fifteen searches, pairing a check
' box, a button and a search number. Load first calls setStartStatus(False) and closes the form if
' it returns False; only after that check are the entries added, their inner controls aligned and
' clearCnt called. Any exception during Load goes to ErrorProc and then CancelProc.
Partial Public Class MSS010F010
    Inherits MSS000F010

#Region " フォームロードイベント "

    Public Sub New()

        ' デザイナはこのコードを必要とします。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        cliCom = New BRIVIVEL.clsCom
        cliXTM_User = New BRIVIVEL.clsXTM_USER

        ' Created empty here so Load can fill it; Dictionary.Add throws on a repeated key, so each
        ' button name can be added only once.
        dicCntItems = New Dictionary(Of String, clsCntItems)

    End Sub

    ''' <summary>
    ''' フォームを開く時のイベントです。
    ''' </summary>
    ''' <param name="sender">object</param>
    ''' <param name="e">EventArgs</param>
    Private Sub MSS010F010_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The current method name is passed to log so each entry names its source.
        Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        log(TELREMEX.clsSysMst.logLevel.DBG, strMethodName, "フォームを開くイベント Start")

        Try
            '=============================================================
            '　COM実行環境チェック
            '=============================================================
            If setStartStatus(False) = False Then
                '非同期キャンセル
                pbExclusive = True
                ' Exit Sub after Close keeps the rest of Load, including the dictionary fill, from
                ' running on a form that is being closed.
                Me.Close()
                Exit Sub
            End If
            ' Keying by the button's Name lets an entry be found from the button alone; a repeated
            ' name would throw and fall into the Catch.
            dicCntItems.Add(btn007MSS010F010.Name, New clsCntItems(chk006MSS010F010, btn007MSS010F010, Enum_SearchNo.HspPatient))
            dicCntItems.Add(btn009MSS010F010.Name, New clsCntItems(chk008MSS010F010, btn009MSS010F010, Enum_SearchNo.OutHspPatient))
            dicCntItems.Add(btn011MSS010F010.Name, New clsCntItems(chk010MSS010F010, btn011MSS010F010, Enum_SearchNo.DeathPatient))
            dicCntItems.Add(btn016MSS010F010.Name, New clsCntItems(chk015MSS010F010, btn016MSS010F010, Enum_SearchNo.HspOutHspPatient))
            dicCntItems.Add(btn018MSS010F010.Name, New clsCntItems(chk017MSS010F010, btn018MSS010F010, Enum_SearchNo.BirthPatient))
            dicCntItems.Add(btn020MSS010F010.Name, New clsCntItems(chk019MSS010F010, btn020MSS010F010, Enum_SearchNo.NotBackRecord))
            dicCntItems.Add(btn027MSS010F010.Name, New clsCntItems(chk026MSS010F010, btn027MSS010F010, Enum_SearchNo.MinouRecord))
            dicCntItems.Add(btn029MSS010F010.Name, New clsCntItems(chk028MSS010F010, btn029MSS010F010, Enum_SearchNo.NotMakeSummary))
            dicCntItems.Add(btn031MSS010F010.Name, New clsCntItems(chk030MSS010F010, btn031MSS010F010, Enum_SearchNo.NotRegCh))
            dicCntItems.Add(btn033MSS010F010.Name, New clsCntItems(chk032MSS010F010, btn033MSS010F010, Enum_SearchNo.NotDiseaseCh))
            dicCntItems.Add(btn038MSS010F010.Name, New clsCntItems(chk037MSS010F010, btn038MSS010F010, Enum_SearchNo.RegFinishedCh))
            dicCntItems.Add(btn040MSS010F010.Name, New clsCntItems(chk039MSS010F010, btn040MSS010F010, Enum_SearchNo.RecordReceipt))
            dicCntItems.Add(btn042MSS010F010.Name, New clsCntItems(chk041MSS010F010, btn042MSS010F010, Enum_SearchNo.MakeSummary))
            dicCntItems.Add(btn044MSS010F010.Name, New clsCntItems(chk043MSS010F010, btn044MSS010F010, Enum_SearchNo.RecordLend))
            dicCntItems.Add(btn046MSS010F010.Name, New clsCntItems(chk045MSS010F010, btn046MSS010F010, Enum_SearchNo.RecordBack))

            'ボタン文字の表示位置を設定
            For Each cliCntItem As KeyValuePair(Of String, clsCntItems) In dicCntItems

                ' Each registered button must hold a Button at index 0 and a Label at index 1 of
                ' its Controls; a missing child or another type makes this throw and sends Load to
                ' the Catch.
                Dim btnChild As System.Windows.Forms.Button = CType(cliCntItem.Value.btn.Controls(0), System.Windows.Forms.Button)
                Dim lblChild As System.Windows.Forms.Label = CType(cliCntItem.Value.btn.Controls(1), System.Windows.Forms.Label)
                btnChild.TextAlign = Drawing.ContentAlignment.MiddleRight
                lblChild.TextAlign = Drawing.ContentAlignment.MiddleRight
            Next

            ' Runs only after every entry is registered and aligned.
            clearCnt()

        Catch ex As Exception
            ' Reached on any failure above, such as a duplicate key or a wrong child control;
            ' ErrorProc runs before CancelProc.
            ErrorProc(ex, True)
            CancelProc()
        End Try

    End Sub

#End Region

End Class
