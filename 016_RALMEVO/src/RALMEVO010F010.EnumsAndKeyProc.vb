Imports TELREMEX
Imports BRIVIVEL

Partial Public Class RALMEVO010F010
    Inherits RALMEVO000F010

#Region "コンストラクタ"

#End Region

#Region "定数定義"
    '連携積み込み種別
    Enum Enum_RENKEI_SYORI As Integer
        eBASIC_HSP = 0          '基本／入退院
        eDISEASE = 1            '病名
        eOPE = 2                '手術
        eASST = 3               '補足
        eEMERGENCY = 4          '救命救急
        eCB = 5                 '分娩
        eHSP_ASST = 6           '入退院補足
        eBASICINFO = 7          '基本情報
        eMED_COST = 8           '医療費
        eLENDITEM = 9           '貸出表目
        eLEND = 10              '貸出
    End Enum

    Public Enum Enum_BASICINFO_CHANGE_DERIMI As Integer
        eBASICINFO = 0         '患者基本情報
        eHSP = 1               '入退院歴
        eLBASICINFO = 2        '最新患者基本情報
    End Enum

    ''' <summary>
    ''' Members ending in _ALL are separate values from their counterparts without it, e.g.
    ''' hspChannelChangeDept_ALL = 3 versus hspChannelChangeDept = 27. Values 7 to 10 are not used.
    ''' </summary>
    Enum Enum_CODE As Integer
        ''' <summary>
        ''' 498.　登録対象外データを無視して入力可能とする　全対象
        ''' </summary>
        regStatusImpNonUpd_ALL = 1
        ''' <summary>
        ''' 530.　手術計算結果の反映　全画面　UT-RALMEVO010F010005090000
        ''' </summary>
        opeCalcRefrection_ALL = 2
        ''' <summary>
        ''' 530.　手術計算結果の反映　入退院歴一覧
        ''' </summary>
        hspChannelChangeDept_ALL = 3
        ''' <summary>
        ''' 530.　手術計算結果の反映　退院歴一覧
        ''' </summary>
        DiscchargeCannelChangeDept_ALL = 4
        ''' <summary>
        ''' 530.　手術計算結果の反映　退院歴一覧
        ''' </summary>
        DiscchargeOutcomeDecease_ALL = 5
        ''' <summary>
        ''' 530.　手術計算結果の反映  退院歴一覧
        ''' </summary>
        DiscchargeCannelDecease_ALL = 6
        ''' <summary>
        ''' 531.二重登録の防止　全画面での登録処理実行時　主部
        ''' </summary>
        diseaseDivMainDisease = 11
        ''' <summary>
        ''' 531.二重登録の防止　全画面での登録処理実行時　次画面初期表示時
        ''' </summary>
        diseaseDivNextInitDisplay = 12
        ''' <summary>
        ''' 531.二重登録の防止　全画面での登録処理実行時　主部
        ''' </summary>
        clrRegStatusPlan = 13
        ''' <summary>
        ''' 531.二重登録の防止　全画面での登録処理実行時　次画面初期表示時
        ''' </summary>
        clrRegStatusNotExtract = 14
        ''' <summary>
        ''' 531.二重登録の防止　全画面での登録処理実行時　主部
        ''' </summary>
        opeDivMainOpe = 15
        ''' <summary>
        ''' 531.二重登録の防止　全画面での登録処理実行時　次画面初期表示時
        ''' </summary>
        opeDivNextInitDisplay = 16
        ''' <summary>
        ''' 531.二重登録の防止　全画面での登録処理実行時　次画面初期表示時
        ''' </summary>
        testDivInitDisplay = 17
        ''' <summary>
        ''' 531.二重登録の防止　全画面での登録処理実行時　次画面初期表示時
        ''' </summary>
        careDivInitDisplay = 18
        ''' <summary>
        ''' 534.患者死亡入力の場所　入退院
        ''' </summary>
        DeceaseLctHsp = 19
        ''' <summary>
        ''' 534.患者死亡入力の場所　入退院歴一覧　主部　UT-RALMEVO010F010005500600　UT-RALMEVO010F010005090800
        ''' </summary>
        DeceaseDivArrival = 20
        ''' <summary>
        ''' 534.患者死亡入力の場所　入退院歴一覧　退院連絡日時までが24時間以内である場合
        ''' </summary>
        DeceaseDivWithIn24 = 21
        ''' <summary>
        ''' 534.患者死亡入力の場所　入退院歴一覧　退院連絡日時までが48時間経過している場合
        ''' </summary>
        DeceaseDivWithIn48 = 22
        ''' <summary>
        ''' 566.　貸出状況一覧ダブルクリック遷移 入院歴一覧
        ''' </summary>
        RecordLendStatHsp = 23
        ''' <summary>
        ''' 566.　貸出状況一覧のダブルクリック遷移追加 退院歴一覧
        ''' </summary>
        RecordLendStatDisccharge = 24
        ''' <summary>
        ''' 566.　貸出状況一覧のダブルクリック遷移追加 入院歴一覧
        ''' </summary>
        SummaryLendStatHsp = 25
        ''' <summary>
        ''' 566.　貸出状況一覧のダブルクリック遷移追加 退院歴一覧
        ''' </summary>
        SummaryLendStatDisccharge = 26
        ''' <summary>
        ''' 530.　手術計算結果の反映　入退院歴一覧
        ''' </summary>
        hspChannelChangeDept = 27
        ''' <summary>
        ''' 496.　登録状況による新規入院の入力コントロール
        ''' </summary>
        regStatusHsp = 28
        ''' <summary>
        ''' 534.　患者死亡入力の場所　退院歴一覧
        ''' </summary>
        DiscchargeOutcomeDecease = 29
        ''' <summary>
        ''' 530.　手術計算結果の反映　退院歴一覧
        ''' </summary>
        DiscchargeCannelDecease = 30
        ''' <summary>
        ''' 496.　登録状況による退院の入力コントロール
        ''' </summary>
        regStatusDisccharge = 31
        ''' <summary>
        ''' 558.　転棟時の転入科更新
        ''' </summary>
        hspChannelHoldDept = 32
        ''' <summary>
        ''' 530.　手術計算結果の反映  退院歴一覧
        ''' </summary>
        DiscchargeCannelChangeDept = 33
    End Enum

#End Region

#Region "デリゲート"
    Public Delegate Sub CntSet_Delegate(ByVal pSMode As Enum_RENKEI_SYORI, ByVal runRefresh As Boolean, ByVal pAllCnt As Long, ByVal pOkCnt As Long, ByVal pErrCnt As Long, ByVal rCnt As Long)
    Public Delegate Sub CntSet_Ex_Delegate(ByVal pSMode As Enum_RENKEI_SYORI, ByVal runRefresh As Boolean, ByVal pAllCnt As Long, ByVal pOkCnt As Long, ByVal pErrCnt As Long, ByVal rCnt As Long, ByVal pSlightErrCnt As Long, ByVal pNameChangeCnt As Long)
#End Region

#Region "変数定義"
#End Region

#Region "*** 画面(フォーム)メソッド ***"
    ''' <summary>
    ''' 子フォーム用画面項目のEnable設定
    ''' </summary>
    ''' <param name="ctl">対象コントロール</param>
    ''' <param name="bEnabled">true:活性 false:非活性</param>
    Public Sub setEnabled(ByVal ctl As Control, ByVal bEnabled As Boolean)
        ' Disabling from a Form records the name of each control that this call actually switches
        ' off. A later call with True re-enables only those names, so controls that were already
        ' disabled stay disabled. Calling with True before any Form-level disable leaves every
        ' control unchanged.
        log(clsSysMst.logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod().Name, "コントロールのEnabledプロパティ設定 Start")

        Try
            'Formの場合は、変更対象コントロール登録用配列の初期化
            If bEnabled = False AndAlso TypeOf ctl Is Form Then
                ' The name list restarts only when a Form is disabled. A disable on any other
                ' control adds to the list from the last Form-level disable, so that call must
                ' come first.
                aryChangeControls = New ArrayList()
            End If

            'コントロール内にある要素までを設定する
            For Each chCtl As Control In ctl.Controls
                If chCtl.HasChildren Then
                    ' Recursion runs before the type filter. Children inside a skipped Panel or
                    ' GroupBox are still processed, while the container itself keeps its state.
                    setEnabled(chCtl, bEnabled)
                End If
                'ラベル、グループボックス、パネル、ピクチャーボックスは対象外とする。
                If TypeOf chCtl Is Label OrElse TypeOf chCtl Is GroupBox OrElse TypeOf chCtl Is Panel OrElse TypeOf chCtl Is PictureBox OrElse
                    TypeOf chCtl Is StatusStrip Then
                    Continue For
                End If

                'false指定の場合
                If bEnabled = False Then
                    ' Only controls that are currently enabled are changed and recorded. This
                    ' keeps controls that were already off out of the restore list.
                    If chCtl.Enabled <> bEnabled Then
                        chCtl.Enabled = bEnabled
                        '非活性にしたコントロールをコントロール名を配列に登録する
                        aryChangeControls.Add(chCtl.Name)
                    End If
                Else
                    '戻し処理の前提条件を満たしているか
                    If aryChangeControls IsNot Nothing Then
                        'リストを参照し一致する場合は活性に戻す
                        For Each s As String In aryChangeControls
                            ' Matching is by Name only. Every control in the tree whose name
                            ' equals a recorded name is re-enabled. Restoring does not clear the
                            ' list, so a second True call restores the same names again.
                            If chCtl.Name = s Then
                                chCtl.Enabled = bEnabled
                                Exit For
                            End If
                        Next
                    End If
                End If
            Next
        Catch
            Throw
        End Try

    End Sub
#End Region


    'キー設定定義エリア
    ''' <summary>
    ''' F7処理
    ''' </summary>
    Public Overrides Function F7KeyProc() As Boolean
        ' F7 follows btn005RALMEVO000F010. While that button is disabled the key does nothing, so
        ' disabling the screen through setEnabled also blocks the shortcut. True is returned in
        ' both cases.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod().Name, "Ｆ７キー押下処理 Start")
        Try
            'ボタンの状態を判定する
            If btn005RALMEVO000F010.Enabled = False Then
                '押下無効
                Return True
            End If
            runProc()
            Return True
        Catch
            Throw
        End Try
    End Function
End Class
