''' <summary>
''' Shows a text summary of data source, database, trial days, log settings, repair flag and
''' licensee in a dialog. Callers push values through the set methods before the form loads, because
''' dlgInfo_Load formats them once into TextBox1, and the OK button closes the dialog with
''' DialogResult.OK.
''' </summary>
Public Class dlgInfo

    '情報保持コンテナ
    Dim _DS As String = Nothing         'データソース
    Dim _DB As String = Nothing         'データベース
    ''' <summary>
    ''' -1 means no trial period; only a value of 0 or more adds the trial line.
    ''' </summary>
    Dim _tryDay As Integer = -1         '試用期間
    Dim _logDir As String               'ログファイルディレクトリ
    Dim _log2FileDay As Integer         'ログファイルに出力する日数
    ''' <summary>
    ''' Index into the ERR/NRM/DBG labels; if never set it stays 0 and shows ERR.
    ''' </summary>
    Dim _logMode As Integer
    Dim _repair As Boolean              '潜在エラー発生時修復処理
    Dim _flicstring As String = Nothing '代理店

    'データソースデータベースのセット
    Public Sub setDBInfo(ByVal ds As String, ByVal db As String)
        _DS = ds
        _DB = db
    End Sub

    '試用期間のセット
    Public Sub setTryDay(ByVal day As Integer)
        _tryDay = day
    End Sub

    'ログファイル情報のセット
    Public Sub setLogInfo(ByVal dir As String, ByVal day As Integer, ByVal mode As Integer)
        _logDir = dir
        _log2FileDay = day
        _logMode = mode
    End Sub

    '潜在エラー発生時の処理
    Public Sub setRepairUp(ByVal rep As Boolean)
        _repair = rep
    End Sub

    '代理店のセット
    Public Sub setLicStr(ByVal str As String)
        _flicstring = str
    End Sub

    'OKボタンが押されたときの処理
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    '起動時
    Private Sub dlgInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim logstrings() As String = {"ERR", "NRM", "DBG"}

        ' A string field never set is Nothing, and & treats Nothing as an empty string, so its
        ' brackets simply show empty.
        TextBox1.Text = "データソース=[" & _DS & "]" & vbCrLf
        TextBox1.Text &= "DB=[" & _DB & "]" & vbCrLf & vbCrLf

        If _tryDay >= 0 Then
            TextBox1.Text &= "試用過日=[" & _tryDay & "]" & vbCrLf & vbCrLf
        End If

        TextBox1.Text &= "ログファイル出力ディレクトリ=[" & _logDir & "]" & vbCrLf
        TextBox1.Text &= "ログファイル移行日=[" & _log2FileDay & "]" & vbCrLf
        ' A _logMode outside 0 to 2 throws IndexOutOfRangeException here, so setLogInfo must be
        ' given 0, 1 or 2.
        TextBox1.Text &= "ログモード=[" & logstrings(_logMode) & "]" & vbCrLf & vbCrLf

        ' & turns the Boolean into the text True or False.
        TextBox1.Text &= "異常終了時の改修処理=[" & _repair & "]"

        TextBox1.Text &= vbCrLf & vbCrLf & "ライセンス先=[" & _flicstring & "]"

    End Sub
End Class
