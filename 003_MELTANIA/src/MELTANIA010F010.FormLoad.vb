' The load handler removes Close from the window's system menu, creates the helper objects and
' then sets up twenty check-box rows. Each row is one check box, one numeric control and two
' masked boxes, registered in the same order through setCtl. Two Hashtables keyed by check-box
' Name then give each box a product number (1–20) and a 0/1 action flag. Last, it sets the button
' image and the title and puts focus on the text box. Any exception goes to ErrorProc, and the
' bitmap helper reference is released in Finally on both paths.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Partial Public Class MELTANIA010F010
    Inherits System.Windows.Forms.Form

    Private Shared ReadOnly CST_ACTIVE_BACK_COLOR As System.Drawing.Color = System.Drawing.Color.Fuchsia

    '************************************************************************************************
    '* Business Name : ライセンス発行
    '* Sub   Name    : MELTANIA010F010_Load()
    '* Function Name : MELTANIA010F010_Load()
    '*               : フォームロード
    '************************************************************************************************
    Private Sub MELTANIA010F010_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Declared outside the Try with Nothing so the Finally block can reach it even when an
        ' early step throws.
        Dim clsMELTANIABmp As clsMELTANIABmp = Nothing

        ' A throw at any step skips everything after it, so the chkCtl array or the two Hashtables
        ' may be left unset or partly filled.
        Try
            '----------------------------------------------------------------------
            '   閉じるボタンを無効にする
            '----------------------------------------------------------------------
            Dim MenuHandle As IntPtr
            ' &HF060 is the Win32 SC_CLOSE command ID, and MF_BYCOMMAND (0) tells RemoveMenu to
            ' read the second argument as a command ID rather than a menu position.
            Dim SC_CLOSE As Int32 = &HF060
            Dim MF_BYCOMMAND As Int32 = &H0
            ' Passing 0 (FALSE) for bRevert returns the window's own editable copy of the system
            ' menu. Reading Me.Handle also forces the window handle to be created.
            MenuHandle = GetSystemMenu(Me.Handle, 0)
            ' The return value is ignored, so if the removal fails the Close item stays and no
            ' error is raised.
            RemoveMenu(MenuHandle, SC_CLOSE, MF_BYCOMMAND)

            ' These helpers must exist before any setCtl call, because every pairing below goes
            ' through cliMELTANIA010F010.
            clsMELTANIABmp = New clsMELTANIABmp
            ' These are kept in form-level fields rather than locals, so they outlive this
            ' handler, unlike clsMELTANIABmp.
            cliCom = New clsMELTANIACom
            cliLicConfig = New clsLicConfig
            cliMELTANIA010F010 = New clsMELTANIA010F010

            'チェックボックスをコレクションに登録
            chkCtl = New CheckBox() {chk014MELTANIA010F010, chk019MELTANIA010F010, chk024MELTANIA010F010, _
                                        chk029MELTANIA010F010, chk034MELTANIA010F010, chk039MELTANIA010F010, _
                                        chk044MELTANIA010F010, chk049MELTANIA010F010, chk054MELTANIA010F010, _
                                        chk059MELTANIA010F010, chk064MELTANIA010F010, chk069MELTANIA010F010, _
                                        chk074MELTANIA010F010, chk079MELTANIA010F010, chk084MELTANIA010F010, _
                                        chk089MELTANIA010F010, chk094MELTANIA010F010, chk099MELTANIA010F010, _
                                        chk104MELTANIA010F010, chk109MELTANIA010F010}

            '============================
            'コントロールセット
            '============================
            '消耗備品(14)
            cliMELTANIA010F010.setCtl(chk014MELTANIA010F010, num015MELTANIA010F010, msk016MELTANIA010F010, msk018MELTANIA010F010)
            ' Each row's control numbers step by 5 from the check box: the numeric control is +1
            ' and the masked boxes are +2 and +4. For example, chk019 pairs with num020, msk021
            ' and msk023; no +3 control is passed.
            cliMELTANIA010F010.setCtl(chk019MELTANIA010F010, num020MELTANIA010F010, msk021MELTANIA010F010, msk023MELTANIA010F010)
            cliMELTANIA010F010.setCtl(chk024MELTANIA010F010, num025MELTANIA010F010, msk026MELTANIA010F010, msk028MELTANIA010F010)
            '磁気カード(29)
            cliMELTANIA010F010.setCtl(chk029MELTANIA010F010, num030MELTANIA010F010, msk031MELTANIA010F010, msk033MELTANIA010F010)
            ' Rows are registered in the same order as the chkCtl array, so the nth setCtl call
            ' and chkCtl index n-1 refer to the same check box.
            cliMELTANIA010F010.setCtl(chk034MELTANIA010F010, num035MELTANIA010F010, msk036MELTANIA010F010, msk038MELTANIA010F010)
            cliMELTANIA010F010.setCtl(chk039MELTANIA010F010, num040MELTANIA010F010, msk041MELTANIA010F010, msk043MELTANIA010F010)
            '鍵(44)
            cliMELTANIA010F010.setCtl(chk044MELTANIA010F010, num045MELTANIA010F010, msk046MELTANIA010F010, msk048MELTANIA010F010)
            cliMELTANIA010F010.setCtl(chk049MELTANIA010F010, num050MELTANIA010F010, msk051MELTANIA010F010, msk053MELTANIA010F010)
            cliMELTANIA010F010.setCtl(chk054MELTANIA010F010, num055MELTANIA010F010, msk056MELTANIA010F010, msk058MELTANIA010F010)
            '封印(59)
            cliMELTANIA010F010.setCtl(chk059MELTANIA010F010, num060MELTANIA010F010, msk061MELTANIA010F010, msk063MELTANIA010F010)
            cliMELTANIA010F010.setCtl(chk064MELTANIA010F010, num065MELTANIA010F010, msk066MELTANIA010F010, msk068MELTANIA010F010)
            cliMELTANIA010F010.setCtl(chk069MELTANIA010F010, num070MELTANIA010F010, msk071MELTANIA010F010, msk073MELTANIA010F010)
            '転送機(74)
            cliMELTANIA010F010.setCtl(chk074MELTANIA010F010, num075MELTANIA010F010, msk076MELTANIA010F010, msk078MELTANIA010F010)
            cliMELTANIA010F010.setCtl(chk079MELTANIA010F010, num080MELTANIA010F010, msk081MELTANIA010F010, msk083MELTANIA010F010)
            'ホルダ(84)
            cliMELTANIA010F010.setCtl(chk084MELTANIA010F010, num085MELTANIA010F010, msk086MELTANIA010F010, msk088MELTANIA010F010)
            cliMELTANIA010F010.setCtl(chk089MELTANIA010F010, num090MELTANIA010F010, msk091MELTANIA010F010, msk093MELTANIA010F010)
            '紐(94)
            cliMELTANIA010F010.setCtl(chk094MELTANIA010F010, num095MELTANIA010F010, msk096MELTANIA010F010, msk098MELTANIA010F010)
            cliMELTANIA010F010.setCtl(chk099MELTANIA010F010, num100MELTANIA010F010, msk101MELTANIA010F010, msk103MELTANIA010F010)
            'クリップ(104)
            cliMELTANIA010F010.setCtl(chk104MELTANIA010F010, num105MELTANIA010F010, msk106MELTANIA010F010, msk108MELTANIA010F010)
            cliMELTANIA010F010.setCtl(chk109MELTANIA010F010, num110MELTANIA010F010, msk111MELTANIA010F010, msk113MELTANIA010F010)


            '----------------------------------------------------------------------
            '   チェックボックス-品番№連動コレクション作成
            '----------------------------------------------------------------------
            chkCtl_PrdNo = New Hashtable
            ' Keys are the controls' Name strings, so lookups must use Name, not the control
            ' object. Add throws ArgumentException on a repeated key, so each Name may appear only
            ' once.
            chkCtl_PrdNo.Add(chk014MELTANIA010F010.Name, 1)      'No1(消耗無料(1))
            chkCtl_PrdNo.Add(chk019MELTANIA010F010.Name, 2)      'No2(消耗有料(2))
            chkCtl_PrdNo.Add(chk024MELTANIA010F010.Name, 3)      'No3(消耗一般(3))

            ' Product numbers follow chkCtl order, so index i maps to i+1. For example, chk034
            ' sits at index 4 and maps to 5.
            chkCtl_PrdNo.Add(chk029MELTANIA010F010.Name, 4)      'No4(磁気カード(4))
            chkCtl_PrdNo.Add(chk034MELTANIA010F010.Name, 5)      'No5(磁気カード(5))
            chkCtl_PrdNo.Add(chk039MELTANIA010F010.Name, 6)      'No6(磁気カード(6))

            chkCtl_PrdNo.Add(chk044MELTANIA010F010.Name, 7)      'No7(鍵(7))
            chkCtl_PrdNo.Add(chk049MELTANIA010F010.Name, 8)      'No8(鍵(8))
            chkCtl_PrdNo.Add(chk054MELTANIA010F010.Name, 9)      'No9(鍵(9))

            chkCtl_PrdNo.Add(chk059MELTANIA010F010.Name, 10)     'No10(封印(10))
            chkCtl_PrdNo.Add(chk064MELTANIA010F010.Name, 11)     'No11(封印(11))
            chkCtl_PrdNo.Add(chk069MELTANIA010F010.Name, 12)     'No12(封印(12))

            ' From here, groups have two rows each instead of three, but numbering continues
            ' without gaps.
            chkCtl_PrdNo.Add(chk074MELTANIA010F010.Name, 13)     'No13(転送機(13))
            chkCtl_PrdNo.Add(chk079MELTANIA010F010.Name, 14)     'No14(転送機(14))

            chkCtl_PrdNo.Add(chk084MELTANIA010F010.Name, 15)     'No15(ホルダ(15))
            chkCtl_PrdNo.Add(chk089MELTANIA010F010.Name, 16)     'No16(ホルダ(16))

            chkCtl_PrdNo.Add(chk094MELTANIA010F010.Name, 17)     'No17(紐(17))
            chkCtl_PrdNo.Add(chk099MELTANIA010F010.Name, 18)     'No18(紐(18))


            ' Product number 20 is the last entry, matching the twenty-element chkCtl array.
            chkCtl_PrdNo.Add(chk104MELTANIA010F010.Name, 19)     'No19(クリップ(19))
            chkCtl_PrdNo.Add(chk109MELTANIA010F010.Name, 20)     'No20(クリップ(20))

            '----------------------------------------------------------------------
            '   チェックボックス-要求動作コレクション作成
            '----------------------------------------------------------------------
            chkCtl_ReqAct = New Hashtable
            ' Values are flags 0 or 1 stored as boxed Integers, so readers must convert them back
            ' from Object.
            chkCtl_ReqAct.Add(chk014MELTANIA010F010.Name, 1)     'No1(消耗無料(14))
            chkCtl_ReqAct.Add(chk019MELTANIA010F010.Name, 1)     'No2(消耗有料(19))
            chkCtl_ReqAct.Add(chk024MELTANIA010F010.Name, 1)     'No3(消耗一般(24))

            chkCtl_ReqAct.Add(chk029MELTANIA010F010.Name, 1)     'No4(磁気カード(29))
            ' chk034 gets 0 while its group neighbours chk029 and chk039 get 1, so the flag is set
            ' per row, not per group. Only chk034, chk044 and chk049 are 0.
            chkCtl_ReqAct.Add(chk034MELTANIA010F010.Name, 0)     'No5(磁気カード(34))
            chkCtl_ReqAct.Add(chk039MELTANIA010F010.Name, 1)     'No6(磁気カード(39))

            ' Both chk044 and chk049 are 0 here, but chk054 in the same group is 1.
            chkCtl_ReqAct.Add(chk044MELTANIA010F010.Name, 0)     'No7(鍵(44))
            chkCtl_ReqAct.Add(chk049MELTANIA010F010.Name, 0)     'No8(鍵(49))
            chkCtl_ReqAct.Add(chk054MELTANIA010F010.Name, 1)     'No9(鍵(54))

            chkCtl_ReqAct.Add(chk059MELTANIA010F010.Name, 1)     'No10(封印(59))
            chkCtl_ReqAct.Add(chk064MELTANIA010F010.Name, 1)     'No11(封印(64))
            chkCtl_ReqAct.Add(chk069MELTANIA010F010.Name, 1)     'No12(封印(69))

            chkCtl_ReqAct.Add(chk074MELTANIA010F010.Name, 1)     'No13(転送機(74))
            chkCtl_ReqAct.Add(chk079MELTANIA010F010.Name, 1)     'No14(転送機(79))

            chkCtl_ReqAct.Add(chk084MELTANIA010F010.Name, 1)     'No15(ホルダ(84))
            chkCtl_ReqAct.Add(chk089MELTANIA010F010.Name, 1)     'No16(ホルダ(89))

            chkCtl_ReqAct.Add(chk094MELTANIA010F010.Name, 1)     'No17(紐(94))
            chkCtl_ReqAct.Add(chk099MELTANIA010F010.Name, 1)     'No18(紐(99))


            chkCtl_ReqAct.Add(chk104MELTANIA010F010.Name, 1)     'No19(クリップ(104))
            chkCtl_ReqAct.Add(chk109MELTANIA010F010.Name, 1)     'No20(クリップ(109))

            ' The button keeps the returned Image object itself, so setting the helper variable to
            ' Nothing in Finally does not take the image away.
            btn010MELTANIA010F010.Image = clsMELTANIABmp.getBmp(clsMELTANIABmp.Enum_BmpType.OpenFolder)

            ' setTitle runs only after both tables and all setCtl rows are in place.
            setTitle()
            ' Calling Select during Load makes this text box the active control, so it has focus
            ' when the form first appears.
            txt007MELTANIA010F010.Select()

        Catch ex As Exception
            ' The exception is handled here and not rethrown, so the form still opens even if
            ' setup stopped partway.
            Call ErrorProc(ex)

        Finally
            ' Only the local reference is dropped. The helper is not disposed, and the fields
            ' created above stay assigned.
            clsMELTANIABmp = Nothing

        End Try


    End Sub

End Class
