Imports System.Xml.Serialization
Imports TELREMEX.clsConst


Public Class datEnv

    Private _dt As DataTable = Nothing

    Public Sub New(ByVal dt As DataTable)
        Try
            If dt IsNot Nothing Then
                Me._dt = dt.Copy()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Function getEnv(ByVal eEnvId As Enum_ENV) As String
        Dim r() As DataRow = Nothing
        Try
            If Me._dt IsNot Nothing AndAlso _dt.Rows.Count > 0 Then
                r = Me._dt.Select("OPERATING_SET_CD='" & getEnvString(eEnvId) & "'")
                If r.Length > 0 Then
                    Return r(0)("SET_VAL").ToString
                End If
            End If
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function getEnvString(ByVal eEnvId As Enum_ENV) As String
        Try
            Return CInt(eEnvId).ToString.PadLeft(5, "0"c)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Enum Enum_ENV

        ''' <summary>
        ''' タイムアウト時間(分)
        ''' </summary>
        ENV_00001 = 1

        ''' <summary>
        ''' プロキシ使用
        ''' </summary>
        ENV_00002 = 2

        ''' <summary>
        ''' プロキシサーバーアドレス
        ''' </summary>
        ENV_00003 = 3

        ''' <summary>
        ''' プロキシポート番号
        ''' </summary>
        ENV_00004 = 4

        ''' <summary>
        ''' プロキシサーバー認証ユーザーID
        ''' </summary>
        ENV_00005 = 5

        ''' <summary>
        ''' プロキシサーバー認証パスワード
        ''' </summary>
        ENV_00006 = 6

        ''' <summary>
        ''' エクスプローラの表示
        ''' </summary>
        ENV_00007 = 7

        ''' <summary>
        ''' エクスプローラ編集の既定ソフトウェア
        ''' </summary>
        ENV_00008 = 8

        ''' <summary>
        ''' 子画面へのアクセス制限
        ''' </summary>
        ENV_00009 = 9

        ''' <summary>
        ''' 子画面ワーニングの表示
        ''' </summary>
        ENV_00010 = 10

        ''' <summary>
        ''' 開発部門リスト
        ''' </summary>
        ENV_00011 = 11

        ''' <summary>
        ''' 開発部門通称
        ''' </summary>
        ENV_00012 = 12

        ''' <summary>
        ''' トレースログ採取の有無
        ''' </summary>
        ENV_00013 = 13

        ''' <summary>
        ''' 即時実行ランタイムの採取 
        ''' </summary>
        ENV_00014 = 14

        ''' <summary>
        ''' 即時実行中のリトライ回数 
        ''' </summary>
        ENV_00015 = 15

        ''' <summary>
        ''' 即時実行リトライ待ち時間 
        ''' </summary>
        ENV_00016 = 16

        ''' <summary>
        ''' 定時実行ランタイムの採取 
        ''' </summary>
        ENV_00017 = 17

        ''' <summary>
        ''' 定時実行中のリトライ回数 
        ''' </summary>
        ENV_00018 = 18

        ''' <summary>
        ''' 定時実行リトライ待ち時間 
        ''' </summary>
        ENV_00019 = 19

        ''' <summary>
        ''' タスクコンバートランタイムの採取 
        ''' </summary>
        ENV_00020 = 20

        ''' <summary>
        ''' タスクコンバート中のリトライ回数 
        ''' </summary>
        ENV_00021 = 21

        ''' <summary>
        ''' リトライ待ち時間 
        ''' </summary>
        ENV_00022 = 22

        ''' <summary>
        ''' プロキシバイパスリスト
        ''' </summary>
        ENV_00023 = 23

        ''' <summary>
        ''' アップデートスタンドアローン適用日時
        ''' </summary>
        ENV_00025 = 25

        ''' <summary>
        ''' XMLスキーマ定義ファイル出力用変数
        ''' </summary>
        ENV_00026 = 26

        ''' <summary>
        ''' XMLスキーマ定義ファイル出力用変数
        ''' </summary>
        ENV_00027 = 27

        ''' <summary>
        ''' SMTP認証ID
        ''' </summary>
        ENV_00028 = 28

        ''' <summary>
        ''' SMTP認証パスワード
        ''' </summary>
        ENV_00029 = 29

        ''' <summary>
        ''' SMTP認証実装　TRUE:SMTP認証する FALSE:SMTP認証しない
        ''' </summary>
        ENV_00030 = 30

        ''' <summary>
        ''' 助手ログ採取の有無
        ''' </summary>
        ENV_00031 = 31

        ''' <summary>
        ''' Aplinkルート
        ''' </summary>
        ENV_00032 = 32

        ''' <summary>
        ''' Aplinkユーザー用更新データ搬送パス
        ''' </summary>
        ENV_00033 = 33

        ''' <summary>
        ''' LDAPサーバー（FQDNでアクセス可能設定）
        ''' </summary>
        ENV_00034 = 34

        ''' <summary>
        ''' LDAPポート番号
        ''' </summary>
        ENV_00035 = 35

        ''' <summary>
        ''' LDAP-search用ユーザーID
        ''' </summary>
        ENV_00036 = 36

        ''' <summary>
        ''' LDAP-search用パスワード
        ''' </summary>
        ENV_00037 = 37

        ''' <summary>
        ''' ユーザー検索を行う上での起点となるDN
        ''' </summary>
        ENV_00038 = 38

        ''' <summary>
        ''' AplinkDBがPoolingを行うか判断する
        ''' </summary>
        ENV_00039 = 39

        ''' <summary>
        ''' サーチ時にユーザーステータスをチェック TRUE：チェックを行う FALSE：行わない
        ''' </summary>
        ENV_00040 = 40

        ''' <summary>
        ''' CLIST機能使用可否フラグ
        ''' </summary>
        ENV_00041 = 41

        ''' <summary>
        ''' CLIST機能使用可否フラグ
        ''' </summary>
        ENV_00042 = 42

        ''' <summary>
        ''' CLIST機能使用可否フラグ
        ''' </summary>
        ENV_00043 = 43

        ''' <summary>
        ''' CLIST機能使用可否フラグ
        ''' </summary>
        ENV_00044 = 44

        ''' <summary>
        ''' DC側からUS側FileServerへの転送パス
        ''' </summary>
        ENV_00045 = 45

        ''' <summary>
        ''' 「添付文書検索用キーワード表示」機能の利用可否
        ''' </summary>
        ENV_00046 = 46

        ''' <summary>
        ''' CLIST機能使用可否フラグ
        ''' </summary>
        ENV_00047 = 47

        ''' <summary>
        ''' CLIST機能使用可否フラグ
        ''' </summary>
        ENV_00048 = 48

        ''' <summary>
        ''' CLIST機能使用可否フラグ
        ''' </summary>
        ENV_00049 = 49

        ''' <summary>
        ''' CLIST機能使用可否フラグ
        ''' </summary>
        ENV_00050 = 50

        ''' <summary>
        ''' SO設定タイムアウト実行(分単位)　※AplinkWebSOCache情報に対する時間
        ''' </summary>
        ENV_00051 = 51

        ''' <summary>
        ''' AplinkWeb VSharedFiles転送パス
        ''' </summary>
        ENV_00052 = 52

        ''' <summary>
        ''' 「非定型文を表示」機能の利用可否
        ''' </summary>
        ENV_00053 = 53

        ''' <summary>
        ''' 監査ログ採取先フォルダ
        ''' </summary>
        ENV_00054 = 54

        ''' <summary>
        ''' 採取対象権限
        ''' </summary>
        ENV_00055 = 55

        ''' <summary>
        ''' 開発部門特定メッセージ
        ''' </summary>
        ENV_00056 = 56

        ''' <summary>
        ''' 開発部門特定メッセージネガティブリスト
        ''' </summary>
        ENV_00057 = 57

        ''' <summary>
        ''' 「特定リモート文書検出」機能の利用可否
        ''' </summary>
        ENV_00058 = 58

        ''' <summary>
        ''' SO番号検証結果再利用時間
        ''' </summary>
        ENV_00059 = 59

        ''' <summary>
        ''' ＳＭＴＰを認証する／しない
        ''' </summary>
        ENV_00060 = 60

        ''' <summary>
        ''' 編集履歴管理のモード(新仕様／旧仕様)
        ''' </summary>
        ENV_00061 = 61

        ''' <summary>
        ''' 会社名
        ''' </summary>
        ENV_00062 = 62

        ''' <summary>
        ''' 会社HP
        ''' </summary>
        ENV_00063 = 63

        ''' <summary>
        ''' サポートメール
        ''' </summary>
        ENV_00064 = 64

        ''' <summary>
        ''' el-menu利用可否
        ''' </summary>
        ENV_00065 = 65

        ''' <summary>
        ''' プロキシを使う/使わない
        ''' </summary>
        ENV_00066 = 66

        ''' <summary>
        ''' プロキシサーバーアドレス
        ''' </summary>
        ENV_00067 = 67


        ''' <summary>
        ''' プロキシサーバーポート番号
        ''' </summary>
        ENV_00068 = 68

        ''' <summary>
        ''' プロキシ認証ID
        ''' </summary>
        ENV_00069 = 69

        ''' <summary>
        ''' プロキシ認証パスワード
        ''' </summary>
        ENV_00070 = 70

        ''' <summary>
        ''' 脅威情報　アラート基準
        ''' </summary>
        ENV_00071 = 71

        ''' <summary> pData取込みフォルダ </summary>
        ENV_00072 = 72

        ''' <summary>
        ''' 部署の開發開始/終了日の取得先　/Apps/aplink_setting/App.config 等の中にある上位のappKey
        ''' </summary>
        ENV_00073 = 73

        ''' <summary>
        ''' メール送信テストの行先
        ''' </summary>
        ENV_00074 = 74

        ''' <summary>
        ''' サブSOかどうかを判断する条件指定
        ''' </summary>
        ENV_00075 = 75

        ''' <summary> UsrShortcutの表示/非表示方式(1:従来/2:要望対応) </summary>
        ENV_00076 = 76

        ''' <summary> 文書日付変更の上半期・下半期の表示項目 </summary>
        ENV_00077 = 77

        ''' <summary> 編集中の文書を扱う上で注意を促す文言 </summary>
        ENV_00078 = 78

        ''' <summary> アーカイブ(04:スタック外文書を含む 05:スタック内文書のみ) </summary>
        ENV_00079 = 79

        ''' <summary> SDAX(1:非表示 以外:表示) </summary>
        ENV_00080 = 80

        ''' <summary> [構成]タブ非表示(1:非表示 0:表示) </summary>
        ENV_00081 = 81

        ''' <summary> 参照フォルダ非表示(1:非表示 0:表示) </summary>
        ENV_00082 = 82

        ''' <summary> ポータルへのフッタ </summary>
        ENV_00083 = 83

        ''' <summary> ポータルのアクセスキー </summary>
        ENV_00084 = 84

        ''' <summary> Amskyタスクへのリンク </summary>
        ENV_00085 = 85

        ''' <summary> Amskyタスクのアクセスキー </summary>
        ENV_00086 = 86

        ''' <summary> マスターデータ更新リンク </summary>
        ENV_00087 = 87

        ''' <summary> マスターデータ更新のアクセスキー </summary>
        ENV_00088 = 88

        ''' <summary> メールリンク </summary>
        ENV_00089 = 89

        ''' <summary> メールのアクセスキー </summary>
        ENV_00090 = 90

        ''' <summary> スケジューラ・時間割 </summary>
        ENV_00091 = 91

        ''' <summary> スケジューラ・時間割のアクセスキー </summary>
        ENV_00092 = 92

        ''' <summary> 掲示板 </summary>
        ENV_00093 = 93

        ''' <summary> 掲示板のアクセスキー </summary>
        ENV_00094 = 94

        ''' <summary> センタからの通知 </summary>
        ENV_00095 = 95

        ''' <summary> 端末・サーバ・電話・来客情報 </summary>
        ENV_00096 = 96

        ''' <summary> ユーザー標題の表示名称 </summary>
        ENV_00097 = 97


        ''' <summary> SO入力項目の要・不要設定 </summary>
        ENV_00099 = 99

        ''' <summary> POPヘルプに移動するアドレス </summary>
        ENV_00100 = 100

        ''' <summary> 「文書チェックアウト保留」機能の利用可否 </summary>
        ENV_00101 = 101

        ''' <summary> AplinkWeb Web挙動(TopPage)sleep秒数 </summary>
        ENV_00102 = 102

        ''' <summary> ULM根拠資料リンク </summary>
        ENV_00103 = 103

        ''' <summary> 「終了可能なタスク残っています」フィルタータスク継続秒数 </summary>
        ENV_00104 = 104

        ''' <summary> 「終了可能なタスク残っています」フィルタータスク取得時の時刻単位制限 </summary>
        ENV_00105 = 105

        ''' <summary> アーカイブ設定時に「ＳＯ共通情報テーブル」を見に行く頻度（分単位） </summary>
        ENV_00106 = 106

        ''' <summary> 一般文書チェックアウト・アップロード・削除時の附属90文書操作 </summary>
        ENV_00107 = 107

        ''' <summary> 一般文書チェックアウト・アップロード・削除時の附属95文書操作</summary>
        ENV_00108 = 108

        ''' <summary>開発部門組織が引き継がれた場合の参照権限文書操作 </summary>
        ENV_00109 = 109

        ''' <summary>開発部門の開発終了日を算出する場合の期間 </summary>
        ENV_00110 = 110

        ''' <summary>文書申請の「宛先」選択時に、「宛先入力状況」表示を行うか </summary>
        ENV_00111 = 111

        ''' <summary>ＰＯＰヘルプリンク用　言語設定</summary>
        ENV_00112 = 112

        ''' <summary>Web更新 更新対象ディレクトリ①(7z対象)</summary>
        ENV_00113 = 113

        ''' <summary>Web更新 更新対象ディレクトリ②(7z対象)</summary>
        ENV_00114 = 114

        ''' <summary>Web更新 更新対象ディレクトリ③(7z対象)</summary>
        ENV_00115 = 115

        ''' <summary>Web更新 更新対象ディレクトリ（対象外）</summary>
        ENV_00116 = 116

        ''' <summary>Web更新 更新対象バックアップ先</summary>
        ENV_00117 = 117

        ''' <summary>pdfライブラリサーバー</summary>
        ENV_00118 = 118

        ''' <summary>pdfライブラリファイルパス</summary>
        ENV_00119 = 119

        ''' <summary>誤送信防止機能_設定データ保持パス</summary>
        ENV_00120 = 120

        ''' <summary> バーコードの患者番号桁数（1～10） </summary>
        ENV_00121 = 121

        ''' <summary> パスワード有効期間（日） </summary>
        ENV_00122 = 122

        ''' <summary> バーコード入力の選択を表示（1:表示） </summary>
        ENV_00123 = 123

        ''' <summary> 入退院時刻の自動登録（1:する） </summary>
        ENV_00124 = 124

        ''' <summary> バーコード読取時の日付条件（入院日／退院日） </summary>
        ENV_00125 = 125

        ''' <summary> 在院日数の算出方法（0:入院日から算出 1:科歴から合算） </summary>
        ENV_00126 = 126

        ''' <summary> 在院日数に終了日を含める（1:含める 2:退院時のみ含める） </summary>
        ENV_00127 = 127

        ''' <summary> 同日入退院の在院日数 </summary>
        ENV_00128 = 128

        ''' <summary> 分院名称 </summary>
        ENV_00129 = 129

        ''' <summary> 病院名の略称 </summary>
        ENV_00130 = 130

        ''' <summary> CSV出力先フォルダ </summary>
        ENV_00131 = 131

        ''' <summary> 病歴番号の開始桁（患者番号から取得） </summary>
        ENV_00132 = 132

        ''' <summary> 病歴番号の桁数（患者番号から取得） </summary>
        ENV_00133 = 133

        ''' <summary> 退院経路の初期値 </summary>
        ENV_00134 = 134

        ''' <summary> 入院経路の初期値 </summary>
        ENV_00135 = 135

        ''' <summary> 帳票に部署名を印字（1:する） </summary>
        ENV_00136 = 136

        ''' <summary> 連携の取込モード </summary>
        ENV_00137 = 137

        ''' <summary> 連携の繰返し </summary>
        ENV_00138 = 138

        ''' <summary> 医療費CSVの管理No使用（1:使用） </summary>
        ENV_00139 = 139

        ''' <summary> 医療費CSVのレイアウト（1:パック 2:パック科別 3:科別 4:科別） </summary>
        ENV_00140 = 140

        ''' <summary> 医療費の紐付方向（1,2:入退院歴 0,3,4:転科歴） </summary>
        ENV_00141 = 141

        ''' <summary> 医療費取込の使用（0:非表示 1,3:更新ボタン非表示） </summary>
        ENV_00142 = 142

        ''' <summary> チェックボックスの表示文言 </summary>
        ENV_00143 = 143

        ''' <summary> 初期日付（0:システム日付 1:空白） </summary>
        ENV_00144 = 144

        ''' <summary> 転科歴の出力（1:する） </summary>
        ENV_00145 = 145

        ''' <summary> サマリ歴の出力（1:する） </summary>
        ENV_00146 = 146

        ''' <summary> 帳票の出力方向 </summary>
        ENV_00147 = 147

        ''' <summary> 転科時の転科元終了日（0:転科日 1:転科日の前日） </summary>
        ENV_00148 = 148

        ''' <summary> 病名通番の振り直し（1:する） </summary>
        ENV_00149 = 149

        ''' <summary> 病名の登録チェック対象（1:全区分 2:主病名のみ） </summary>
        ENV_00150 = 150

        ''' <summary> 病名データの重複時の取扱い（0:追加 1:上書き 2:エラー） </summary>
        ENV_00151 = 151

        ''' <summary> 検査データの重複時の取扱い（0:追加 1:上書き 2:エラー） </summary>
        ENV_00152 = 152

        ''' <summary> 治療処置データの重複時の取扱い（0:追加 1:上書き 2:エラー） </summary>
        ENV_00153 = 153

        ''' <summary> 手術ファイル取込時の重複チェック </summary>
        ENV_00154 = 154

        ''' <summary> 検査ファイル取込時の重複チェック </summary>
        ENV_00155 = 155

        ''' <summary> 治療処置ファイル取込時の重複チェック </summary>
        ENV_00156 = 156

        ''' <summary> 手術整列フラグ（1:医学管理システムにてソートを行う） </summary>
        ENV_00157 = 157

        ''' <summary> 検査整列フラグ（1:医学管理システムにてソートを行う） </summary>
        ENV_00158 = 158

        ''' <summary> 治療処置整列フラグ（1:医学管理システムにてソートを行う） </summary>
        ENV_00159 = 159

        ''' <summary> バーコードの区分設定（I:患者番号 K:診療科 D:日付 の順） </summary>
        ENV_00160 = 160

        ''' <summary> バーコードの補完区分（1:患者番号10桁の下3桁を病歴番号とする） </summary>
        ENV_00161 = 161

        ''' <summary> 手術通番の並び順（1:手術日順 2:表示順） </summary>
        ENV_00162 = 162

        ''' <summary> 検査通番の並び順（1:記録日時 2:実施区分） </summary>
        ENV_00163 = 163

        ''' <summary> 治療処置通番の並び順（1:記録日時 2:実施区分） </summary>
        ENV_00164 = 164

        ''' <summary> 手術・処置・検査の日付範囲チェック（0:科歴 1:入退院歴） </summary>
        ENV_00165 = 165

        ''' <summary> 定型項目繰返し数 </summary>
        ENV_00166 = 166

        ''' <summary> 在院患者数のカウント（1:重複なし 2:重複あり） </summary>
        ENV_00167 = 167

        ''' <summary> 履歴管理（0:選択した科歴で判定） </summary>
        ENV_00168 = 168

        ''' <summary> 取込ファイルのバックアップ（0:画面の指定に従う それ以外:バックアップ） </summary>
        ENV_00169 = 169

        ''' <summary> 転貸機能の使用 </summary>
        ENV_00170 = 170

        ''' <summary> 内線番号 </summary>
        ENV_00171 = 171

        ''' <summary> 入院中アラームの表示 </summary>
        ENV_00172 = 172

        ''' <summary> 再入院情報の判定元（1:主担当科 2:入院科） </summary>
        ENV_00173 = 173

        ''' <summary> 帳票フッタに部門長名を出力（1:する） </summary>
        ENV_00174 = 174

        ''' <summary> 薬品名表記（後発品採用薬） </summary>
        ENV_00175 = 175

        ''' <summary> 患者氏名の表示 </summary>
        ENV_00176 = 176

        ''' <summary> 患者氏名カナの表示 </summary>
        ENV_00177 = 177

        ''' <summary> 言語コード </summary>
        ENV_00178 = 178

        ''' <summary> 手術データの優先設定 </summary>
        ENV_00179 = 179

        ''' <summary> 個人情報の注意文言 </summary>
        ENV_00180 = 180

        ''' <summary> 貸出物の受領日（診療録）の上書き（0:未設定時のみ 1:常に） </summary>
        ENV_00181 = 181

        ''' <summary> 貸出物の受領日（サマリ）の上書き（0:未設定時のみ 1:常に） </summary>
        ENV_00182 = 182

        ''' <summary> 貸出物の承認日（サマリ）の上書き（0:未設定時のみ 1:常に） </summary>
        ENV_00183 = 183

        ''' <summary> 個人情報のマスキング要否 </summary>
        ENV_00184 = 184

        ''' <summary> 医療費の集計範囲（A/B/H/C/S） </summary>
        ENV_00185 = 185

        ''' <summary> 入院ステータスの参照範囲（1:ログインした病棟 2:全ユーザの制御用 ＝在院・転科でも退院予約とする） </summary>
        ENV_00186 = 186

        ''' <summary> 入院日の判定（科歴終了日の翌日） </summary>
        ENV_00187 = 187

        ''' <summary> 保存年数 </summary>
        ENV_00188 = 188

        ''' <summary> 患者番号の表示 </summary>
        ENV_00189 = 189

        ''' <summary> キーワードモード </summary>
        ENV_00190 = 190

        ''' <summary> サマリの返却基準日 </summary>
        ENV_00191 = 191

        ''' <summary> 診療録の返却基準日 </summary>
        ENV_00192 = 192

        ''' <summary> 返却期限日数 </summary>
        ENV_00193 = 193

        ''' <summary> 医療費取込ファイルの保持世代数 </summary>
        ENV_00194 = 194

        ''' <summary> 診療録のスキャン </summary>
        ENV_00195 = 195

        ''' <summary> サマリのスキャン </summary>
        ENV_00196 = 196

        ''' <summary> SKTマスタの検索（2:検索する） </summary>
        ENV_00197 = 197

        ''' <summary> 手術マスタの検索（2:検索する） </summary>
        ENV_00198 = 198

        ''' <summary> サマリ作成者区分 </summary>
        ENV_00199 = 199

        ''' <summary> サマリ歴テーブルの使用 </summary>
        ENV_00200 = 200

        ''' <summary> 冊の親の表示名 </summary>
        ENV_00201 = 201

        ''' <summary> 冊の子の表示名 </summary>
        ENV_00202 = 202

        ''' <summary> 出血量・輸血量の単位 </summary>
        ENV_00203 = 203

        ''' <summary> 在科日数の記録方法 </summary>
        ENV_00204 = 204

        ''' <summary> 連携取込先（患者データ BT4KJ.CSV） </summary>
        ENV_00205 = 205

        ''' <summary> 連携取込先（入退院歴 BT4KJNY1.CSV） </summary>
        ENV_00206 = 206

        ''' <summary> 連携取込先（入退院歴 BT4KJNY2.CSV） </summary>
        ENV_00207 = 207

        ''' <summary> 連携取込先（病名 BT4BM.CSV） </summary>
        ENV_00208 = 208

        ''' <summary> 連携取込先（手術・処置・検査 BT4SJKT.CSV） </summary>
        ENV_00209 = 209

        ''' <summary> 連携取込先（BT4HSK.CSV） </summary>
        ENV_00210 = 210

        ''' <summary> 連携取込先（BT4ICU.CSV） </summary>
        ENV_00211 = 211

        ''' <summary> 連携取込先（BT4BB.CSV） </summary>
        ENV_00212 = 212

        ''' <summary> 連携取込先（医療費 BT4HIYO.CSV） </summary>
        ENV_00213 = 213

    End Enum

End Class
