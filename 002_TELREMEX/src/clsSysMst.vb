' Holds process-wide shared state for the application: the logged-in user, a pluggable log
' delegate, the SQL command timeout, template and temp folder paths, message lookup and display,
' and two shared DataTables each paired with a load status. All of clsSysMst is Shared, so every
' caller sees one copy. Some calls must come first: setLogPtr before logEx can write anything,
' msgHash must be filled before showMsgEx, and setLoginUser takes effect once until initLoginUser
' clears it. clsVersion holds a four-part version number, built from an assembly Version or a
' database version record, and can format and compare it.
Option Explicit On

Imports System.Data
Imports System.Data.SqlClient

Imports System.Resources.ResXResourceSet

''' <summary>
''' システムマスタ情報
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class clsSysMst

    '
    ' Global Types
    '
    '参照設計書：類型２４－６１　他メニュー排他
    '               （ＳＥＬＥＣＴに”　WITH(UPDLOCK,ROWLOCK,NOWAIT) ”を追加し、
    '                 行ロックとする。）
    Public Const forUpdate As String = " WITH(UPDLOCK,ROWLOCK,NOWAIT) "

    '''<summary>
    ''' ログレベル
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum logLevel As Integer
        ''' <summary>
        ''' Values are ERR = 0, NRM = 1 and DBG = 2; logEx passes one as the first argument to the
        ''' log delegate.
        ''' </summary>
        ERR
        NRM
        DBG
    End Enum

    '''<summary>
    ''' SQLエラーコード
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum sqlErrCode As Integer
        ''' <summary>
        ''' These are SQL Server error numbers. 1222 is raised at once when a select using the
        ''' forUpdate hint (NOWAIT) meets a row that is already locked. 2627 is a unique key
        ''' violation, and 1205 means the statement was chosen as the deadlock victim.
        ''' </summary>
        KeyDuplicate = 2627     '一意索引違反
        RowLock = 1222          '行ロック
        DeadLock = 1205         'デッドロック
    End Enum

    '''<summary>
    ''' テンプレートフォルダ名
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_TemplatePath
        ''' <summary>
        ''' Each value is used directly as an index into TemplatePathNm, whose slot 0 is empty, so
        ''' only 1 to 4 give a real folder name.
        ''' </summary>
        LMN_1 = 1
        LMN_2 = 2
        LMN_3 = 3
        LMN_4 = 4
    End Enum

    '''<summary>
    ''' 非同期処理状況
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_AsyncStatus As Integer
        ''' <summary>
        ''' Enum_None is 0, Enum_Executing is 1 and Enum_Completed is explicitly 9.
        ''' </summary>
        Enum_None
        Enum_Executing
        Enum_Completed = &H9
    End Enum

    '''<summary>
    ''' メッセージコード
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum msgX As Integer
        ''' <summary>
        ''' Values run from 1 to 7 and line up with the indexes of msgXstr, where slot 0 is an empty
        ''' string, so msgXstr(msgX.errDBConnect) is the second text.
        ''' </summary>
        errUrl = 1
        errDBConnect
        errMutex
        errMenuStart
        errMenuEnd
        errLevelUp
        errVersionUnder
    End Enum
    Friend Shared nameHash As Hashtable = Nothing
    '
    ' Global Variables
    '
    Public Structure stCtlName
        Public Name As String
        Public Text As String
    End Structure
    ''' <summary>
    ''' Stays Nothing until setLogPtr is called; while it is Nothing, logEx does nothing.
    ''' </summary>
    Private Shared logPtr As [Delegate] = Nothing
    ''' <summary>
    ''' Besides holding the ID, a non-Nothing value here marks a user as set, which blocks further
    ''' setLoginUser calls.
    ''' </summary>
    Private Shared id As String = Nothing          'ログイン中ユーザID
    Private Shared userName As String = Nothing       'ログイン中ユーザ名
    ''' <summary>
    ''' A string of one-character flags read by position through getUseFlg.
    ''' </summary>
    Private Shared useFlg As String = Nothing      '使用フラグ
    Private Shared oldDate As DateTime             '前回ログイン日時
    Private Shared nowDate As DateTime             '今回ログイン日時
    Private Shared URL As String = Nothing         'データベース接続文字列
    Friend Shared msgErr As String = Nothing
    ''' <summary>
    ''' Each table has a status field beside it, so readers can check ICD9CMStatus or ICD10Status
    ''' before using dtICD9CM or dtICD10.
    ''' </summary>
    Private Shared _ICD9CMStatus As Enum_AsyncStatus = Enum_AsyncStatus.Enum_None
    Private Shared _dtICD9CM As DataTable = Nothing
    Private Shared _ICD10Status As Enum_AsyncStatus = Enum_AsyncStatus.Enum_None
    Private Shared _dtICD10 As DataTable = Nothing

    '''<summary>
    ''' メッセージ
    ''' </summary>
    ''' <remarks></remarks>
    Friend Shared msgHash As Hashtable = Nothing
    ''' <summary>
    ''' Indexed by msgX values; the leading empty string keeps index 1 aligned with errUrl.
    ''' </summary>
    Friend Shared msgXstr() As String = {"", _
                                         "DB接続値が初期値ファイルにありません", _
                                         "DB接続に失敗しています", _
                                         "アプリケーションは多重起動できません", _
                                         "メインメニュー表示中にエラーが発生しました。", _
                                         "メインメニュー終了中にエラーが発生しました。", _
                                         "データベースのバージョンと異なります。レベルアップツールを起動してください。", _
                                         "データベースのバージョンと異なります。病歴大将をレベルアップしてください。"}

    Private Shared svStartupPath As String = Nothing    'Startupフォルダー
    ''' <summary>
    ''' Kept as the raw string; getSTimeOut converts it on every call.
    ''' </summary>
    Private Shared strSTimeOut As String = Nothing      'sqlCmd.CommandTimeout
    Private Shared _logMode As Integer = 1              'logMode

    Public Shared ctlConfigData As datConfig    'XcmConfig.xmlのデータ
    Public Shared ctlEnvData As datEnv          'XcmEnv.xmlのデータ

    Public Shared haIcon As Hashtable = Nothing

    ''' <summary>
    ''' Folder names below the customize template folder, indexed by Enum_TemplatePath; index 0 is
    ''' unused.
    ''' </summary>
    Private Shared TemplatePathNm() As String = _
        {"", _
         "基本情報", _
         "管理物情報", _
         "貸出情報", _
         "４"}

    Public Shared Property logMode() As Integer
        Get
            Return _logMode
        End Get
        Set(ByVal logModeValue As Integer)
            _logMode = logModeValue
        End Set
    End Property

    Public Shared Property ICD10Status() As Enum_AsyncStatus
        Get
            Return _ICD10Status
        End Get
        Set(ByVal value As Enum_AsyncStatus)
            _ICD10Status = value
        End Set
    End Property

    Public Shared Property dtICD10() As DataTable
        Get
            Return _dtICD10
        End Get
        Set(ByVal value As DataTable)
            _dtICD10 = value
        End Set
    End Property

    Public Shared Property ICD9CMStatus() As Enum_AsyncStatus
        Get
            Return _ICD9CMStatus
        End Get
        Set(ByVal value As Enum_AsyncStatus)
            _ICD9CMStatus = value
        End Set
    End Property

    Public Shared Property dtICD9CM() As DataTable
        Get
            Return _dtICD9CM
        End Get
        Set(ByVal value As DataTable)
            _dtICD9CM = value
        End Set
    End Property

    Public Shared Function getMsgErr() As String
        Return msgErr
    End Function

    Public Shared Function getLoginId() As String
        Return id
    End Function

    Public Shared Function getLoginName() As String
        Return userName
    End Function

    '
    ' Shared Functions
    '
    Public Shared Function getUseFlg(ByVal idx As Integer) As String
        ' Returns one character at position idx. For example, with useFlg "101", idx 1 gives "0",
        ' while idx 3, a negative idx or an unset useFlg gives Nothing.
        If idx >= 0 AndAlso Not useFlg Is Nothing AndAlso useFlg.Length > idx Then
            Return useFlg.Substring(idx, 1)
        End If
        Return Nothing
    End Function

    Public Shared Function getLoginOldDate() As DateTime
        Return oldDate
    End Function

    Public Shared Function getLoginNowDate() As DateTime
        Return nowDate
    End Function

    '''<summary>
    ''' ログインユーザを設定する（一度しか設定できない）
    ''' </summary>
    ''' <param name="loginId">ID</param>
    ''' <param name="loginName">名前</param>
    ''' <param name="loginUseFlg">使用フラグ</param>
    ''' <param name="loginOldDate">前回ログイン</param>
    ''' <param name="loginNowDate">今回ログイン</param>
    ''' <remarks></remarks>
    Public Shared Sub setLoginUser( _
              ByVal loginId As String _
            , ByVal loginName As String _
            , ByVal loginUseFlg As String _
            , ByVal loginOldDate As DateTime _
            , ByVal loginNowDate As DateTime)

        ' Only the first call after start-up or after initLoginUser stores anything. A call
        ' passing a Nothing loginId leaves id unset, so a later call can still succeed.
        If id Is Nothing Then
            id = loginId
            userName = loginName
            useFlg = loginUseFlg
            oldDate = loginOldDate
            nowDate = loginNowDate
        End If
    End Sub
    Public Shared Sub initLoginUser()
        ' The two dates are not cleared here; they keep their old values until the next
        ' setLoginUser overwrites them.
        id = Nothing
        userName = Nothing
        useFlg = Nothing
    End Sub

    Public Shared Sub logEx(ByVal level As logLevel, ByVal gID As String, ByVal fID As String, ByVal pos As String, ByVal gName As String, ByVal fName As String, ByVal str As String)
        ' DynamicInvoke passes the seven values in this order, so the delegate given to setLogPtr
        ' must take exactly these parameters with matching types, or the call throws.
        If logPtr IsNot Nothing Then
            logPtr.DynamicInvoke(level, gID, fID, pos, gName, fName, str)
        End If
    End Sub

    Public Shared Sub setLogPtr(ByVal ptr As [Delegate])
        logPtr = ptr
    End Sub


    Public Shared Sub setSTimeOut(ByVal sto As String)
        strSTimeOut = sto
    End Sub
    Public Shared Function getSTimeOut() As Integer
        Dim sTimeOut As Integer = -1
        Try
            ' Integer.Parse throws both for an unset (Nothing) value and for non-numeric text;
            ' either case falls to -1. For example, "30" gives 30 and "abc" gives -1.
            sTimeOut = Integer.Parse(strSTimeOut)
        Catch ex As Exception
            sTimeOut = -1
        End Try
        Return sTimeOut
    End Function


    Public Shared Function getTemplatePath() As String
        Dim templatePath As String = Nothing
        Dim parentPath As String = Nothing
        Try
            ' With no TemplateDir configured, the folder sits beside the startup folder. For
            ' example, a startup path C:\App\bin gives C:\App joined with CST_TEMPLATE_FDR_NM.
            If String.IsNullOrEmpty(ctlConfigData.TemplateDir) Then
                parentPath = My.Computer.FileSystem.GetParentPath(Application.StartupPath)
                templatePath = My.Computer.FileSystem.CombinePath(parentPath, clsConst.CST_TEMPLATE_FDR_NM)
            Else
                templatePath = ctlConfigData.TemplateDir
            End If
            Return templatePath
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Shared Function getCustomizeTemplatePath() As String
        Dim templatePath As String = Nothing
        Try
            templatePath = getTemplatePath()
            ' Always nested under whatever getTemplatePath returns, so a configured TemplateDir
            ' moves this folder too.
            Return My.Computer.FileSystem.CombinePath(templatePath, clsConst.CST_CUSTOMIZE_TEMPLATE_FDR_NM)
        Catch ex As Exception
            Throw
        End Try
    End Function


    Public Shared Function getCustomizeKjTemplatePath() As String
        Dim templatePath As String = Nothing
        Try
            templatePath = getTemplatePath()
            ' Same rule as getCustomizeTemplatePath, with a different subfolder constant.
            Return My.Computer.FileSystem.CombinePath(templatePath, clsConst.CST_CUSTOMIZEKJ_TEMPLATE_FDR_NM)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Shared Function getIndividualTemplatePath(ByVal pNo As Enum_TemplatePath) As String
        Dim customizeTemplatePath As String = Nothing
        Dim TemplatePath As String = Nothing
        Try
            customizeTemplatePath = getCustomizeTemplatePath()
            ' A pNo outside 0 to 4 raises an index error, which the Catch rethrows.
            TemplatePath = TemplatePathNm(pNo)
            Return My.Computer.FileSystem.CombinePath(customizeTemplatePath, TemplatePath)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Shared Function getTempPath() As String
        Dim tempPath As String = Nothing
        Dim parentPath As String = Nothing
        Try
            ' Follows the same fallback as getTemplatePath: use the configured TempDir, otherwise
            ' the parent of the startup folder plus CST_TEMP_FDR_NM.
            If String.IsNullOrEmpty(ctlConfigData.TempDir) Then
                parentPath = My.Computer.FileSystem.GetParentPath(Application.StartupPath)
                tempPath = My.Computer.FileSystem.CombinePath(parentPath, clsConst.CST_TEMP_FDR_NM)
            Else
                tempPath = ctlConfigData.TempDir
            End If
            Return tempPath
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Shared Sub showMsgEx(ByVal errNo As String, ByVal ParamArray prm() As String)
        Try
            ' the screen that held the keys takes them back (under Mono without a window manager a closed message box leaves them with no window)
            Dim frm As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.ContainsFocus)
            MessageBox.Show(getMessage(errNo, prm), "メッセージ")
            ' frm is Nothing when no open form had focus before the box was shown.
            frmBase.takeKeys(frm)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Shared Function getMessage(ByVal errNo As String, ByVal ParamArray prm() As String) As String
        Dim retStr As String = Nothing
        Dim prv As String = Nothing
        Dim msg As String = Nothing
        Dim prmX As String = Nothing
        Dim cnt As Integer = 0
        Dim prmLen As Integer = 0
        Try
            prmX = Nothing
            prmLen = prm.Length
            ' msgHash must already be filled; an unknown code still produces text, the "no
            ' message" wording followed by the code.
            If msgHash.ContainsKey(errNo) Then
                'bin\ のメッセージファイルから取り出す場合 （原則こちらの方式にする）
                msg = msgHash.Item(errNo)
                prv = msg
                ' Placeholders %0%, %1%, and so on are filled in order. The loop stops at the
                ' first placeholder missing from the text or the first Nothing parameter, so later
                ' parameters are then ignored.
                For cnt = 0 To prmLen - 1
                    If msg.IndexOf("%" & cnt & "%") >= 0 AndAlso Not prm(cnt) Is Nothing Then
                        prv = msg.Replace("%" & cnt & "%", prm(cnt))
                        msg = prv
                    Else
                        Exit For
                    End If
                Next
            Else
                prv = "メッセージはありません"
            End If
            ' The last parameter is also appended after a blank line, even if it already filled a
            ' placeholder.
            If prmLen > 0 AndAlso Not prm(prmLen - 1) Is Nothing Then
                prmX = prm(prmLen - 1)
            End If

            ' For example, text "File %0% missing" with code "E1" and prm {"a.txt"} gives "File
            ' a.txt missing (E1)", then two line breaks, then "a.txt".
            retStr = prv & " (" & errNo & ")"
            If Not prmX Is Nothing Then
                retStr &= vbCrLf & vbCrLf & prmX
            End If

        Catch ex As Exception
            Throw
        End Try
        Return retStr
    End Function

End Class

''' <summary>
''' All four parts default to 0, so a version built from Nothing reads as 0.0.0.0.
''' </summary>
Public Class clsVersion

    '''*****************************************************************************
    ''' <概 要> バージョン管理クラス
    ''' 
    Private Const CST_VERSION_TOSTRING As String = "{0:0}.{1:0}.{2:0}.{3:0}"
    ''' <summary>
    ''' Pads major and minor to two digits, so 1 and 0 give "V01L00"; numbers of three digits or
    ''' more are printed in full.
    ''' </summary>
    Private Const CST_VERSION_DISPLAY As String = "V{0:00}L{1:00}"
    Sub New()
    End Sub

    Sub New(ByVal AssemblyVersionValue As Version)
        MyClass.new()
        If AssemblyVersionValue IsNot Nothing Then
            With AssemblyVersionValue
                Major = .Major
                Minor = .Minor
                Build = .Build
                Revision = .Revision
            End With
        End If
    End Sub

    ''' <summary>
    ''' Maps the four fields of the database version record onto Major, Minor, Build and Revision in
    ''' that order.
    ''' </summary>
    Sub New(ByVal dbVersion As datVersion)
        MyClass.new()
        If dbVersion IsNot Nothing Then
            With dbVersion
                Major = .MEG_VER
                Minor = .MIN_VER
                Build = .BLD_VER
                Revision = .REV_VER
            End With
        End If
    End Sub

    Public ReadOnly Property Version() As Version
        Get
            ' A new System.Version is created on each read from the current four values.
            Return New Version(Major, Minor, Build, Revision)
        End Get
    End Property

    ' Major
    Public Property Major() As Integer
    ' Minor
    Public Property Minor() As Integer
    ' Build
    Public Property Build() As Integer
    ' Revision
    Public Property Revision() As Integer

    '''*****************************************************************************
    ''' <機 能> メジャーバージョンとマイナーバージョンの文字列を取得する
    '''
    ''' <備 考> '00
    ''' </備 考>
    '''*****************************************************************************
    Public Overrides Function ToString() As String
        Try
            Return _
                String.Format(CST_VERSION_TOSTRING, Major, Minor, Build, Revision)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    '''*****************************************************************************
    ''' <機 能> メジャーバージョンとマイナーバージョンの文字列を取得する
    '''
    ''' <備 考> 'V01L00
    ''' </備 考>
    '''*****************************************************************************
    Public Function VersionString() As String
        Dim Ret As String = Nothing
        Try
            'V01L00
            Ret = _
                String.Format(CST_VERSION_DISPLAY, Major, Minor)

            ' The result always has a suffix. A Build below 1 adds two spaces, so the string keeps
            ' the same width as a one-letter suffix.
            If Build < 1 Then
                'V01L00 (空白2文字)  デフォルト表示時に、ビルド数を省略した表示
                Return Ret & "  "
            Else
                ' Chr(Build + 96) turns 1 to 26 into "a" to "z". For example, 1.0 build 3 gives
                ' "V01L00 c", while build 30 gives "V01L00 30".
                If Build <= 26 Then
                    'V01L00 [ビルド数を1-26で表示する]
                    Return Ret & " " & Chr(Build + 96)
                Else
                    'V01L00 [一桁表示に対応する]
                    Return Ret & " " & Build.ToString("00")
                End If
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function CompareTo(ByVal obj As Object) As Integer
        ' Without the detailed flag, only Major and Minor are compared.
        Return CompareTo(obj, False)
    End Function

    Public Function CompareTo(ByVal obj As Object, ByVal bDetailed As Boolean) As Integer
        'メジャー，マイナーが同じ場合には0（定数）を返す
        '異なる場合は，大小比較結果を返す

        Dim bSame As Boolean = False
        ' bSame stays False throughout, so each test is true when its parts differ. If the Major
        ' values differ, their comparison is returned. Otherwise, in non-detailed mode, the second
        ' test is always true and the Minor comparison is returned. For example, 1.2.x.x against
        ' 1.3.x.x gives -1 whatever the build numbers are.
        If (bSame = (Me.Major.CompareTo(DirectCast(obj, clsVersion).Major) = 0)) Then
            Return Me.Major.CompareTo(DirectCast(obj, clsVersion).Major)
        ElseIf (bSame = (bDetailed AndAlso Me.Minor.CompareTo(DirectCast(obj, clsVersion).Minor) = 0)) Then
            ' In detailed mode this branch is reached only when the Minor values differ.
            Return Me.Minor.CompareTo(DirectCast(obj, clsVersion).Minor)
        ElseIf (bSame = (Me.Build.CompareTo(DirectCast(obj, clsVersion).Build) = 0)) Then
            ' Reached only in detailed mode with equal Major and Minor; a differing Build decides
            ' the result here.
            Return Me.Build.CompareTo(DirectCast(obj, clsVersion).Build)
        Else
            ' Reached only when Major, Minor and Build are all equal in detailed mode; Revision
            ' then decides, and 0 means the versions are identical.
            Return Me.Revision.CompareTo(DirectCast(obj, clsVersion).Revision)
        End If
    End Function

End Class
