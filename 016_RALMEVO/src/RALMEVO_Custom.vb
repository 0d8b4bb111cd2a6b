' Bundles per-job screen state and runs one data-linkage job on a worker thread while the calling
' form stays responsive. A form fills a clsThread with the job kind, the input file name or names
' and the source form. For lease jobs it also supplies a clsLendInfo holding that job's controls
' and the management-item grid. The form then calls Execute or ExecuteL, which start runProcThread
' or runProcThreadL on a background thread. That thread picks one worker class by the job enum,
' runs it, and copies the counts from the clsThread the worker returns back onto this instance.
' Execute and ExecuteL return only after the worker ends, so the caller can read the counts
' straight away.
Imports TELREMEX
Imports BRIVIVEL
Imports System.Threading
Imports System.Windows.Forms
''' <summary>
''' Holds references to one lease job's controls and text: the option checkbox, folder button, path
''' box, count labels, print buttons, report objects and the management-item grid. clsThread's
''' New(clsLendInfo) reads dgvMngItem from it to size its per-item arrays.
''' </summary>
Public Class clsLendInfo
    Implements System.IDisposable

    Protected disposedValue As Boolean        '重複する呼び出しを検出するには

    '実行種類[大分類]
    Public ExecTypeL As RALMEVO030F010.Enum_RENKEI_SYORI

    '個別指定チェックボックス
    Public chkControl As TELREMEX.BT_CheckBox

    '参照ボタン用
    Public btnOpenFolder As Windows.Forms.Button

    '入力フォルダ
    Public txtFileName As TELREMEX.BT_TextBox

    '表示ファイル
    Public DefaultFileName As String

    '処理件数
    Public lblAllCount As Label             '全件数
    Public lblNormalCount As Label          '正常件数
    Public lblErrorCount As Label           '異常件数
    Public lblSlightCount As Label          '軽微件数

    Public btnPrint As Windows.Forms.Button         'BT4 帳票印刷ボタン
    Public btnPrintPreview As Windows.Forms.Button  'BT4 帳票プレビューボタン
    Public clsPrint As RALMEVO010R000

    '個別指定の名称変更フォルダに格納されたファイル件数
    Public lblChangeNameCount As System.Windows.Forms.Label

    'BT4 患者氏名変更専用のプレビュー及び印刷ボタン
    Public btnChangeNamePrint As Windows.Forms.Button
    Public btnChangeNamePrintPreview As Windows.Forms.Button
    Public ChangeNameDerimi As RALMEVO010F010.Enum_BASICINFO_CHANGE_DERIMI
    Public clsChangeNamePrint As RALMEVO010R000

    Public strENV_00013 As String   '軽微エラー処理指示

    ''' <summary>
    ''' The grid's row count fixes the length of clsThread's per-item count arrays.
    ''' </summary>
    Public dgvMngItem As BT_DataGridView
    Public strSelected As String        '指定するフォルダ
    Public strMngItem_Nm As String      '管理項目名
    Public strAllCount As String        '全件数
    Public strNormalCount As String     '正常件数
    Public strErrorCount As String      '異常件数
    Public strSlightCount As String     '軽微件数

    Public strPrint As String
    Public strPrintPreview As String

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Only the first call gets past this test, because disposedValue is set true afterwards
        ' either way, so a repeated Dispose does nothing further.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Passing True marks the call as coming from user code rather than a finalizer, and
        ' SuppressFinalize then tells the runtime this instance needs no finalization.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


    ''' <summary>
    ''' クラスの新しいインスタンスを初期化します
    ''' </summary>
    Public Sub New()
        ' The bare Throw rethrows with the original stack trace, so a failure here reaches whoever
        ' creates the object unchanged.
        Try

            ' dgvMngItem starts as Nothing, so the grid must be assigned before this object is
            ' passed to clsThread's New(clsLendInfo), which reads its row count.
            dgvMngItem = Nothing

            strPrint = Nothing
            strPrintPreview = Nothing
            btnChangeNamePrint = Nothing
            btnChangeNamePrintPreview = Nothing
            ' The change-name selector is set to eBASICINFO explicitly, and callers that need
            ' another variant must overwrite it.
            ChangeNameDerimi = RALMEVO010F010.Enum_BASICINFO_CHANGE_DERIMI.eBASICINFO


            lblAllCount = Nothing
            lblNormalCount = Nothing
            lblErrorCount = Nothing
            lblSlightCount = Nothing

            strAllCount = Nothing
            strNormalCount = Nothing
            strErrorCount = Nothing
            strSlightCount = Nothing

            lblChangeNameCount = Nothing


        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
''' <summary>
''' Serves both as the launcher the form builds and as the result object each worker's runProc
''' returns, which is why the copy steps below read fields such as NormalCount from another
''' clsThread.
''' </summary>
Public Class clsThread
    Implements System.IDisposable

    Protected disposedValue As Boolean        '重複する呼び出しを検出するには

    ''' <summary>
    ''' Multi-file input, read by eBASIC_HSP and by every lease job except eBASIC_PATIENT; the
    ''' remaining jobs read the single fileName.
    ''' </summary>
    Public fileNames As String()
    Public fileName As String
    ''' <summary>
    ''' This must be the RALMEVO010F010 or RALMEVO030F010 form that matches the job, because each case casts
    ''' it directly.
    ''' </summary>
    Public srcForm As Form

    ''' <summary>
    ''' Table of all management items, handed unchanged to the lease workers together with Index.
    ''' </summary>
    Public dtLTM_MNGITEM_ALL As DataTable

    'BT4 処理種類(中分類)
    Public enumExecType As RALMEVO010F010.Enum_RENKEI_SYORI
    'BT4 処理種類(大分類)
    Public enumExecTypeL As RALMEVO030F010.Enum_RENKEI_SYORI

    '実行件数カウント用
    'BT4 通常ユーザー:履歴連携済ファイル数カウント
    'BT4 リース:正常終了ファイル数
    Public NormalCount As Int64
    'BT4 通常ユーザー:エラー発生ファイル数
    'BT4 リース:異常終了ファイル数
    Public ErrorCount As Int64
    'BT4 通常ユーザー:軽微エラー発生ファイル数
    'BT4 リース:軽微エラー発生ファイル数
    Public SlightErrorCount As Int64

    '名称変更フォルダ用ファイル件数カウント
    Public NameChangeCount As Int64

    '処理済件数カウント
    Public ProcessCount As Int64     '処理済件数(ConfirmMessage用)

    'RALMEVO030F010用
    Public cliLendInfo As clsLendInfo
    '実行種類(全管理項目)用インデックス
    Public Index As Int32
    Public RowIndex As Integer


    '正常終了件数カウント(管理項目別)
    Public aryNormalCount As Int64()
    '異常終了件数カウント(管理項目別)
    Public aryErrorCount As Int64()
    '軽微終了件数カウント(管理項目別)
    Public arySlightCount As Int64()

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


    ''' <summary>
    ''' クラスの新しいインスタンスを初期化します
    ''' </summary>
    Public Sub New()
        ' These totals are already zero by default in VB, so the assignments only make the
        ' starting point explicit for standard jobs.
        Try
            Me.NormalCount = 0
            Me.ErrorCount = 0
            Me.SlightErrorCount = 0
            Me.NameChangeCount = 0
            Me.ProcessCount = 0
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    '''  クラスの新しいインスタンスを初期化する
    ''' </summary>
    Public Sub New(ByVal cliLI As clsLendInfo)
        Try
            ' Only the reference is stored, so lease workers reach the same controls the form
            ' holds through this field.
            Me.cliLendInfo = cliLI
            ' ReDim takes the upper bound, so each array gets one slot per grid row: 3 rows give
            ' indices 0 to 2, and an empty grid gives an upper bound of -1, which is a zero-length
            ' array. A Nothing grid makes this throw, and the exception is rethrown.
            ReDim Me.aryNormalCount(cliLI.dgvMngItem.Rows.Count - 1)
            ReDim Me.aryErrorCount(cliLI.dgvMngItem.Rows.Count - 1)
            ReDim Me.arySlightCount(cliLI.dgvMngItem.Rows.Count - 1)
            'ファイルが存在しない場合の件数をカウント
            Me.NameChangeCount = 0
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' BT4 発動方法
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Execute()
        Dim cliThread As Threading.Thread

        Try

            ' スレッドを作成(.net framework2.0以降)
            cliThread = New System.Threading.Thread(AddressOf runProcThread)
            ' A background thread does not keep the process alive, so closing the application does
            ' not wait for a running job.
            cliThread.IsBackground = True
            ' スレッドを実行
            cliThread.Start()

            ' Executeメソッドから制御を返すと画面の更新が
            ' 正常に行われないため、スレッドの実行が終了した
            ' 段階で制御を返す
            Do
                ' The calling thread polls every millisecond and pumps window messages with
                ' DoEvents, so the form repaints and any of its event handlers may run while the
                ' job is in progress. The loop ends once IsAlive turns false.
                System.Threading.Thread.Sleep(1)
                System.Windows.Forms.Application.DoEvents()
            Loop While cliThread.IsAlive

        Catch ex As Exception
            ' Only failures in creating or starting the thread reach this handler, because
            ' runProcThread deals with its own exceptions on the worker thread.
            Throw
        Finally
            cliThread = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' BT4 処理実行
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub runProcThread()
        Dim cliThreadRALMEVO As clsThread = Nothing

        Try


            ' If enumExecType matches no case, cliThreadRALMEVO stays Nothing when the counts below
            ' are read.
            Select Case enumExecType
                ' Each case casts srcForm to the concrete form, builds the matching worker with it
                ' and the input, and lets Using dispose the worker once runProc has returned its
                ' result object.
                Case RALMEVO010F010.Enum_RENKEI_SYORI.eBASIC_HSP

                    '患者入退院歴（BT4KJNY1）連携
                    Using cliRALMEVO_BT4KJNY1 As New clsRALMEVO_BT4KJNY1(CType(srcForm, RALMEVO.RALMEVO010F010), Me.fileNames)
                        cliThreadRALMEVO = cliRALMEVO_BT4KJNY1.runProc()
                    End Using

                Case RALMEVO010F010.Enum_RENKEI_SYORI.eDISEASE

                    '病名連携(BT4BM)
                    Using cliRALMEVO_BT4BM As New clsRALMEVO_BT4BM(CType(srcForm, RALMEVO.RALMEVO010F010), Me.fileName)
                        cliThreadRALMEVO = cliRALMEVO_BT4BM.runProc()
                    End Using

                Case RALMEVO010F010.Enum_RENKEI_SYORI.eOPE

                    '手術・検査・治療処置 連携
                    Using cliRALMEVO_BT4SJKT As New clsRALMEVO_BT4SJKT(CType(srcForm, RALMEVO.RALMEVO010F010), Me.fileName)
                        cliThreadRALMEVO = cliRALMEVO_BT4SJKT.runProc()
                    End Using

                Case RALMEVO010F010.Enum_RENKEI_SYORI.eASST

                    '補足項目 連携
                    Using cliRALMEVO_BT4HSK As New clsRALMEVO_BT4HSK(CType(srcForm, RALMEVO.RALMEVO010F010), Me.fileName)
                        cliThreadRALMEVO = cliRALMEVO_BT4HSK.runProc()
                    End Using

                Case RALMEVO010F010.Enum_RENKEI_SYORI.eEMERGENCY

                    '救命救急 連携
                    Using cliRALMEVO_BT4ICU As New clsRALMEVO_BT4ICU(CType(srcForm, RALMEVO.RALMEVO010F010), Me.fileName)
                        cliThreadRALMEVO = cliRALMEVO_BT4ICU.runProc()
                    End Using

                Case RALMEVO010F010.Enum_RENKEI_SYORI.eCB

                    '分娩連携
                    Using cliRALMEVO_BT4BB As New clsRALMEVO_BT4BB(CType(srcForm, RALMEVO.RALMEVO010F010), Me.fileName)
                        cliThreadRALMEVO = cliRALMEVO_BT4BB.runProc()
                    End Using

                Case RALMEVO010F010.Enum_RENKEI_SYORI.eHSP_ASST

                    '入退院歴補足 連携
                    Using cliRALMEVO_BT4KJNY2 As New clsRALMEVO_BT4KJNY2(CType(srcForm, RALMEVO.RALMEVO010F010), Me.fileName)
                        cliThreadRALMEVO = cliRALMEVO_BT4KJNY2.runProc()
                    End Using

                Case RALMEVO010F010.Enum_RENKEI_SYORI.eBASICINFO

                    '患者基本情報連携
                    If srcForm.Name = "RALMEVO010F010" Then

                        Using cliRALMEVO_BT4KJ As New clsRALMEVO_BT4KJ(CType(srcForm, RALMEVO.RALMEVO010F010), Me.fileName)
                            cliThreadRALMEVO = cliRALMEVO_BT4KJ.runProc()
                        End Using
                    Else

                        Using cliRALMEVO_BT4KJ As New clsRALMEVO_BT4KJ(CType(srcForm, RALMEVO.RALMEVO030F010), Me.fileName)
                            cliThreadRALMEVO = cliRALMEVO_BT4KJ.runProc()
                        End Using
                    End If

                Case RALMEVO010F010.Enum_RENKEI_SYORI.eMED_COST

                    '費用一覧
                    Using cliRALMEVO_BT4HIYO As New clsRALMEVO_BT4HIYO(CType(srcForm, RALMEVO.RALMEVO010F010), Me.fileName)
                        cliThreadRALMEVO = cliRALMEVO_BT4HIYO.runProc()
                    End Using

                Case RALMEVO010F010.Enum_RENKEI_SYORI.eLENDITEM

                    '管理物連携（BT4KSDS0）
                    Using cliRALMEVO_BT4KSDS0 As New clsRALMEVO_BT4KSDS0(CType(srcForm, RALMEVO.RALMEVO010F010), Me.fileName)
                        cliThreadRALMEVO = cliRALMEVO_BT4KSDS0.runProc()
                    End Using

                Case RALMEVO010F010.Enum_RENKEI_SYORI.eLEND

                    '貸出連携（BT4KSDS1）
                    Using cliRALMEVO_BT4KSDS1 As New clsRALMEVO_BT4KSDS1(CType(srcForm, RALMEVO.RALMEVO010F010), Me.fileName)
                        cliThreadRALMEVO = cliRALMEVO_BT4KSDS1.runProc()
                    End Using

            End Select

            ' All five totals are copied whatever the job, so after Execute returns the caller
            ' reads them from this instance.
            Me.NormalCount = cliThreadRALMEVO.NormalCount
            Me.ErrorCount = cliThreadRALMEVO.ErrorCount
            Me.SlightErrorCount = cliThreadRALMEVO.SlightErrorCount
            Me.NameChangeCount = cliThreadRALMEVO.NameChangeCount
            Me.ProcessCount = cliThreadRALMEVO.ProcessCount

        Catch ex As Exception
            ' Exceptions never leave the worker thread. They are handed to the form's ErrorProc,
            ' so srcForm must also be an TELREMEX.frmBase.
            CType(srcForm, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' リース　発動方法
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExecuteL()
        ' Uses the same blocking start-and-wait as Execute, but runs runProcThreadL for the lease
        ' jobs.
        Dim cliThread As Threading.Thread

        Try

            ' スレッドを作成(.net framework2.0以降)
            cliThread = New System.Threading.Thread(AddressOf runProcThreadL)
            cliThread.IsBackground = True
            ' スレッドを実行
            cliThread.Start()

            ' Executeメソッドから制御を返すと画面の更新が
            ' 正常に行われないため、スレッドの実行が終了した
            ' 段階で制御を返す
            Do
                System.Threading.Thread.Sleep(1)
                System.Windows.Forms.Application.DoEvents()
            Loop While cliThread.IsAlive

        Catch ex As Exception
            Throw
        Finally
            cliThread = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' リース　処理実行
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub runProcThreadL()
        Dim cliThreadRALMEVO As clsThread = Nothing
        Try
            ' Unlike runProcThread, each case copies its own results, so a value with no matching
            ' case raises nothing and leaves the counts as they were.
            Select Case enumExecTypeL

                Case RALMEVO030F010.Enum_RENKEI_SYORI.eMNGITEM

                    ' 管理物明細情報 連携
                    '    (指定されたファイル一覧をまとめて取り込む)
                    Using cliRALMEVO_BT4LKSDS0 As New clsRALMEVO_BT4LKSDS0(CType(srcForm, RALMEVO.RALMEVO030F010), Me.fileNames, Me.Index, Me.dtLTM_MNGITEM_ALL)
                        cliThreadRALMEVO = cliRALMEVO_BT4LKSDS0.runProc()
                    End Using

                    Me.NormalCount = cliThreadRALMEVO.NormalCount
                    Me.ErrorCount = cliThreadRALMEVO.ErrorCount
                    Me.SlightErrorCount = cliThreadRALMEVO.SlightErrorCount
                    Me.NameChangeCount = cliThreadRALMEVO.NameChangeCount
                    Me.ProcessCount = cliThreadRALMEVO.ProcessCount

                Case RALMEVO030F010.Enum_RENKEI_SYORI.eBASIC_HSP
                    ' 患者入退院歴から管理物を一括作成

                    Using cliRALMEVO_BT4LKJNY1 As New clsRALMEVO_BT4LKJNY1(CType(srcForm, RALMEVO.RALMEVO030F010), Me.fileNames, Me.cliLendInfo, Me.Index, Me.dtLTM_MNGITEM_ALL)
                        cliThreadRALMEVO = cliRALMEVO_BT4LKJNY1.runProc()
                    End Using

                    ' This job reports results per item: the three arrays are replaced by
                    ' references to the worker's arrays, and of the scalar totals only
                    ' NameChangeCount is copied. For example, a caller showing item 1 reads
                    ' aryNormalCount(1), aryErrorCount(1) and arySlightCount(1), not NormalCount.
                    Me.aryNormalCount = cliThreadRALMEVO.aryNormalCount
                    Me.aryErrorCount = cliThreadRALMEVO.aryErrorCount
                    Me.arySlightCount = cliThreadRALMEVO.arySlightCount

                    Me.NameChangeCount = cliThreadRALMEVO.NameChangeCount

                Case RALMEVO030F010.Enum_RENKEI_SYORI.eBASIC_PATIENT

                    '患者基本情報連携
                    If srcForm.Name = "RALMEVO010F010" Then

                        Using cliRALMEVO_BT4KJ As New clsRALMEVO_BT4KJ(CType(srcForm, RALMEVO.RALMEVO010F010), Me.fileName)
                            cliThreadRALMEVO = cliRALMEVO_BT4KJ.runProc()
                        End Using
                    Else

                        Using cliRALMEVO_BT4KJ As New clsRALMEVO_BT4KJ(CType(srcForm, RALMEVO.RALMEVO030F010), Me.fileName)
                            cliThreadRALMEVO = cliRALMEVO_BT4KJ.runProc()
                        End Using
                    End If

                    Me.NormalCount = cliThreadRALMEVO.NormalCount
                    Me.ErrorCount = cliThreadRALMEVO.ErrorCount
                    Me.SlightErrorCount = cliThreadRALMEVO.SlightErrorCount
                    Me.NameChangeCount = cliThreadRALMEVO.NameChangeCount
                    Me.ProcessCount = cliThreadRALMEVO.ProcessCount

                Case RALMEVO030F010.Enum_RENKEI_SYORI.eLENDINFO

                    ' 貸出予約情報 連携
                    '    (指定されたファイル一覧をまとめて取り込む)
                    Using cliRALMEVO_BT4LKSDS1 As New clsRALMEVO_BT4LKSDS1(CType(srcForm, RALMEVO.RALMEVO030F010), Me.fileNames, Me.Index, Me.dtLTM_MNGITEM_ALL)
                        cliThreadRALMEVO = cliRALMEVO_BT4LKSDS1.runProc()
                    End Using

                    Me.NormalCount = cliThreadRALMEVO.NormalCount
                    Me.ErrorCount = cliThreadRALMEVO.ErrorCount
                    Me.SlightErrorCount = cliThreadRALMEVO.SlightErrorCount
                    Me.NameChangeCount = cliThreadRALMEVO.NameChangeCount
                    Me.ProcessCount = cliThreadRALMEVO.ProcessCount

                Case RALMEVO030F010.Enum_RENKEI_SYORI.eBASIC_FROM

                    ' 患者基本情報から管理物を一括作成
                    Using cliRALMEVO_BT4LKJ As New clsRALMEVO_BT4LKJ(CType(srcForm, RALMEVO.RALMEVO030F010), Me.fileNames, Me.cliLendInfo, Me.Index, Me.dtLTM_MNGITEM_ALL)
                        cliThreadRALMEVO = cliRALMEVO_BT4LKJ.runProc()
                    End Using

                    ' As with eBASIC_HSP, only the per-item arrays and NameChangeCount are taken
                    ' from the worker.
                    Me.aryNormalCount = cliThreadRALMEVO.aryNormalCount
                    Me.aryErrorCount = cliThreadRALMEVO.aryErrorCount
                    Me.arySlightCount = cliThreadRALMEVO.arySlightCount

                    Me.NameChangeCount = cliThreadRALMEVO.NameChangeCount

            End Select
        Catch ex As Exception
            ' Errors go to the form's ErrorProc just as in runProcThread, so ExecuteL still
            ' returns normally after a failed job.
            CType(srcForm, TELREMEX.frmBase).ErrorProc(ex, True)
        End Try
    End Sub
End Class
