' 003_MELTANIA: MELTANIA010F010 (licence-file issue) driven as a person would, under Mono and Xvfb.
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit

Partial Public Class MELTANIA010F010Tests

    ' Opens the form on its own STA thread as the program's Main (VB application framework) does: compatible text
    ' rendering off. Each message box it shows is answered OK and its text recorded.
    Private Shared Sub RunForm(body As Action(Of MELTANIA.MELTANIA010F010, List(Of String)))
        ' Holds any exception thrown on the STA thread, so that it can be rethrown on the test
        ' thread after Join.
        Dim err As Exception = Nothing
        Dim th As New Thread(
            Sub()
                Dim msgs As New List(Of String)
                Application.SetCompatibleTextRenderingDefault(False)
                Dim frm As New MELTANIA.MELTANIA010F010
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
                ' The message boxes are modal, so this timer is what answers them while the body
                ' waits. A form counts as a message box only if it has a private msgbox_text field
                ' and is visible. Its text is recorded and it is closed with OK, so msgs holds the
                ' messages in the order they appeared.
                AddHandler tm.Tick,
                    Sub()
                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                            Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            If fi IsNot Nothing AndAlso f.Visible Then
                                msgs.Add(CStr(fi.GetValue(f)))
                                f.DialogResult = DialogResult.OK
                            End If
                        Next
                    End Sub
                tm.Start()
                Try
                    frm.Show()
                    Application.DoEvents()
                    Assert.Empty(msgs) ' Load showed no error
                    body(frm, msgs)
                Catch ex As Exception
                    err = ex
                Finally
                    tm.Stop()
                    ' The form is disposed whether the body passed or failed. The file assertions
                    ' that follow RunForm therefore always run against a closed form.
                    frm.Dispose()
                End Try
            End Sub)
        ' WinForms and the common dialogs need a single-threaded apartment, and a new thread
        ' defaults to MTA.
        th.SetApartmentState(ApartmentState.STA)
        th.Start()
        th.Join()
        ' The original exception is kept as InnerException, so its stack trace survives the
        ' rethrow.
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    Private Shared Function Ctl(Of T As Control)(frm As Form, name As String) As T
        ' Find searches nested containers too (True). A missing name makes index 0 throw, so a
        ' renamed control fails the test.
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The control with the keyboard, where Mono's message loop hands a key.</summary>
    Private Shared Function Focused(frm As Form) As Control
        ' Only top-level controls and their direct children are searched. A focused control nested
        ' deeper yields Nothing.
        Return frm.Controls.Cast(Of Control).SelectMany(Function(x) x.Controls.Cast(Of Control).Concat({x})).FirstOrDefault(Function(x) x.Focused)
    End Function

    Private Shared Function NewDir() As String
        ' The "N" format gives 32 hex digits without dashes. Each test gets its own empty folder,
        ' so file counts see only that run's output.
        Dim d = Path.Combine(Path.GetTempPath(), "MELTANIA_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    <Fact>
    Public Sub Create_WritesLicenceFileWithFields()
        Dim dir = NewDir()
        RunForm(
            Sub(frm, msgs)
                Ctl(Of TextBox)(frm, "txt007MELTANIA010F010").Text = "テスト病院"
                Ctl(Of TextBox)(frm, "txt009MELTANIA010F010").Text = dir
                Ctl(Of CheckBox)(frm, "chk024MELTANIA010F010").Checked = True ' product 3, REQ_ACT 1
                Ctl(Of NumericUpDown)(frm, "num025MELTANIA010F010").Value = 5
                Ctl(Of Button)(frm, "btn004MELTANIA010F010").PerformClick()  ' 作成
                Assert.Equal(2, msgs.Count) ' confirmation, then completion
                Assert.Contains("よろしいですか", msgs(0))
                Assert.Contains("BT4License3.XML", msgs(1))
            End Sub)
        ' This runs after RunForm has disposed the form. Exactly one file, the licence file, may
        ' be in the folder.
        Assert.Equal({"BT4License3.XML"}, Directory.GetFiles(dir).Select(AddressOf Path.GetFileName).ToArray())
        Dim x = XElement.Load(Path.Combine(dir, "BT4License3.XML"))
        Assert.Equal("datLicConfContents", x.Name.LocalName)
        Assert.Equal("テスト病院", x.Element("HSP_NM").Value)
        Assert.Equal("5", x.Element("LIC_NUM").Value)
        Assert.Equal("1", x.Element("REQ_ACT").Value)
        Assert.Equal("", x.Element("STR_DT").Value)
        Assert.Equal("", x.Element("END_DT").Value)
        ' The expected hash is rebuilt from the same inputs: product "3", REQ_ACT 1, count 5 and
        ' empty start and end dates.
        Assert.Equal(MELTANIA.clsLicense.getHash("3", 1, 5, "", ""), x.Element("HASH_CD").Value)
        Assert.Matches("^[0-9a-f]{128}$", x.Element("HASH_CD").Value)
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub Create_RefusesEmptyHospitalName()
        Dim dir = NewDir()
        RunForm(
            Sub(frm, msgs)
                Ctl(Of TextBox)(frm, "txt009MELTANIA010F010").Text = dir
                Ctl(Of CheckBox)(frm, "chk014MELTANIA010F010").Checked = True
                ' ChkData is private, so it is reached by reflection. It shows the name message
                ' once, and the F7 press shows it a second time, which gives the two identical
                ' entries asserted below.
                Dim chkData = GetType(MELTANIA.MELTANIA010F010).GetMethod("ChkData", BindingFlags.NonPublic Or BindingFlags.Instance)
                Assert.False(CBool(chkData.Invoke(frm, Nothing)))
                Dim box = Ctl(Of TextBox)(frm, "txt007MELTANIA010F010")
                box.Focus()
                box.PreProcessMessage(Message.Create(box.Handle, &H100, New IntPtr(Keys.F7), IntPtr.Zero)) ' F7 作成
                Assert.Equal({"顧客名を入力してください", "顧客名を入力してください"}, msgs.ToArray())
                ' F12 after the message, handed as Mono's message loop hands a key: to the control with the keyboard
                Dim c = Focused(frm)
                Assert.True(c IsNot Nothing, "no control has the keyboard")
                c.PreProcessMessage(Message.Create(c.Handle, &H100, New IntPtr(Keys.F12), IntPtr.Zero))
                Assert.True(frm.IsDisposed)
            End Sub)
        ' Validation refused, so nothing was written to the folder.
        Assert.Empty(Directory.GetFiles(dir))
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub Load_TitleLabelHoldsItsText()
        RunForm(Sub(frm, msgs)
                    Dim lbl = Ctl(Of Label)(frm, "lbl002MELTANIA010F010")
                    ' The thread default was set to False before the form was made, so True means
                    ' the label sets compatible rendering itself.
                    Assert.True(lbl.UseCompatibleTextRendering)
                    Using g = lbl.CreateGraphics() ' Mono draws no line taller than the label's inside
                        Assert.True(g.MeasureString(lbl.Text, lbl.Font).Height <= lbl.ClientSize.Height, lbl.ClientSize.ToString())
                    End Using
                End Sub)
    End Sub

    <Fact>
    Public Sub Load_CountFieldsShowTheirNumberBesideTheSpinButtons()
        RunForm(
            Sub(frm, msgs)
                Dim nums = frm.Controls.OfType(Of NumericUpDown).ToList() ' 台数
                ' Only the form's direct children are counted, so a NumericUpDown placed inside a
                ' panel would not be included in the 20.
                Assert.Equal(20, nums.Count)
                For Each num In nums
                    ' Single fails the test unless there is exactly one text box, plus exactly one
                    ' other child taken as the spin buttons.
                    Dim box = num.Controls.OfType(Of TextBox).Single()
                    Dim spin = num.Controls.Cast(Of Control).Single(Function(c) c IsNot box)
                    ' The text box must end at or before the spin buttons' left edge, so the
                    ' number is not hidden beneath them.
                    Assert.True(box.Right <= spin.Left, num.Name & ": text box " & box.Bounds.ToString() & ", spin buttons " & spin.Bounds.ToString())
                Next
            End Sub)
    End Sub

End Class
