' A borderless window that converts text between characters and hexadecimal, decimal and Unicode
' code strings. Each conversion is handed to Core, with the separators and options read from the
' sign text boxes and check boxes. Custom edge and corner strips send WM_SYSCOMMAND so Windows
' runs its own move and size loops, while Resize enforces a 475×378 minimum and swaps button
' images. Background threads fade the window in on load, fade it out on closing, and repaint the
' title text every 100 ms; Load turns off the cross-thread check so these threads can set control
' properties. Minimizing hides the form into the tray icon, whose menu offers quick conversions
' through an InputBox and a balloon tip.
Imports System.Threading
Public Class frmASC2NUM
    Private Const LB_SETTABSTOPS As Integer = &H192
    ''' <summary>
    ''' Lets the form ask Windows to run a system move or size command, as if the caption or a
    ''' border had been grabbed.
    ''' </summary>
    Private Const WM_SYSCOMMAND As Integer = &H112
    ''' <summary>
    ''' Passed as wParam with WM_SYSCOMMAND from the title strip to start a window move.
    ''' </summary>
    Private Const SC_MOVE As Integer = &HF012
    Private cTranColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 0, 255)
    ''' <summary>
    ''' Members count up from &amp;HF001, so West=&amp;HF001, East=&amp;HF002 …
    ''' SouthEast=&amp;HF008. Each is passed as the WM_SYSCOMMAND wParam to size from that edge or
    ''' corner, so the member order must not change.
    ''' </summary>
    Public Enum DX
        West = &HF001
        East
        North
        NorthWest
        NorthEast
        South
        SouthWest
        SouthEast
    End Enum
    ''' <summary>
    ''' SendMessage is synchronous. For a move or size command it returns only after the user
    ''' releases the mouse and the drag has ended.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessage" _
    (ByVal hWnd As IntPtr, ByVal wMsg As Integer, _
      ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer

    ''' <summary>
    ''' Frees the mouse capture the clicked strip took on MouseDown, so Windows' move or size loop
    ''' can take the mouse over.
    ''' </summary>
    Declare Function ReleaseCapture Lib "user32" Alias "ReleaseCapture" () As Integer

    ''' <summary>
    ''' Dragging the title strip moves the window, but only with the left button and only in Normal
    ''' state.
    ''' </summary>
    Private Sub topicbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles topicbar.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And Me.WindowState = FormWindowState.Normal Then
            ReleaseCapture()
            ' Dims the window to 70% during the drag. Because SendMessage does not return until
            ' the drag ends, the division afterwards restores the earlier value, e.g. 1.0 → 0.7 →
            ' 1.0.
            Me.Opacity = Me.Opacity * 0.7
            SendMessage(Me.Handle, WM_SYSCOMMAND, SC_MOVE, 0)
            Me.Opacity = Me.Opacity / 0.7
        End If
    End Sub
    ''' <summary>
    ''' The left and right strips start a resize only while width is at least 475, the minimum
    ''' Resize enforces. The top and bottom strips check height against 378 in the same way.
    ''' </summary>
    Private Sub lbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbar.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And Me.Width >= 475 And Me.WindowState = FormWindowState.Normal Then
            ReleaseCapture()
            SendMessage(Me.Handle, WM_SYSCOMMAND, DX.West, 0)
        End If
    End Sub
    Private Sub rbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbar.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And Me.Width >= 475 And Me.WindowState = FormWindowState.Normal Then
            ReleaseCapture()
            SendMessage(Me.Handle, WM_SYSCOMMAND, DX.East, 0)
        End If
    End Sub
    Private Sub tbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbar.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And Me.Height >= 378 And Me.WindowState = FormWindowState.Normal Then
            ReleaseCapture()
            SendMessage(Me.Handle, WM_SYSCOMMAND, DX.North, 0)
        End If
    End Sub
    Private Sub fbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fbar.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And Me.Height >= 378 And Me.WindowState = FormWindowState.Normal Then
            ReleaseCapture()
            SendMessage(Me.Handle, WM_SYSCOMMAND, DX.South, 0)
        End If
    End Sub

    ''' <summary>
    ''' Corner strips size both dimensions at once with no minimum check here; Resize clamps any
    ''' result below 475×378.
    ''' </summary>
    Private Sub lfbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lfbar.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And Me.WindowState = FormWindowState.Normal Then
            ReleaseCapture()
            SendMessage(Me.Handle, WM_SYSCOMMAND, DX.SouthWest, 0)
        End If
    End Sub
    Private Sub rfbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rfbar.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And Me.WindowState = FormWindowState.Normal Then
            ReleaseCapture()
            SendMessage(Me.Handle, WM_SYSCOMMAND, DX.SouthEast, 0)
        End If
    End Sub
    ''' <summary>
    ''' A second pair of side strips that, unlike lbar and rbar, start resizing whatever the current
    ''' width is.
    ''' </summary>
    Private Sub lbar_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbar_1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And Me.WindowState = FormWindowState.Normal Then
            ReleaseCapture()
            SendMessage(Me.Handle, WM_SYSCOMMAND, DX.West, 0)
        End If
    End Sub
    Private Sub rbar_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbar_1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And Me.WindowState = FormWindowState.Normal Then
            ReleaseCapture()
            SendMessage(Me.Handle, WM_SYSCOMMAND, DX.East, 0)
        End If
    End Sub

    Private Sub ltbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ltbar.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And Me.WindowState = FormWindowState.Normal Then
            ReleaseCapture()
            SendMessage(Me.Handle, WM_SYSCOMMAND, DX.NorthWest, 0)
        End If
    End Sub
    Private Sub trbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trbar.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And Me.WindowState = FormWindowState.Normal Then
            ReleaseCapture()
            SendMessage(Me.Handle, WM_SYSCOMMAND, DX.NorthEast, 0)
        End If
    End Sub
    ''' <summary>
    ''' Exits the whole application, which still raises FormClosing and so runs the fade-out.
    ''' </summary>
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub MaxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub MinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub ResToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Enables only the window-state commands that would change the current state. For example,
    ''' when the form is maximized, Max is greyed out while Min and Restore stay enabled.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If Me.WindowState = FormWindowState.Maximized Then
            MaxToolStripMenuItem.Enabled = False
        Else
            MaxToolStripMenuItem.Enabled = True
        End If
        If Me.WindowState = FormWindowState.Minimized Then
            MinToolStripMenuItem.Enabled = False
        Else
            MinToolStripMenuItem.Enabled = True
        End If
        If Me.WindowState = FormWindowState.Normal Then
            ResToolStripMenuItem.Enabled = False
        Else
            ResToolStripMenuItem.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Runs on every size or state change, including those started by the strips, buttons, menus
    ''' and tray icon.
    ''' </summary>
    Private Sub frmASC2NUM_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' Clamps to 475×378 only in Normal state, so maximized and minimized sizes are left
            ' alone. Setting Width re-enters this handler, which then finds the size acceptable.
            If Me.Width < 475 And Me.WindowState = Windows.Forms.FormWindowState.Normal Then
                Me.Width = 475
            End If
            If Me.Height < 378 And Me.WindowState = Windows.Forms.FormWindowState.Normal Then
                Me.Height = 378
            End If
            ' Image index 2 is shown while maximized and index 1 in Normal state, so
            ' btnWindowsState follows the current state.
            If Me.WindowState = FormWindowState.Maximized Then
                btnWindowsState.Image = ImageListBtn.Images(2)
            End If
            If Me.WindowState = FormWindowState.Normal Then
                btnWindowsState.Image = ImageListBtn.Images(1)
            End If
            ' Minimizing hides the form and shows the tray icon instead. NotifyIcon.Tag serves as
            ' a once-only flag, so the hint balloon appears on the first minimize only.
            If Me.WindowState = FormWindowState.Minimized Then
                Me.Hide()
                NotifyIcon.BalloonTipTitle = "ASCII码随心换"
                NotifyIcon.BalloonTipText = "您可以通过点击右键查看菜单!"
                NotifyIcon.Visible = True
                If NotifyIcon.Tag Is Nothing Then
                    NotifyIcon.ShowBalloonTip(30)
                    NotifyIcon.Tag = 1
                End If
            End If
        Catch ex As Exception
            SomeThing.ExceptionHandle(ex, "frmASC2NUM_Resize")
        End Try
    End Sub

    Private Sub iconbar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles iconbar.DoubleClick
        Application.Exit()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Toggles between Normal and Maximized; any state other than Normal goes back to Normal. The
    ''' image is set here as well as in Resize.
    ''' </summary>
    Private Sub btnWindowsState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWindowsState.Click
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
            btnWindowsState.Image = ImageListBtn.Images(1)
        End If
    End Sub

    ''' <summary>
    ''' Images 4 and 5 show whether always-on-top is off or on.
    ''' </summary>
    Private Sub btnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTop.Click
        If Me.TopMost = False Then
            Me.TopMost = True
            btnTop.Image = ImageListBtn.Images(5)
        Else
            Me.TopMost = False
            btnTop.Image = ImageListBtn.Images(4)
        End If
    End Sub

    Private Sub btnMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub frmASC2NUM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Turns off the WinForms cross-thread check so ReDraw, the fade threads and the conversion
        ' threads can set control properties directly; all of them rely on it.
        Control.CheckForIllegalCrossThreadCalls = False
        Dim trdReDraw As New Threading.Thread(AddressOf ReDraw)
        trdReDraw.Start()
        btnMin.Image = ImageListBtn.Images(0)
        btnClose.Image = ImageListBtn.Images(3)
        btnTop.Image = ImageListBtn.Images(4)

        labVersion.Text = "版本 " & Application.ProductVersion
        ' Starts fully transparent; _trdOpen then raises the opacity so the form fades in.
        Me.Opacity = 0
        Dim trdOpen As New Threading.Thread(AddressOf _trdOpen)
        trdOpen.Start()
    End Sub
    ''' <summary>
    ''' Steps i from 0 to 100 by 2: 51 steps 20 ms apart, so opacity rises from 0 to 1 in about one
    ''' second.
    ''' </summary>
    Public Sub _trdOpen()
        For i As Integer = 0 To 100 Step 2
            Me.Opacity = i / 100
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>
    ''' Blocks the UI thread and polls the fade-out thread every 10 ms until it has stopped, so
    ''' closing continues only after the fade has finished.
    ''' </summary>
    Private Sub frmASC2NUM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim TrdClose As New Threading.Thread(AddressOf _trdClose)
        TrdClose.Start()
        While TrdClose.ThreadState <> Threading.ThreadState.Stopped
            Threading.Thread.Sleep(10)
        End While
    End Sub
    Public Sub _trdClose()
        ' Starts from the current opacity. At 0.7, i runs 30, 32 … 100 and opacity falls 0.70,
        ' 0.68 … 0.00, so a form already dimmed by the transparency option fades from there
        ' instead of jumping to 1.
        For i As Integer = 100 - Me.Opacity * 100 To 100 Step 2
            Me.Opacity = (100 - i) / 100
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>
    ''' Draws the form's Text in white over the title strip every 100 ms on its own thread. Drawing
    ''' through CreateGraphics does not persist, so the loop keeps redrawing after anything else
    ''' repaints the strip.
    ''' </summary>
    Private Sub ReDraw()
        Try
            ' The 1 And part only leaves the null test. The loop ends when the strip is disposed
            ' at shutdown and drawing raises ObjectDisposedException, which the empty Catch below
            ' ends quietly.
            While 1 And topicbar IsNot Nothing
                Dim f As Graphics = topicbar.CreateGraphics
                Dim fStringFormat As StringFormat = New StringFormat()
                fStringFormat.Alignment = StringAlignment.Near
                fStringFormat.LineAlignment = StringAlignment.Near
                f.DrawString(Me.Text, Me.Font, Brushes.White, Me.topicbar.ClientRectangle, fStringFormat)
                ' Both objects are created and disposed on each pass, so no graphics objects pile
                ' up over the endless loop.
                fStringFormat.Dispose() : f.Dispose()
                Threading.Thread.Sleep(100)
            End While
        Catch ex As ObjectDisposedException

        Catch ex As Exception
            SomeThing.ExceptionHandle(ex, "ReDraw")
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Opacity is the slider value over its maximum: Value 60 of Maximum 100 gives 0.6 and the
    ''' label shows 60%. Unchecking restores full opacity, but the label still shows the slider's
    ''' percentage.
    ''' </summary>
    Private Sub cbxTouMing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTouMing.CheckedChanged
        Select Case cbxTouMing.Checked
            Case False
                Me.Opacity = 1
            Case True
                Me.Opacity = tbrTouMing.Value / tbrTouMing.Maximum
        End Select
        labOpacity.Text = CInt(tbrTouMing.Value / tbrTouMing.Maximum * 100) & "%"
    End Sub

    ''' <summary>
    ''' Moving the slider changes opacity only while the box is checked; the label follows the
    ''' slider either way.
    ''' </summary>
    Private Sub tbrTouMing_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbrTouMing.Scroll
        If cbxTouMing.CheckState = CheckState.Checked Then
            Me.Opacity = tbrTouMing.Value / tbrTouMing.Maximum
        End If
        labOpacity.Text = CInt(tbrTouMing.Value / tbrTouMing.Maximum * 100) & "%"
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtAscii.Text = ""
        txtNumH.Text = ""
        txtNumD.Text = ""
        txtUni.Text = ""
    End Sub

    ''' <summary>
    ''' The default frmAbout instance copies this form's opacity and always-on-top setting, then
    ''' opens modally.
    ''' </summary>
    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        frmAbout.Opacity = Me.Opacity
        If Me.TopMost = True Then
            frmAbout.TopMost = True
        End If
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each output box gets its own thread. All three read txtAscii and the options at their own
    ''' time and write only their own box, so they may finish in any order.
    ''' </summary>
    Private Sub btnASC2NUM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnASC2NUM.Click
        Dim trdAsc2NumH As New Threading.Thread(AddressOf _trdAsc2NumH)
        Dim trdAsc2NumD As New Threading.Thread(AddressOf _trdAsc2NumD)
        Dim trdAsc2Uni As New Threading.Thread(AddressOf _trdAsc2Uni)
        trdAsc2NumH.Start()
        trdAsc2NumD.Start()
        trdAsc2Uni.Start()
    End Sub
    Private Sub _trdAsc2NumH()
        txtNumH.Text = Core.Asc2NumH(txtAscii.Text, txtNumHSign.Text, cbxNumH.CheckState)
    End Sub
    Private Sub _trdAsc2NumD()
        txtNumD.Text = Core.Asc2NumD(txtAscii.Text, txtNumDSign.Text, cbxNumD.CheckState)
    End Sub
    Private Sub _trdAsc2Uni()
        txtUni.Text = Core.Asc2Uni(txtAscii.Text, txtUniSign.Text)
    End Sub

    ''' <summary>
    ''' The reverse conversions run on the UI thread and each writes only txtAscii, using the
    ''' separator typed for that code form.
    ''' </summary>
    Private Sub btnNumH2ASC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumH2ASC.Click
        txtAscii.Text = Core.NumH2Asc(txtNumH.Text, txtNumHSign.Text)
    End Sub

    Private Sub btnNumD2ASC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumD2ASC.Click
        txtAscii.Text = Core.NumD2Asc(txtNumD.Text, txtNumDSign.Text)
    End Sub

    Private Sub btnUni2ASC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUni2ASC.Click
        txtAscii.Text = Core.Uni2Asc(txtUni.Text, txtUniSign.Text)
    End Sub

    ''' <summary>
    ''' Whichever box has focus decides what Enter does: while txtAscii has focus, Enter runs
    ''' btnASC2NUM, and each box below sets its own reverse conversion.
    ''' </summary>
    Private Sub txtAscii_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAscii.GotFocus
        Me.AcceptButton = btnASC2NUM
    End Sub

    Private Sub txtNumH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumH.GotFocus
        Me.AcceptButton = btnNumH2ASC
    End Sub

    Private Sub txtNumD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumD.GotFocus
        Me.AcceptButton = btnNumD2ASC
    End Sub

    Private Sub txtUni_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUni.GotFocus
        Me.AcceptButton = btnUni2ASC
    End Sub

    ''' <summary>
    ''' The caption is the toggle state. With the separator→space caption, each code box passes a
    ''' space and then its separator to Core.Convert; the other caption passes them in reverse
    ''' order, and the caption flips after each pass.
    ''' </summary>
    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        If btnConvert.Text = "分隔符→空格" Then
            txtNumH.Text = Core.Convert(txtNumH.Text, " ", txtNumHSign.Text)
            txtNumD.Text = Core.Convert(txtNumD.Text, " ", txtNumDSign.Text)
            txtUni.Text = Core.Convert(txtUni.Text, " ", txtUniSign.Text)
            btnConvert.Text = "分隔符←空格"
        Else
            txtNumH.Text = Core.Convert(txtNumH.Text, txtNumHSign.Text, " ")
            txtNumD.Text = Core.Convert(txtNumD.Text, txtNumDSign.Text, " ")
            txtUni.Text = Core.Convert(txtUni.Text, txtUniSign.Text, " ")
            btnConvert.Text = "分隔符→空格"
        End If


    End Sub

    ''' <summary>
    ''' Filters typed keys for hex. Codes 0–32 (Backspace, Enter, Ctrl+V, space), digits and A–F
    ''' pass unchanged; a–f are uppercased by subtracting 32 ('b' 98 → 'B' 66); any other key is
    ''' replaced by Chr(0).
    ''' </summary>
    Private Sub txtNumH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumH.KeyPress
        Select Case e.KeyChar
            Case Chr(0) To Chr(32)
            Case "0"c To "9"c
            Case "A"c To "F"c
            Case "a"c To "f"c
                e.KeyChar = Chr(Asc(e.KeyChar) - 32)
            Case Else
                e.KeyChar = Chr(0)
        End Select
    End Sub

    ''' <summary>
    ''' Decimal codes accept the same control range, digits and the minus sign only.
    ''' </summary>
    Private Sub txtNumD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumD.KeyPress
        Select Case e.KeyChar
            Case Chr(0) To Chr(32)
            Case "0"c To "9"c
            Case "-"c
            Case Else
                e.KeyChar = Chr(0)
        End Select
    End Sub

    ''' <summary>
    ''' Same hex filter and uppercasing as txtNumH.
    ''' </summary>
    Private Sub txtUni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUni.KeyPress
        Select Case e.KeyChar
            Case Chr(0) To Chr(32)
            Case "0"c To "9"c
            Case "A"c To "F"c
            Case "a"c To "f"c
                e.KeyChar = Chr(Asc(e.KeyChar) - 32)
            Case Else
                e.KeyChar = Chr(0)
        End Select
    End Sub

    Private Sub MyHomePage_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles MyHomePage.LinkClicked
        SomeThing.OpenLink("http://blog.example/item/update.html")
    End Sub
    Private Sub lblMyWebSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMyWebSite.LinkClicked
        SomeThing.OpenLink("http://www.homepage.example")
    End Sub

    ''' <summary>
    ''' Clicking a separator box selects its whole content, so a new separator can be typed straight
    ''' over it.
    ''' </summary>
    Private Sub txtUniSign_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtUniSign.MouseClick
        txtUniSign.SelectAll()
    End Sub

    Private Sub txtNumHSign_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNumHSign.MouseClick
        txtNumHSign.SelectAll()
    End Sub

    Private Sub txtNumDSign_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNumDSign.MouseClick
        txtNumDSign.SelectAll()
    End Sub

    ''' <summary>
    ''' Hides the tray icon, shows the form again and returns it to Normal, which runs Resize and
    ''' resets the state button image.
    ''' </summary>
    Private Sub NotifyIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon.MouseDoubleClick
        NotifyIcon.Visible = False
        Me.Show()
        Me.WindowState = Windows.Forms.FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' The tray menu items reuse the button handlers, so About and Exit behave the same from either
    ''' place.
    ''' </summary>
    Private Sub 关于AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于AToolStripMenuItem.Click
        btnAbout_Click(sender, e)
    End Sub

    Private Sub 退出XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出XToolStripMenuItem.Click
        btnExit_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Same restore steps as double-clicking the tray icon.
    ''' </summary>
    Private Sub 显示窗体SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示窗体SToolStripMenuItem.Click
        NotifyIcon.Visible = False
        Me.Show()
        Me.WindowState = Windows.Forms.FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Member names are shown to the user: SmpConvert uses ToString() as the InputBox title and in
    ''' the balloon title, so renaming a member changes that text.
    ''' </summary>
    Public Enum ASCIIStyle
        字符转各种编码 = 0
        _16进制ASCII码转字符
        _10进制ASCII码转字符
        Unicode编码转字符
    End Enum

    ''' <summary>
    ''' Quick conversion for the tray menu: reads one string from an InputBox and shows the result
    ''' in a balloon tip, using the same separators and check boxes as the main window.
    ''' </summary>
    Private Sub SmpConvert(ByVal style As ASCIIStyle)
        Try
            Dim Result As String
            Result = InputBox("请输入:", style.ToString())
            ' InputBox returns an empty string on Cancel as well as on empty input, so both cases
            ' end here without a balloon.
            If Result <> "" Then
                Select Case style
                    Case ASCIIStyle.字符转各种编码
                        ' The encode case puts all three code forms on separate lines, decimal
                        ' first, then hex, then Unicode.
                        Result = "10进制结果:" & Core.Asc2NumD(Result, txtNumDSign.Text, cbxNumD.CheckState) & _
                       vbNewLine & "16进制结果:" & Core.Asc2NumH(Result, txtNumHSign.Text, cbxNumH.CheckState) & _
                       vbNewLine & "Unicode结果:" & Core.Asc2Uni(Result, txtUniSign.Text) & vbNewLine
                    Case ASCIIStyle._10进制ASCII码转字符
                        Result = Core.NumD2Asc(Result, txtNumDSign.Text)
                    Case ASCIIStyle._16进制ASCII码转字符
                        Result = Core.NumH2Asc(Result, txtNumHSign.Text)
                    Case ASCIIStyle.Unicode编码转字符
                        Result = Core.Uni2Asc(Result, txtUniSign.Text)
                End Select
                NotifyIcon.BalloonTipTitle = style.ToString() & "的结果"
                NotifyIcon.BalloonTipText = Result
                NotifyIcon.ShowBalloonTip(30)
            End If
        Catch ex As Exception
            SomeThing.ExceptionHandle(ex, "SmpConvert")
        End Try
    End Sub

    Private Sub HASCIIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HASCIIToolStripMenuItem.Click
        SmpConvert(ASCIIStyle._16进制ASCII码转字符)
    End Sub

    Private Sub DASCIIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DASCIIToolStripMenuItem.Click
        SmpConvert(ASCIIStyle._10进制ASCII码转字符)
    End Sub

    Private Sub UASCIIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UASCIIToolStripMenuItem.Click
        SmpConvert(ASCIIStyle.Unicode编码转字符)
    End Sub

    Private Sub ASCII其他ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASCII其他ToolStripMenuItem.Click
        SmpConvert(ASCIIStyle.字符转各种编码)
    End Sub
End Class
