' Starts Microsoft Access through COM automation so the WinForms host can show forms stored in
' compiled Access database files. One method opens a maintenance or statistics form chosen by code
' from a lookup table; the other opens a fixed startup form in a separately configured database.
' Each open creates an Access.Application, checks that the database file exists, opens it with a
' password and silences warnings. It then brings the Access window to the foreground by briefly
' attaching thread input to the host window's thread, and opens a form with a comma-separated
' argument string. On any exception Access is quit without saving and the exception is rethrown.
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports TELREMEX

''' <summary>
''' Instances hold per-caller state: the last foreground window handle and Static thread
''' identifiers. A fresh instance starts with IntPtr.Zero as the recorded handle, so its first open
''' performs the foreground switch unless no window is in front.
''' </summary>
Public Class clsAccessForm

#Region "エラーコード定数宣言"
    Const SW_RESTORE As Integer = 9
#End Region

#Region "入院台帳Accessフォーム一覧"
    ''' <summary>
    ''' Each member value is the row index into AccessFormName that OpenAccessForm receives as
    ''' pFormCD. Rows 0, 1, 26 and 76 exist in the table but have no member here, so they can only
    ''' be opened by passing the integer directly.
    ''' </summary>
    Public Enum Enum_AccessForm
        F_DISEASE = 2                                               '病名マスタ保守
        F_OPE_NM = 3                                                '手術名マスタ保守
        F_NATIONALITY = 4                                           '国籍名マスタ保守
        F_SMOKING_CHK = 5                                           '煙草区分マスタ保守
        F_DECEASE_DIV_NM = 6                                        '死亡区分マスタ保守
        F_POSTPERATIVE_DECEASE_DIV = 7                              '術後死亡区分マスタ保守
        F_DECEASE_LCT = 8												'死亡場所マスタ保守
        F_ADDRESS = 9                                               '住所マスタ保守
        F_AREA = 10													'診療圏マスタ保守
        F_DEPT = 11                                                 '診療科マスタ保守
        F_WARD = 12                                                 '病棟マスタ保守
        F_HSP_AIM = 13                                              '入院目的マスタ保守
        F_HSP_FORM = 14                                             '入院形態マスタ保守
        F_PLAN_EMERGENCY = 15                                       '予定緊急マスタ保守
        F_HSP_CHANNEL = 16                                          '入院経路マスタ保守
        F_DISCHARGE_CHANNEL = 17                                    '退院経路マスタ保守
        F_DISCHARGE_OUTCOME = 18                                    '退院転帰マスタ保守
        F_DOCTOR_DIV = 19                                           '医師区分マスタ保守
        F_INFECTION = 20                                            '感染症マスタ保守
        F_ALLERGY = 21                                              'アレルギーマスタ保守
        F_JOB = 22                                                  '職業マスタ保守
        F_INSURANCE = 23                                            '保険マスタ保守
        F_RELATIONSHIP = 24                                         '続柄マスタ保守
        F_LIVE_TOGETHER_STATE = 25                                  '同居状況マスタ保守
        F_OTHER_DEPT = 27                                           '他科受診可能な医療機関(対診科マスタ)
        F_CNR_REG_STATUS = 28                                       'がん登録状況マスタ保守
        F_REG_STATUS = 29                                           '登録状況マスタ保守
        F_HSP_ITM = 30                                              '入退院項目マスタ保守
        F_HSP_ITM_CNT = 31                                          '入退院項目内容マスタ保守
        F_EXTRACT_ITM_SET = 32                                      '補足項目抽出設定マスタ保守
        F_DISEASE_DIV = 33                                          '病名区分マスタ保守
        F_DISEASE_OUTCOME = 34                                      '病名転帰マスタ保守
        F_DISEASE_FORM = 35                                         '組織形態マスタ保守
        F_OPE_DIV = 36                                              '手術区分マスタ保守
        F_ANESTHESIA_GRP = 37                                       '麻酔分類マスタ保守
        F_OPE_CNT = 38                                              '手術回数マスタ保守
        F_OPE_ASSIST_DIV = 39                                       '手術補助区分１マスタ保守
        F_OPE_PLAN_EMERGENCY = 40                                   '手術予定緊急マスタ保守
        F_OPE_DOCTOR_DIV = 41                                       '手術担当医マスタ保守
        F_ANESTHESIA = 42                                           '麻酔マスタ保守
        F_OPE_PART_CNT = 43                                         '手術側数マスタ保守
        F_OPE_ASSIST_DIV2 = 44                                      '手術補助区分２マスタ保守
        F_INSPECT_DIV = 45                                          '検査区分マスタ保守
        F_INSPECT_ASSIST_DIV = 46                                   '検査補助区分マスタ保守
        F_CARE_DISPOSAL_DIV = 47                                    '治療処置区分マスタ保守
        F_CARE_DISPOSAL_ASSIST_DIV = 48                             '治療処置補助区分マスタ保守
        F_PATH = 49                                                 'パスマスタ保守
        F_VARIANCE_TYPE = 50                                        'バリアンス種類マスタ保守
        F_VARIANCE_CHK = 51                                         'バリアンス有無マスタ保守
        F_VARIANCE_REASON = 52                                      'バリアンス理由マスタ保守
        F_CAESAREAN_OPERATION = 53                                  '帝王切開マスタ保守
        F_CB_DIV_ITM = 54                                           '分娩区分項目マスタ保守
        F_CB_DIV_CNT = 55                                           '分娩区分内容マスタ保守
        F_CB_CHK_ITM = 56                                           '分娩チェック項目マスタ保守
        F_CB_ABORTION_LCT = 57                                      '分娩死産場所マスタ保守
        F_EMERGENCY_OUTMETHOD = 58                                  '救急救命出法マスタ保守
        F_EMERGENCY_INMETHOD = 59                                   '救急救命入法マスタ保守
        F_EMERGENCY_SEVERE_DIV = 60                                 '救急救命重症区分マスタ保守
        F_MED_COST_ITM = 61                                         '医療費項目マスタ保守
        F_ASSIST_TAB = 62                                           '補足項目タブ名マスタ保守
        F_ASSIST1_ITM = 63                                          '補足項目１マスタ保守
        F_ASSIST2_ITM = 64                                          '補足項目２項目マスタ保守
        F_ASSIST2_CONT = 65                                         '補足項目２内容マスタ保守
        F_LENDITEM = 66                                             '貸出物マスタ保守
        F_LENDITEM_MNGSTATUS = 67                                   '貸出物管理状況マスタ保守
        F_LENDITEM_KEEPLCT = 68                                     '貸出物保管場所マスタ保守
        F_LENDITEM_ARG_STATUS = 69                                  'カルテ整理状況マスタ保守　⇒　貸出物整理状況マスタ保守 2010.06.02
        F_LENDAIM = 70                                              '貸出目的マスタ保守
        F_LENDITEM_LCT = 71                                         '貸出物所在場所マスタ保守
        F_INSPECT_TAB = 72                                          '監査項目タブマスタ保守
        F_INSPECT = 73                                              '監査項目マスタ保守
        F_STATISTICS_AXIS_DIV = 74                                  '統計軸区分パターンマスタ保守
        F_SEARCH_CND = 75                                           '検索処理条件登録
        F_CNR_INSPECT_ITM_SET = 77                                  'がん登録検査項目抽出設定マスタ保守
        F_CNR_CARE_ITM_SET = 78                                     'がん登録治療項目抽出設定マスタ保守
        F_CNR_EXTRACT_ITM_SET = 79                                  'がん登録補足項目抽出設定マスタ保守
        F_IMP_DISEASE = 80                                          '連携病名コードマスタ保守
        F_DPC2006 = 81                                              'DPC項目補足設定マスタ保守
        F_DPC2008 = 82                                              'DPC2008項目補足設定マスタ保守
        F_DPC2010 = 83                                              'DPC2010項目補足設定マスタ保守
        F_TOKE = 84                                                 '統計表期間設定
        F_TOKE_AFTER_SEARCH = 85                                    '統計表期間設定検索
        F_TOKE_AFTER_SEARCH_DISEASE = 86                            '統計表期間設定検索病名
        F_TOKE_AFTER_SEARCH_OPE = 87                                '統計表期間設定検索手術
        F_DPC2012 = 88                                              'DPC2012項目補足設定マスタ保守 for V4
        F_DPC2014 = 89                                              'DPC2014項目補足設定マスタ保守 for V4.5
    End Enum
#End Region

#Region "フォームのName、MDEファイル"
    ''' <summary>
    ''' Each row is {index, Access form name, database file name}. The first column equals the row
    ''' position, so pFormCD addresses a row directly, and only columns 1 and 2 are read. Rows 84 to
    ''' 87 point at a different file from the rest. A pFormCD outside 0 to 89 throws
    ''' IndexOutOfRangeException inside OpenAccessForm's Try.
    ''' </summary>
    Private AccessFormName(,) As String = { _
                     { _
                        0, "F_職員マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        1, "F_使用者マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        2, "F_病名マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        3, "F_手術名マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        4, "F_国籍マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        5, "F_煙草区分マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        6, "F_死亡区分マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        7, "F_術後死亡区分マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        8, "F_死亡場所マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        9, "F_住所マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        10, "F_診療圏マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        11, "F_診療科マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        12, "F_病棟マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        13, "F_入院目的マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        14, "F_入院形態マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        15, "F_予定緊急マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        16, "F_開始経路マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        17, "F_終了経路マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        18, "F_終了転帰マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        19, "F_医師区分マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        20, "F_感染症マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        21, "F_アレルギーマスタ保守", "BT4MENTE.mde"}, _
                    { _
                        22, "F_職業マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        23, "F_保険マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        24, "F_続柄マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        25, "F_同居状況マスタ保守", "BT4MENTE.mde"}, _
                    { _
                    26, "F_医療機関マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        27, "F_対診科マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        28, "F_がん登録状況マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        29, "F_登録状況マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        30, "F_入退院項目マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        31, "F_入退院項目内容マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        32, "F_補足項目抽出設定マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        33, "F_病名区分マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        34, "F_病名転帰マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        35, "F_組織形態マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        36, "F_手術区分マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        37, "F_麻酔分類マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        38, "F_手術回数マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        39, "F_手術補助区分１マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        40, "F_手術予定緊急マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        41, "F_手術担当医区分マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        42, "F_麻酔マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        43, "F_手術側数マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        44, "F_手術補助区分２マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        45, "F_検査区分マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        46, "F_検査補助区分マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        47, "F_治療処置区分マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        48, "F_治療処置補助区分マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        49, "F_パスマスタ保守", "BT4MENTE.mde"}, _
                    { _
                        50, "F_バリアンス種類マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        51, "F_バリアンス有無マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        52, "F_バリアンス理由マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        53, "F_帝王切開マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        54, "F_分娩区分項目マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        55, "F_分娩区分内容マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        56, "F_分娩チェック項目マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        57, "F_分娩死産場所マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        58, "F_救命救急出法マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        59, "F_救命救急入法マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        60, "F_救命救急重症区分マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        61, "F_医療費項目マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        62, "F_補足項目タブ名マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        63, "F_補足項目１項目マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        64, "F_補足項目２項目マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        65, "F_補足項目２内容マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        66, "F_貸出物マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        67, "F_貸出物管理状況マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        68, "F_貸出物保管場所マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        69, "F_カルテ整理状況マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        70, "F_貸出目的マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        71, "F_貸出物所在場所マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        72, "F_監査項目タブマスタ保守", "BT4MENTE.mde"}, _
                    { _
                        73, "F_監査項目マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        74, "F_統計軸区分パターンマスタ保守", "BT4MENTE.mde"}, _
                    { _
                        75, "F_検索処理条件登録", "BT4MENTE.mde"}, _
                    { _
                        76, "F_病院名マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        77, "F_がん登録検査項目抽出設定マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        78, "F_がん登録治療項目抽出設定マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        79, "F_がん登録補足項目抽出設定マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        80, "F_連携病名コードマスタ保守", "BT4MENTE.mde"}, _
                    { _
                        81, "F_DPC項目補足設定マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        82, "F_DPC2008項目補足設定マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        83, "F_DPC2010項目補足設定マスタ保守", "BT4MENTE.mde"}, _
					{ _
                        84, "F_統計表期間設定", "BT4TOKE1.mde"}, _
                    { _
                        85, "F_統計表期間設定検索", "BT4TOKE1.mde"}, _
                    { _
                        86, "F_統計表期間設定検索病名", "BT4TOKE1.mde"}, _
                    { _
                        87, "F_統計表期間設定検索手術", "BT4TOKE1.mde"}, _
                    { _
                        88, "F_DPC2012項目補足設定マスタ保守", "BT4MENTE.mde"}, _
                    { _
                        89, "F_DPC2014項目補足設定マスタ保守", "BT4MENTE.mde"} _
                                          }
#End Region

    ''' <summary>
    ''' Foreground window seen at the last foreground switch. A new switch is attempted only when
    ''' GetForegroundWindow returns a different handle, so repeated opens while the same window
    ''' stays in front do not re-attach thread input.
    ''' </summary>
    Private oldWindowHandle As IntPtr = IntPtr.Zero
    ''' <summary>
    ''' Instance-level array of five elements. OpenAccessForm's parameter of the same name hides it,
    ''' and OpenGanV1OpenForm clears it to Nothing in its Finally block.
    ''' </summary>
    Public strArgs(4) As String

    Public Delegate Sub getHandleDelegate()
    ''' <summary>
    ''' Host form captured by OpenAccessForm for getHandle to read. It is reset to Nothing in that
    ''' method's Finally block, so it is set only while an OpenAccessForm call runs.
    ''' </summary>
    Private pFormName As TELREMEX.frmBase = Nothing

    <DllImport("user32.dll")> _
    Private Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function
    <DllImport("user32.dll")> _
    Private Shared Function GetForegroundWindow() As IntPtr
    End Function
    <DllImport("user32.dll")> _
    Private Shared Function ShowWindowAsync(ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Boolean
    End Function
    <DllImport("user32.dll")> _
    Private Shared Function IsIconic(ByVal hWnd As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' Returns the identifier of the thread that created the window; the process identifier goes to
    ''' the ByRef argument, which both callers pass as a throwaway 0. The variables holding the
    ''' return value therefore carry thread identifiers.
    ''' </summary>
    <DllImport("user32.dll")> _
    Private Shared Function GetWindowThreadProcessId(ByVal hwnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function
    ''' <summary>
    ''' Takes thread identifiers. Attaching the host thread's input to the Access thread lets
    ''' SetForegroundWindow succeed where Windows would otherwise refuse a foreground change
    ''' requested from another thread.
    ''' </summary>
    <DllImport("user32.dll")> _
    Private Shared Function AttachThreadInput(ByVal idAttach As Integer, ByVal idAttachTo As Integer, ByVal fAttach As Boolean) As Boolean
    End Function

#Region "入院台帳Accessフォームを呼び出す"
    ''' <summary>
    ''' Opens the form at row pFormCD of AccessFormName indirectly. It always opens the Access form
    ''' F_Dummy and passes the target form's name inside OpenArgs, together with the user ID, user
    ''' name and up to two extra arguments. After OpenForm returns, Access is quit, so the Access
    ''' session ends within this call.
    ''' </summary>
    Public Sub OpenAccessForm(ByVal pForms As Form, ByVal pFormCD As Integer, ByVal pFormID As String, ByVal pUserID As String, ByVal pUserName As String, Optional ByVal pWindowMode As Integer = Microsoft.Office.Interop.Access.AcWindowMode.acDialog, Optional ByVal strArgs() As String = Nothing)

        Dim MDEfile As String = Nothing
        Dim intcnt As Integer = 0
        Dim DBpath As String = Nothing
        Dim Form As clsCom = Nothing
        Dim access As Microsoft.Office.Interop.Access.Application = Nothing
        Dim FormName As String = "F_Dummy"

        ''最大化が消えるバグの対応 START
        Dim oleWindow As Object
        Dim windowThreadProcessID As Integer
        ''最大化が消えるバグの対応 END


        Try
            ' Stored so getHandle can reach the host form through Invoke in the debugger branch
            ' further down.
            pFormName = pForms

            'データベースフルパスを設定
            Form = New clsCom
            Dim clsid As New Guid("73A4C9C1-D68D-11D0-98BF-00A0C90DC8D9")

            ' Late-bound creation starts a new Access process. Every exit after this point quits
            ' it: the missing-file return, the error path and the normal path after OpenForm.
            access = CreateObject("Access.Application")
            ' The value clsCom.setReportPath returns for the column 2 file name is the path that
            ' is checked for existence and then opened.
            DBpath = Form.setReportPath(AccessFormName(pFormCD, 2))

            ' When the file is absent, the user sees message E0003 and the newly started Access is
            ' shut down without saving. The method then returns normally, so callers cannot tell
            ' this case from a successful open.
            If System.IO.File.Exists(DBpath) = False Then
                TELREMEX.clsSysMst.showMsgEx("E0003", {"MDEファイルが存在しない", "表示", Nothing})
                access.Quit(Microsoft.Office.Interop.Access.AcQuitOption.acQuitSaveNone)
                Exit Sub
            End If

            'データベースを開く
            MDEfile = pUserID & ",-," & pUserName & ",-," & AccessFormName(pFormCD, 1)
            ' OpenArgs are joined with ",-,": user ID, user name and target form name, then
            ' strArgs elements 0 and 1 when strArgs is given, with Nothing written as the text
            ' Null. For example, user "U01", name "NM", pFormCD 2 and strArgs {"A", Nothing} give
            ' "U01,-,NM,-,F_病名マスタ保守,-,A,-,Null". An array shorter than two elements throws here,
            ' and elements after index 1 are ignored.
            If Not strArgs Is Nothing Then
                For intcnt = 0 To 1

                    If strArgs(intcnt) Is Nothing = False Then
                        MDEfile += ",-," & strArgs(intcnt)
                    Else
                        MDEfile += ",-,Null"
                    End If
                Next
            End If

            ' Opens the database non-exclusively with the shared password constant.
            ' SetWarnings(False) on the next line then turns off Access confirmation messages for
            ' this session.
            access.OpenCurrentDatabase(DBpath, False, TELREMEX.clsConst.CST_MDB_PASSWORD)

            access.DoCmd.SetWarnings(False)

            'フォームを開く
            ''最大化が消えるバグの対応 START
            Static BTMainProcessID As Integer = 0

            ' The host window's thread identifier is needed for AttachThreadInput. Under a
            ' debugger, reading Handle from a non-UI thread trips the cross-thread check, so the
            ' read is marshalled to the form's thread through Invoke and getHandle; otherwise
            ' Handle is read directly. The Static variable is reassigned on every call.
            If Debugger.IsAttached Then
                BTMainProcessID = GetWindowThreadProcessId(CType(pFormName.Invoke(New Func(Of IntPtr)(AddressOf getHandle)), IntPtr), 0) 'デバッグ時、Invokeを起さないと、警告でる
            Else
                BTMainProcessID = GetWindowThreadProcessId(pFormName.Handle, 0)
            End If

            oleWindow = GetForegroundWindow()
            ' Only when the foreground window differs from the one recorded last time, this block
            ' attaches the input queues, brings the Access main window forward, and then detaches.
            ' The recorded handle is the window that was in front before the switch, not the
            ' Access window.
            If CType(oleWindow, IntPtr) <> oldWindowHandle Then
                windowThreadProcessID = CInt(GetWindowThreadProcessId(CType(access.hWndAccessApp(), IntPtr), 0))
                AttachThreadInput(BTMainProcessID, windowThreadProcessID, True)
                oldWindowHandle = CType(oleWindow, IntPtr)
                SetForegroundWindow(CType(access.hWndAccessApp(), IntPtr))
                AttachThreadInput(BTMainProcessID, windowThreadProcessID, False)

            End If
            ''最大化が消えるバグの対応 END
            access.Visible = True
            ' The form opened is always F_Dummy, and the real form name travels in MDEfile as
            ' OpenArgs. pWindowMode, which defaults to acDialog, is passed through as the window
            ' mode.
            access.DoCmd.OpenForm(FormName, Microsoft.Office.Interop.Access.AcFormView.acNormal, , , Microsoft.Office.Interop.Access.AcFormOpenDataMode.acFormPropertySettings, pWindowMode, MDEfile)

            ' Runs as soon as OpenForm returns. It saves all objects on the way out and closes the
            ' Access process started above.
            access.Quit(Microsoft.Office.Interop.Access.AcQuitOption.acQuitSaveAll)

        Catch
            ' The Quit has its own Try so that a failure to close Access cannot replace the
            ' original exception. Throw then rethrows that exception with its stack trace intact.
            If access IsNot Nothing Then
                Try
                    access.Quit(Microsoft.Office.Interop.Access.AcQuitOption.acQuitSaveNone)
                Catch
                End Try
            End If
            Throw
        Finally
            ' Clears the locals, the strArgs parameter and the pFormName field, and drops this
            ' method's reference to the Access object.
            MDEfile = Nothing
            intcnt = 0
            DBpath = Nothing
            Form = Nothing
            access = Nothing
            strArgs = Nothing '2011.06.16
            pFormName = Nothing '2011.06.16

        End Try


    End Sub

    ''' <summary>
    ''' Opens the fixed form F_がん起動選択 in a database located from ctlConfigData.BtgDir, passing
    ''' patient number, history number and pChNo as OpenArgs. Unlike OpenAccessForm, it leaves
    ''' Access running, visible and maximized after a successful open. It reads the host thread from
    ''' pForms.Handle directly.
    ''' </summary>
    Public Sub OpenGanV1OpenForm(ByVal pForms As Form, ByVal pUserID As String, ByVal pUserName As String, ByVal pPatinetNo As String, ByVal phistoryNo As String, ByVal pChNo As String, Optional ByVal pWindowMode As Integer = 4)

        Dim MDEfile As String = Nothing
        Dim intcnt As Integer = 0
        Dim DBpath As String = Nothing
        Dim Form As clsCom = Nothing
        Dim access As Microsoft.Office.Interop.Access.Application = Nothing
        Dim FormHandle As Object

        ''最大化が消えるバグの対応 START
        Dim windowThreadProcessID As Integer
        ''最大化が消えるバグの対応 END

        Try

            'データベースフルパスを設定
            Form = New clsCom
            Dim clsid As New Guid("73A4C9C1-D68D-11D0-98BF-00A0C90DC8D9")

            access = CreateObject("Access.Application")
            'データベースフルパスを設定
            DBpath = TELREMEX.clsSysMst.ctlConfigData.BtgDir


            ' BtgDir may be a folder or a full file path. When "BTGTOUROK" is not found past the
            ' first character, the file name is appended, with a backslash added if needed. For
            ' example, "C:\BT" becomes "C:\BT\BTGTOUROK.MDE", while "C:\BT\BTGTOUROK.MDE" is used
            ' unchanged; a value starting with BTGTOUROK (index 0) is also treated as a folder.
            If DBpath.IndexOf("BTGTOUROK") <= 0 Then

                If Right(DBpath, 1) <> "\" Then
                    DBpath = DBpath & "\"
                End If
                DBpath = DBpath & "BTGTOUROK.MDE"
            End If
            ' Same missing-file handling as OpenAccessForm: message E0003, Access quit without
            ' saving, then a normal return.
            If System.IO.File.Exists(DBpath) = False Then
                TELREMEX.clsSysMst.showMsgEx("E0003", {"MDEファイルが存在しない", "表示", Nothing})
                access.Quit(Microsoft.Office.Interop.Access.AcQuitOption.acQuitSaveNone)
                Exit Sub
            End If

            'データベースを開く
            MDEfile = pPatinetNo & "," & phistoryNo & "," & pChNo

            ' OpenArgs here use a plain comma rather than ",-,"; for example, patient "P001",
            ' history "2" and pChNo "3" give "P001,2,3". The database is opened non-exclusively
            ' with a password argument.
            access.OpenCurrentDatabase(DBpath, False, "YOUR_MDB_PASSWORD")

            access.DoCmd.SetWarnings(False)

            'フォームを開く
            ''最大化が消えるバグの対応 START
            Static MainWinProcessId As Integer = GetWindowThreadProcessId(pForms.Handle, 0)

            ' The Static initializer runs only on this instance's first call, so MainWinProcessId
            ' keeps the thread of the first pForms passed, even if later calls pass a form on
            ' another thread. The foreground switch that follows matches OpenAccessForm's.
            FormHandle = GetForegroundWindow()
            If CType(FormHandle, IntPtr) <> oldWindowHandle Then
                windowThreadProcessID = CInt(GetWindowThreadProcessId(CType(access.hWndAccessApp(), IntPtr), 0))
                AttachThreadInput(MainWinProcessId, windowThreadProcessID, True)
                oldWindowHandle = CType(FormHandle, IntPtr)
                SetForegroundWindow(CType(access.hWndAccessApp(), IntPtr))
                AttachThreadInput(MainWinProcessId, windowThreadProcessID, False)
            End If
            ''最大化が消えるバグの対応 END
            access.Visible = True
            ' Maximizes the Access application window. DoCmd.Maximize then maximizes whichever
            ' window is active in Access at that moment, before the form is opened.
            access.DoCmd.RunCommand(Microsoft.Office.Interop.Access.AcCommand.acCmdAppMaximize)
            access.DoCmd.Maximize()

            ' Opened with acWindowNormal, and no Quit follows, so the Access session stays open
            ' for the user after this method returns.
            access.DoCmd.OpenForm("F_がん起動選択", Microsoft.Office.Interop.Access.AcFormView.acNormal, , , Microsoft.Office.Interop.Access.AcFormOpenDataMode.acFormPropertySettings, Microsoft.Office.Interop.Access.AcWindowMode.acWindowNormal, MDEfile)

        Catch
            ' As in OpenAccessForm, a failed open quits Access without saving, ignores errors from
            ' Quit, and rethrows the original exception.
            If access IsNot Nothing Then
                Try
                    access.Quit(Microsoft.Office.Interop.Access.AcQuitOption.acQuitSaveNone)
                Catch
                End Try
            End If
            Throw
        Finally
            MDEfile = Nothing
            intcnt = 0
            DBpath = Nothing
            Form = Nothing
            access = Nothing
            ' Clears the instance field strArgs, since this method has no parameter of that name.
            strArgs = Nothing '2011.06.16
        End Try


    End Sub

#End Region

    ''' <summary>
    ''' フォームのハンドルを取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getHandle() As IntPtr
        ' Runs on the host form's UI thread when OpenAccessForm calls it through Invoke. If
        ' reading Handle throws, the exception is swallowed and the function returns IntPtr.Zero,
        ' its default value.
        Try
            getHandle = pFormName.Handle
        Catch ex As Exception
        End Try
    End Function

#Region "mdeファイルの存在チェック"
    ''' <summary>
    ''' Returns True when Directory.Exists reports pFilePath as an existing directory; otherwise it
    ''' shows message E0003 and returns False. The parameter has no declared type, so it arrives as
    ''' Object.
    ''' </summary>
    Public Function CheckMDEfile(ByVal pFilePath) As Boolean

        Try
            If System.IO.Directory.Exists(pFilePath) = False Then
                TELREMEX.clsSysMst.showMsgEx("E0003", {"MDEファイルが存在しない", "表示"})
                Return False
            End If
            Return True

        Catch
            Throw
        End Try


    End Function
#End Region
End Class
