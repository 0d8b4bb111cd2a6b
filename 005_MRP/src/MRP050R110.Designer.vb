Imports TELREMEX

Partial Public Class MRP050R110 : Inherits MRP050R000

#Region " 明細列数定義 "

#Region " DPC検索処理区分定義(その他延長項目表示用) "

    ''' <summary>
    ''' DPC検索処理区分定義
    ''' </summary>
    Protected Enum ENUM_DPC_HEAD_SQL As Byte
        ''' <summary>登録SQL</summary>
        INS = 0
        ''' <summary>更新SQL</summary>
        UPD
    End Enum

#End Region

    ''' <summary>
    ''' DPC更新SQL発行区分定義
    ''' </summary>
    Private Enum ENUM_DPC_DETAIL_SQL As Byte
        ''' <summary>患者基本情報 UPDATE(子レコードは廻らない)</summary>
        UPD_BASIC = 1
        ''' <summary>科歴情報 UPDATE(最後の科歴、A科B科がある場合は最後のB科)</summary>
        UPD_CH
        ''' <summary>死亡情報 UPDATE</summary>
        UPD_DEATH
        ''' <summary>病棟歴情報 UPDATE</summary>
        UPD_WARD
        ''' <summary>医師歴情報 UPDATE</summary>
        UPD_DOCTOR
        ''' <summary>病理診断情報 UPDATE</summary>
        UPD_PATH
        ''' <summary>他科受診情報 UPDATE</summary>
        UPD_OTHER_DEPT
        ''' <summary>医療資源投入量情報 UPDATE</summary>
        UPD_MED_COST
        ''' <summary>病名情報 UPDATE</summary>
        UPD_DISEASE
        ''' <summary>手術情報（手術料） UPDATE（術者は廻らない）</summary>
        UPD_OPE
        ''' <summary>手術情報（術者情報）</summary>
        UPD_OPE_DOCTOR = UPD_OPE + 88
        ''' <summary>診療行為(入院料等) UPDATE</summary>
        UPD_CARE = 11
        ''' <summary>診療行為(検体検査) UPDATE</summary>
        UPD_TEST
        ''' <summary>漢方医学療法情報 UPDATE</summary>
        UPD_CB
        ''' <summary>漢方医学療法マスタ UPDATE</summary>
        UPD_CB_CHILD
        ''' <summary>救命救急情報 UPDATE</summary>
        UPD_EMERGENCY
        ''' <summary>補助循環情報 UPDATE</summary>
        UPD_ASST1
        ''' <summary>補助循環装着中情報(A300第4層) UPDATE</summary>
        UPD_ASST2
        ''' <summary>内視鏡・画像診断情報 UPDATE</summary>
        UPD_INSPECT
        ''' <summary>全項目(スコア算定時) UPDATE</summary>
        UPD_ALL = UPD_BASIC + 98
    End Enum

    ''' <summary>
    ''' 先頭スペース数定義
    ''' </summary>
    Private Enum ENUM_SPACE_SIZE As Byte
        NONE = 0    'なし
        HALF        '半角分
        WIDE        '全角分
    End Enum

    ''' <summary>
    ''' 明細更新データ初期化
    ''' </summary>
    ''' <param name="datDetail">診療科情報クラス</param>
    ''' <param name="row">対象のレコード</param>
    ''' <param name="ItemNo">対象の区分コード</param>
    Private Overloads Sub InitDetail(ByRef datDetail As datMRP050R110, _
                                     ByRef row As DataRow, _
                                     ByVal ItemNo As ENUM_DPC_DETAIL_SQL)

        Const PROCESS_NAME As String = "InitDetail"

        '開始ログ出力
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, PROCESS_NAME, "診療情報管理", CST_LOG_CLASS, "明細更新データ初期化 START")

        Try

            'DPC更新データクラスがない場合は生成
            If datDetail Is Nothing Then
                datDetail = New datMRP050R110
                datDetail.DETAILS = New List(Of String)
            End If

            '2015-02チェックリストVer1.02対応
            '項目の初期化を高速化
            With datDetail


                '引数に明細データが渡された場合には設定
                If row Is Nothing Then
                    .PATIENT_NO = Nothing
                    .HSP_HISTORY_NO = Nothing
                    .CH_NO = Nothing
                Else
                    .PATIENT_NO = CType(row("PATIENT_NO"), String)          '患者番号
                    .HSP_HISTORY_NO = CType(row("HSP_HISTORY_NO"), Integer) '入退院歴番号
                    .CH_NO = CType(row("CH_NO"), Integer)                   '科歴番号
                End If

                '項目明細の初期化
                .INFO_ITEM_NO = CType(ItemNo, String)
                .MAIN_DPM_FLG = 0

                .DETAILS.Clear()

            End With
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 明細データの追加
    ''' </summary>
    ''' <param name="Detail">明細データ格納データ</param>
    ''' <param name="Buffer">追加する文字列</param>
    ''' <param name="SpaceCnt">追加する行の先頭にセットする半角スペース数(Optional 規定値;2)</param>
    ''' <param name="TrimStartFlag">明細の先頭スペースをカットするかのフラグ(Optional 規定値;True)</param>
    Private Overloads Sub addDetail(ByRef Detail As List(Of String), _
                                    ByRef Buffer As String, _
                                    Optional ByVal SpaceCnt As Integer = 2, _
                                    Optional ByVal TrimStartFlag As Boolean = True)

        Const PROCESS_NAME As String = "addDetail"

        '開始ログ出力
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, PROCESS_NAME, "診療情報管理", CST_LOG_CLASS, "明細データ追加 START")

        Try

            '行データの中に半角スペースのみが入っていた場合、省略する
            If Buffer <> Nothing AndAlso Not String.IsNullOrWhiteSpace(Buffer) Then

                '先頭に半角スペースを付与
                '先頭のスペースカットの指定有の場合処理を行う
                '2012/1/23 2011-2の対応漏れ
                If TrimStartFlag = True Then
                    Buffer = Buffer.Trim() 'DPC更新データの行列情報
                Else
                    Buffer = Buffer.TrimEnd() 'DPC更新データの行列情報
                End If

                'スペースの数を生成(全角1文字分スペース1文字分になる)
                Dim spc As String = New String(" "c, SpaceCnt)
                '101バイト(101文字+改行コードチェック用)のバイト数にトリムしたスペースのバイト数を引いた数を計算
                Dim byteWide92 As Integer = 101 - spc.Length

                Dim encSjis As Text.Encoding = Text.Encoding.GetEncoding("Shift_Jis")
                Dim retChar As String
                Dim bytesLastFlag As Boolean = True
                Dim SplitChar As String

                '文字列を改行単位に分解
                Dim SplitDatas As String() = Buffer.ToString.Split(Environment.NewLine)

                'item0番目からLoop
                For sp As Integer = 0 To SplitDatas.Length - 1

                    SplitChar = SplitDatas(sp)

                    '複数行になる場合、2行目移行は改行コードをカットする
                    If bytesLastFlag = True Then
                        bytesLastFlag = False
                    Else
                        '行の先頭が改行コードの場合に省く
                        SplitChar = SplitChar.Substring(Environment.NewLine.Length - 1)
                    End If

                    '１行が規定バイト数以下の場合、分割は行わない
                    If encSjis.GetByteCount(SplitChar) <= byteWide92 Then
                        Detail.Add(spc & SplitChar.TrimEnd())
                    Else

                        '文字列をバイト配列データに変換する
                        Dim bytesDetailBuffer As Byte() = encSjis.GetBytes(SplitChar)
                        Dim prvPosi As Integer = 0

                        Try
                            '行データを規定バイトずつ改行するスイッチ
                            '分割用Loop
                            For strCount As Integer = 0 To bytesDetailBuffer.Length

                                '分割残りバイト数を計算
                                Dim rest As Integer = bytesDetailBuffer.Length - prvPosi
                                If rest <= 0 Then Exit For

                                If rest < byteWide92 Then
                                    '半角分スペースを残して残り文字をセット
                                    retChar = encSjis.GetString(bytesDetailBuffer, prvPosi, (bytesDetailBuffer.Length - prvPosi))
                                Else
                                    retChar = encSjis.GetString(bytesDetailBuffer, prvPosi, byteWide92)
                                End If

                                '直前使用位置からバイト指定で文字列を切り取る(5/21障害対応)
                                prvPosi = prvPosi + byteWide92

                                'MAXバイト数を超えている場合、または末尾が2バイト文字の途中の場合1文字減らして調整
                                Dim retBytes As Byte() = encSjis.GetBytes(retChar)
                                If retBytes.Length > byteWide92 OrElse retBytes(retBytes.Length - 1) <> bytesDetailBuffer(Math.Min(prvPosi, bytesDetailBuffer.Length) - 1) Then
                                    retChar = retChar.Substring(0, retChar.Length - 1)
                                    prvPosi = prvPosi - 1 'オーバー時は1文字分戻す(5/21障害対応)
                                End If

                                'Listコレクションに切り出した文字列をセット
                                Detail.Add(spc & retChar.TrimEnd())

                            Next
                        Finally
                            bytesDetailBuffer = Nothing
                        End Try

                    End If
                Next

                encSjis = Nothing
                Buffer = Nothing
            End If

        Catch ex As Exception

            '例外をスロー
            Throw

        End Try


    End Sub

    ''' <summary>
    ''' 対象の文字列をShift-JISに変換してしてByte単位でカットする(空白は半角スペース;0x20でセット)
    ''' </summary>
    ''' <param name="Buffer">変換する文字列</param>
    ''' <param name="Length">Byte単位での文字列長さ</param>
    ''' <param name="PadLeftFlg">指定が有の場合左にスペースをセット</param>
    ''' <param name="EmptyFlg">指定が有の場合、文字がなかった時にからをセット</param>
    ''' <remarks>ASCII範囲の半角文字は半角分にセットされるが、拡張文字は2バイト扱いなので全角分文字長外なることに
    ''' 注意！仕様検討時に適切にセットすること</remarks>
    Private Function getByteStr(ByVal Buffer As String, _
                                ByVal Length As Integer, _
                                Optional ByVal PadLeftFlg As Boolean = False, _
                                Optional ByVal EmptyFlg As Boolean = False) As String

        Const PROCESS_NAME As String = "getBiteStr"

        '開始ログ出力
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType().Assembly.GetName().Name, Me.GetType().Name, PROCESS_NAME, "診療情報管理", CST_LOG_CLASS, "明細文字列データ編集　START")

        '戻り値初期化
        Dim RetString As String = Nothing
        Dim length_sjis As Integer

        Try
            If Not 1 <= Length Then Return RetString

            If String.IsNullOrEmpty(Buffer) Then
                If Not EmptyFlg Then
                    RetString = Space(Length)
                End If
            Else
                Dim encSjis As Text.Encoding = Text.Encoding.GetEncoding("Shift_Jis")

                'Shift-JISのバイト数を取得
                length_sjis = encSjis.GetByteCount(Buffer)

                Select Case length_sjis
                    Case Is = Length
                        '該当サイズの場合、セットするに値する文字列変数に代入
                        RetString = Buffer
                    Case Is < Length
                        '文字サイズに満たない場合
                        If PadLeftFlg Then
                            '指定がある場合左側にパッドする
                            RetString = Buffer.PadLeft(Length - (length_sjis - Buffer.Length))
                        Else
                            '指定がない場合右側にパッドする（規定）
                            RetString = Buffer.PadRight(Length - (length_sjis - Buffer.Length))
                        End If

                    Case Is > Length
                        'サイズが足りない場合、Byte配列からをサイズ分（半角スペースを追加サイズ）取得して、それを文字列に戻す
                        Dim srcBytes As Byte() = encSjis.GetBytes(Buffer)
                        RetString = encSjis.GetString(srcBytes, 0, Length)
                        Dim retBytes As Byte() = encSjis.GetBytes(RetString)
                        If retBytes.Length > Length OrElse retBytes(retBytes.Length - 1) <> srcBytes(Length - 1) Then
                            RetString = RetString.Substring(0, RetString.Length - 1) & Space(1)
                        End If
                End Select
                encSjis = Nothing
            End If

            Return RetString

        Catch ex As Exception

            Throw

        End Try

    End Function

#End Region

End Class
