Partial Public Class MSR020F010
    Inherits MSR.MSR000F010

    ''' <summary>
    ''' Names of five controls, held as plain strings rather than as references to the controls.
    ''' </summary>
    Dim LastValueCtl() As String = {"chk078MSR020F010", "chk079MSR020F010", "chk080MSR020F010",
                                    "chk081MSR020F010", "chk082MSR020F010"}

    ''' <summary>
    ''' Takes the caller's search number and keeps it in SearchNo once the form's controls exist.
    ''' </summary>
    Public Sub New(pSearchNo As Integer)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        SearchNo = pSearchNo
    End Sub
End Class
