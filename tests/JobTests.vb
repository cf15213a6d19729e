''' <summary>One short test for each job of the window, through its own controls and events.</summary>
<Collection("program")>
Public Class JobTests
    Private ReadOnly app As AppFixture
    Private ReadOnly f As frmASC2NUM

    ''' <summary>
    ''' The fixture is shared by every test in the collection, so each test acts on the same open
    ''' window.
    ''' </summary>
    Public Sub New(ByVal fixture As AppFixture)
        app = fixture
        f = fixture.Form
        ' A new instance is created for each test, so this puts back empty boxes, the default
        ' separators and the default options before every test, whatever the last test left.
        app.Fresh()
    End Sub

    ''' <summary>
    ''' Empties the three code boxes first so that the wait below cannot pass on a previous result.
    ''' It waits until all three are non-empty because the conversion fills them separately. It
    ''' returns hexadecimal, decimal and Unicode, in that order.
    ''' </summary>
    Private Function Converted(ByVal text As String) As String()
        app.Run(Sub()
                    f.txtNumH.Text = "" : f.txtNumD.Text = "" : f.txtUni.Text = ""
                    f.txtAscii.Text = text
                End Sub)
        app.ToCodes()
        app.WaitFor(Function() f.txtNumH.Text <> "" AndAlso f.txtNumD.Text <> "" AndAlso f.txtUni.Text <> "")
        Return app.Get(Function() New String() {f.txtNumH.Text, f.txtNumD.Text, f.txtUni.Text})
    End Function

    ''' <summary>
    ''' The version label must equal "版本 " followed by the assembly's informational version. The
    ''' title buttons are compared with ImageListBtn entries 0, 3 and 4 by a single pixel each.
    ''' </summary>
    <Fact>
    Public Sub StartSetsVersionAndTitleButtons()
        Dim version = GetType(frmASC2NUM).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False)
        Assert.Equal("版本 " & DirectCast(version(0), Reflection.AssemblyInformationalVersionAttribute).InformationalVersion, app.Get(Function() f.labVersion.Text))
        app.Run(Sub()
                    Assert.Equal(AppFixture.Pixel(f.ImageListBtn.Images(0)), AppFixture.Pixel(f.btnMin.Image))
                    Assert.Equal(AppFixture.Pixel(f.ImageListBtn.Images(3)), AppFixture.Pixel(f.btnClose.Image))
                    Assert.Equal(AppFixture.Pixel(f.ImageListBtn.Images(4)), AppFixture.Pixel(f.btnTop.Image))
                End Sub)
    End Sub

    <Fact>
    Public Sub TextToCodesWithSeparatorsAndOptions()
        ' With the defaults from Fresh (hexadecimal unchecked, decimal checked), 中 stays one
        ' hexadecimal token D6D0. Its decimal is that code read as a signed 16-bit number: 0xD6D0
        ' = 54992, and 54992 - 65536 = -10544.
        Assert.Equal(New String() {"%41%D6D0", ",65,-10544", ",0041,4E2D"}, Converted("A中"))
        app.Run(Sub()
                    ' The three sign boxes set each box's separator. Checking cbxNumH splits 中
                    ' into ;D6;D0, and unchecking cbxNumD makes the expected decimal 10544 with no
                    ' minus sign.
                    f.txtNumHSign.Text = ";" : f.txtNumDSign.Text = "/" : f.txtUniSign.Text = "."
                    f.cbxNumH.Checked = True : f.cbxNumD.Checked = False
                End Sub)
        Assert.Equal(New String() {";41;D6;D0", "/65/10544", ".0041.4E2D"}, Converted("A中"))
    End Sub

    <Fact>
    Public Sub HexadecimalToText()
        ' The input has no leading separator and gives 中 as two separate bytes, and it still
        ' decodes.
        Assert.Equal("B中A", app.Back(f.txtNumH, f.btnNumH2ASC, "42%D6%D0%41"))
    End Sub

    <Fact>
    Public Sub DecimalToText()
        ' The test expects the signed form -10544, the unsigned form 10544 and 54992 (0xD6D0) all
        ' to decode to 中.
        Assert.Equal("A中中中", app.Back(f.txtNumD, f.btnNumD2ASC, "65,-10544,10544,54992"))
    End Sub

    <Fact>
    Public Sub UnicodeToText()
        ' Lower-case hexadecimal digits are accepted in the Unicode box.
        Assert.Equal("A中", app.Back(f.txtUni, f.btnUni2ASC, "0041,4e2d"))
    End Sub

    <Fact>
    Public Sub SeparatorsToSpacesAndBack()
        ' The first click swaps each separator for a space and changes the button text. The second
        ' click puts back the separators from the sign boxes, which are %, "," and "," after
        ' Fresh.
        Converted("AB")
        app.Run(Sub() f.btnConvert.PerformClick())
        Assert.Equal(New String() {" 41 42", " 65 66", " 0041 0042", "分隔符←空格"},
                     app.Get(Function() New String() {f.txtNumH.Text, f.txtNumD.Text, f.txtUni.Text, f.btnConvert.Text}))
        app.Run(Sub() f.btnConvert.PerformClick())
        Assert.Equal(New String() {"%41%42", ",65,66", ",0041,0042", "分隔符→空格"},
                     app.Get(Function() New String() {f.txtNumH.Text, f.txtNumD.Text, f.txtUni.Text, f.btnConvert.Text}))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheFourBoxes()
        Converted("AB")
        app.Run(Sub() f.btnClear.PerformClick())
        Assert.Equal(New String() {"", "", "", ""},
                     app.Get(Function() New String() {f.txtAscii.Text, f.txtNumH.Text, f.txtNumD.Text, f.txtUni.Text}))
    End Sub

    <Fact>
    Public Sub KeyFiltersOfTheCodeBoxes()
        ' Raises KeyPress through the protected method on the UI thread and returns the KeyChar
        ' the handler left. ChrW(0) means the key was swallowed.
        Dim typed = Function(box As TextBox, key As Char) app.Get(
            Function()
                Dim e As New KeyPressEventArgs(key)
                AppFixture.Raise(box, "OnKeyPress", e)
                Return e.KeyChar
            End Function)
        ' The hexadecimal box upper-cases a to f, lets digits and space through, and swallows g.
        Assert.Equal(New Char() {"A"c, "F"c, "0"c, ChrW(0), " "c}, "aF0g ".Select(Function(c) typed(f.txtNumH, c)).ToArray())
        Assert.Equal(New Char() {"C"c, "9"c, ChrW(0)}, "c9x".Select(Function(c) typed(f.txtUni, c)).ToArray())
        ' The decimal box keeps digits and the minus sign and swallows letters of either case.
        Assert.Equal(New Char() {"7"c, "-"c, ChrW(0), ChrW(0)}, "7-aA".Select(Function(c) typed(f.txtNumD, c)).ToArray())
    End Sub

    <Fact>
    Public Sub Transparency()
        app.Run(Sub() f.cbxTouMing.Checked = True)
        ' With the track bar at 12 of 22, opacity is 12/22 ≈ 0.545 and the label rounds it to 55%.
        ' The third argument compares to two decimal places.
        Assert.Equal(12 / 22, app.Get(Function() f.Opacity), 2)
        Assert.Equal("55%", app.Get(Function() f.labOpacity.Text))
        app.Run(Sub()
                    f.tbrTouMing.Value = 22
                    AppFixture.Raise(f.tbrTouMing, "OnScroll", EventArgs.Empty)
                End Sub)
        Assert.Equal(1.0, app.Get(Function() f.Opacity), 2)
        Assert.Equal("100%", app.Get(Function() f.labOpacity.Text))
        app.Run(Sub()
                    ' When transparency is off, the scroll still updates the label (2/22 ≈ 9%) but
                    ' opacity stays at 1.
                    f.tbrTouMing.Value = 2
                    f.cbxTouMing.Checked = False
                    AppFixture.Raise(f.tbrTouMing, "OnScroll", EventArgs.Empty)
                End Sub)
        Assert.Equal(1.0, app.Get(Function() f.Opacity), 2)
        Assert.Equal("9%", app.Get(Function() f.labOpacity.Text))
        ' Puts the track bar back at 12, because Fresh does not reset it and other tests expect
        ' 12/22.
        app.Run(Sub() f.tbrTouMing.Value = 12)
    End Sub

    <Fact>
    Public Sub AlwaysOnTop()
        ' Each click toggles TopMost and swaps the button image between ImageListBtn entries 5 and
        ' 4.
        app.Run(Sub() AppFixture.Raise(f.btnTop, "OnClick", EventArgs.Empty))
        Assert.True(app.Get(Function() f.TopMost))
        app.Run(Sub() Assert.Equal(AppFixture.Pixel(f.ImageListBtn.Images(5)), AppFixture.Pixel(f.btnTop.Image)))
        app.Run(Sub() AppFixture.Raise(f.btnTop, "OnClick", EventArgs.Empty))
        Assert.False(app.Get(Function() f.TopMost))
        app.Run(Sub() Assert.Equal(AppFixture.Pixel(f.ImageListBtn.Images(4)), AppFixture.Pixel(f.btnTop.Image)))
    End Sub

    ''' <summary>
    ''' Raises the context menu's Opening event so the form's handler sets the items' Enabled state.
    ''' Returns Enabled for restore, minimize and maximize, in that order.
    ''' </summary>
    Private Function MenuEnabled() As Boolean()
        Return app.Get(Function()
                           AppFixture.Raise(f.ContextMenuStrip1, "OnOpening", New System.ComponentModel.CancelEventArgs())
                           Return New Boolean() {f.ResToolStripMenuItem.Enabled, f.MinToolStripMenuItem.Enabled, f.MaxToolStripMenuItem.Enabled}
                       End Function)
    End Function

    <Fact>
    Public Sub MaximizeRestoreAndMinimumSize()
        app.Run(Sub() AppFixture.Raise(f.btnWindowsState, "OnClick", EventArgs.Empty))
        ' Uses WaitFor instead of an immediate assert, so a window state or image that is applied
        ' after the click still passes.
        app.WaitFor(Function() f.WindowState = FormWindowState.Maximized)
        app.WaitFor(Function() AppFixture.Pixel(f.btnWindowsState.Image) = AppFixture.Pixel(f.ImageListBtn.Images(2)))
        ' When maximized, restore and minimize are enabled and maximize is not.
        Assert.Equal(New Boolean() {True, True, False}, MenuEnabled())
        app.Run(Sub() AppFixture.Raise(f.btnWindowsState, "OnClick", EventArgs.Empty))
        app.WaitFor(Function() f.WindowState = FormWindowState.Normal)
        app.Run(Sub() Assert.Equal(AppFixture.Pixel(f.ImageListBtn.Images(1)), AppFixture.Pixel(f.btnWindowsState.Image)))
        Assert.Equal(New Boolean() {False, True, True}, MenuEnabled())
        app.Run(Sub() f.Size = New System.Drawing.Size(300, 200))
        ' Asking for 300×200 must leave the window at least 475×378.
        Assert.True(app.Get(Function() f.Width >= 475 AndAlso f.Height >= 378))
    End Sub

    ''' <remarks>
    ''' Under Mono, Show raises Resize while the window still reads as minimized, so the Resize
    ''' handler hides the form and shows the tray icon again before the show item restores the
    ''' window state, which maps the window back on screen. Only that state is checked here.
    ''' </remarks>
    <Fact>
    Public Sub MinimizeToTrayAndShowAgain()
        app.Run(Sub() AppFixture.Raise(f.btnMin, "OnClick", EventArgs.Empty))
        ' Minimizing hides the form and shows the tray icon.
        app.WaitFor(Function() Not f.Visible AndAlso f.NotifyIcon.Visible AndAlso f.WindowState = FormWindowState.Minimized)
        Try
            app.Run(Sub() f.显示窗体SToolStripMenuItem.PerformClick())
            app.WaitFor(Function() f.WindowState = FormWindowState.Normal)
        Finally
            ' Runs even if the test fails, so that later tests find the window visible and the
            ' tray icon hidden.
            app.Run(Sub()
                        f.WindowState = FormWindowState.Normal
                        f.Show()
                        f.NotifyIcon.Visible = False
                    End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub TrayQuickConversion()
        ' Clicks a tray item, types the answer into the input box it opens, and joins the dialog's
        ' title with the balloon tip's title and text.
        Dim quick = Function(item As ToolStripMenuItem, answer As String)
                        Dim box = app.Dialog(Sub() item.PerformClick(), answer)
                        Assert.NotNull(box)
                        Return app.Get(Function() box.Text & "|" & f.NotifyIcon.BalloonTipTitle & "|" & f.NotifyIcon.BalloonTipText)
                    End Function
        ' Checked, so the tray result shows 中 as the two bytes %D6%D0.
        app.Run(Sub() f.cbxNumH.Checked = True)
        Assert.Equal("字符转各种编码|字符转各种编码的结果|10进制结果:,65,-10544" & vbNewLine & "16进制结果:%41%D6%D0" & vbNewLine & "Unicode结果:,0041,4E2D" & vbNewLine,
                     quick(f.ASCII其他ToolStripMenuItem, "A中"))
        Assert.Equal("_16进制ASCII码转字符|_16进制ASCII码转字符的结果|A中", quick(f.HASCIIToolStripMenuItem, "41%D6D0"))
        Assert.Equal("_10进制ASCII码转字符|_10进制ASCII码转字符的结果|A中", quick(f.DASCIIToolStripMenuItem, "65,-10544"))
        Assert.Equal("Unicode编码转字符|Unicode编码转字符的结果|A中", quick(f.UASCIIToolStripMenuItem, "0041,4E2D"))
    End Sub

    <Fact>
    Public Sub AboutTakesOpacityAndTopMost()
        app.Run(Sub()
                    f.cbxTouMing.Checked = True
                    f.TopMost = True
                End Sub)
        Dim about = app.Dialog(Sub() f.btnAbout.PerformClick())
        Assert.IsType(Of frmAbout)(about)
        ' The About window takes its opacity and TopMost from the main window when it opens. Both
        ' are reset afterwards for the tests that follow.
        Assert.Equal(app.Get(Function() f.Opacity), app.Get(Function() about.Opacity), 2)
        Assert.True(app.Get(Function() about.TopMost))
        app.Run(Sub()
                    f.cbxTouMing.Checked = False
                    f.TopMost = False
                End Sub)
    End Sub
End Class
