<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmASC2NUM
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmASC2NUM))
        Me.iconbar = New System.Windows.Forms.PictureBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ResToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MaxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.topicbar = New System.Windows.Forms.PictureBox
        Me.lbar = New System.Windows.Forms.PictureBox
        Me.lfbar = New System.Windows.Forms.PictureBox
        Me.fbar = New System.Windows.Forms.PictureBox
        Me.rfbar = New System.Windows.Forms.PictureBox
        Me.trbar = New System.Windows.Forms.PictureBox
        Me.rbar = New System.Windows.Forms.PictureBox
        Me.ltbar = New System.Windows.Forms.PictureBox
        Me.tbar = New System.Windows.Forms.PictureBox
        Me.lbar_1 = New System.Windows.Forms.PictureBox
        Me.rbar_1 = New System.Windows.Forms.PictureBox
        Me.btnClose = New System.Windows.Forms.PictureBox
        Me.btnWindowsState = New System.Windows.Forms.PictureBox
        Me.btnMin = New System.Windows.Forms.PictureBox
        Me.ImageListBtn = New System.Windows.Forms.ImageList(Me.components)
        Me.btnTop = New System.Windows.Forms.PictureBox
        Me.gbxTouMing = New System.Windows.Forms.GroupBox
        Me.labOpacity = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbrTouMing = New System.Windows.Forms.TrackBar
        Me.cbxTouMing = New System.Windows.Forms.CheckBox
        Me.labVersion = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnNumH2ASC = New System.Windows.Forms.Button
        Me.btnNumD2ASC = New System.Windows.Forms.Button
        Me.btnUni2ASC = New System.Windows.Forms.Button
        Me.btnASC2NUM = New System.Windows.Forms.Button
        Me.txtUni = New System.Windows.Forms.TextBox
        Me.txtNumD = New System.Windows.Forms.TextBox
        Me.txtNumH = New System.Windows.Forms.TextBox
        Me.txtAscii = New System.Windows.Forms.TextBox
        Me.gbxOperate = New System.Windows.Forms.GroupBox
        Me.btnConvert = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnAbout = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.gbxNumH = New System.Windows.Forms.GroupBox
        Me.cbxNumD = New System.Windows.Forms.CheckBox
        Me.cbxNumH = New System.Windows.Forms.CheckBox
        Me.gbxFen = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtUniSign = New System.Windows.Forms.TextBox
        Me.txtNumDSign = New System.Windows.Forms.TextBox
        Me.txtNumHSign = New System.Windows.Forms.TextBox
        Me.MyHomePage = New System.Windows.Forms.LinkLabel
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.niCms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.显示窗体SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.ASCII其他ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HASCIIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DASCIIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UASCIIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.关于AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.退出XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lblMyWebSite = New System.Windows.Forms.LinkLabel
        CType(Me.iconbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.topicbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lfbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rfbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ltbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbar_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbar_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnWindowsState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxTouMing.SuspendLayout()
        CType(Me.tbrTouMing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.gbxOperate.SuspendLayout()
        Me.gbxNumH.SuspendLayout()
        Me.gbxFen.SuspendLayout()
        Me.niCms.SuspendLayout()
        Me.SuspendLayout()
        '
        'iconbar
        '
        Me.iconbar.BackgroundImage = CType(resources.GetObject("iconbar.BackgroundImage"), System.Drawing.Image)
        Me.iconbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.iconbar.ContextMenuStrip = Me.ContextMenuStrip1
        Me.iconbar.Image = CType(resources.GetObject("iconbar.Image"), System.Drawing.Image)
        Me.iconbar.Location = New System.Drawing.Point(5, 5)
        Me.iconbar.Name = "iconbar"
        Me.iconbar.Padding = New System.Windows.Forms.Padding(2)
        Me.iconbar.Size = New System.Drawing.Size(15, 15)
        Me.iconbar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.iconbar.TabIndex = 0
        Me.iconbar.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResToolStripMenuItem, Me.MinToolStripMenuItem, Me.MaxToolStripMenuItem, Me.ToolStripMenuItem1, Me.CloseToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(154, 98)
        '
        'ResToolStripMenuItem
        '
        Me.ResToolStripMenuItem.Name = "ResToolStripMenuItem"
        Me.ResToolStripMenuItem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ResToolStripMenuItem.Text = "还原(&R)"
        '
        'MinToolStripMenuItem
        '
        Me.MinToolStripMenuItem.Name = "MinToolStripMenuItem"
        Me.MinToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.MinToolStripMenuItem.Text = "最小化(&N)"
        '
        'MaxToolStripMenuItem
        '
        Me.MaxToolStripMenuItem.Name = "MaxToolStripMenuItem"
        Me.MaxToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.MaxToolStripMenuItem.Text = "最大化(&X)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(150, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CloseToolStripMenuItem.Text = "关闭(&C)"
        '
        'topicbar
        '
        Me.topicbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topicbar.BackgroundImage = CType(resources.GetObject("topicbar.BackgroundImage"), System.Drawing.Image)
        Me.topicbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topicbar.ContextMenuStrip = Me.ContextMenuStrip1
        Me.topicbar.Location = New System.Drawing.Point(20, 5)
        Me.topicbar.Name = "topicbar"
        Me.topicbar.Size = New System.Drawing.Size(450, 15)
        Me.topicbar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.topicbar.TabIndex = 1
        Me.topicbar.TabStop = False
        '
        'lbar
        '
        Me.lbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbar.BackgroundImage = CType(resources.GetObject("lbar.BackgroundImage"), System.Drawing.Image)
        Me.lbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lbar.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.lbar.Location = New System.Drawing.Point(0, 20)
        Me.lbar.Name = "lbar"
        Me.lbar.Size = New System.Drawing.Size(5, 353)
        Me.lbar.TabIndex = 2
        Me.lbar.TabStop = False
        '
        'lfbar
        '
        Me.lfbar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lfbar.BackgroundImage = CType(resources.GetObject("lfbar.BackgroundImage"), System.Drawing.Image)
        Me.lfbar.Cursor = System.Windows.Forms.Cursors.SizeNESW
        Me.lfbar.Location = New System.Drawing.Point(0, 373)
        Me.lfbar.Name = "lfbar"
        Me.lfbar.Size = New System.Drawing.Size(5, 5)
        Me.lfbar.TabIndex = 3
        Me.lfbar.TabStop = False
        '
        'fbar
        '
        Me.fbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fbar.BackgroundImage = CType(resources.GetObject("fbar.BackgroundImage"), System.Drawing.Image)
        Me.fbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fbar.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.fbar.Location = New System.Drawing.Point(5, 373)
        Me.fbar.Name = "fbar"
        Me.fbar.Size = New System.Drawing.Size(465, 5)
        Me.fbar.TabIndex = 4
        Me.fbar.TabStop = False
        '
        'rfbar
        '
        Me.rfbar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rfbar.BackgroundImage = CType(resources.GetObject("rfbar.BackgroundImage"), System.Drawing.Image)
        Me.rfbar.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.rfbar.Location = New System.Drawing.Point(470, 373)
        Me.rfbar.Name = "rfbar"
        Me.rfbar.Size = New System.Drawing.Size(5, 5)
        Me.rfbar.TabIndex = 5
        Me.rfbar.TabStop = False
        '
        'trbar
        '
        Me.trbar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trbar.BackgroundImage = CType(resources.GetObject("trbar.BackgroundImage"), System.Drawing.Image)
        Me.trbar.Cursor = System.Windows.Forms.Cursors.SizeNESW
        Me.trbar.Location = New System.Drawing.Point(470, 0)
        Me.trbar.Name = "trbar"
        Me.trbar.Size = New System.Drawing.Size(5, 5)
        Me.trbar.TabIndex = 6
        Me.trbar.TabStop = False
        '
        'rbar
        '
        Me.rbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbar.BackgroundImage = CType(resources.GetObject("rbar.BackgroundImage"), System.Drawing.Image)
        Me.rbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rbar.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.rbar.Location = New System.Drawing.Point(470, 20)
        Me.rbar.Name = "rbar"
        Me.rbar.Size = New System.Drawing.Size(5, 353)
        Me.rbar.TabIndex = 7
        Me.rbar.TabStop = False
        '
        'ltbar
        '
        Me.ltbar.BackgroundImage = CType(resources.GetObject("ltbar.BackgroundImage"), System.Drawing.Image)
        Me.ltbar.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.ltbar.Location = New System.Drawing.Point(0, 0)
        Me.ltbar.Name = "ltbar"
        Me.ltbar.Size = New System.Drawing.Size(5, 5)
        Me.ltbar.TabIndex = 8
        Me.ltbar.TabStop = False
        '
        'tbar
        '
        Me.tbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbar.BackgroundImage = CType(resources.GetObject("tbar.BackgroundImage"), System.Drawing.Image)
        Me.tbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tbar.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.tbar.Location = New System.Drawing.Point(5, 0)
        Me.tbar.Name = "tbar"
        Me.tbar.Size = New System.Drawing.Size(465, 5)
        Me.tbar.TabIndex = 9
        Me.tbar.TabStop = False
        '
        'lbar_1
        '
        Me.lbar_1.BackgroundImage = CType(resources.GetObject("lbar_1.BackgroundImage"), System.Drawing.Image)
        Me.lbar_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lbar_1.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.lbar_1.Location = New System.Drawing.Point(0, 5)
        Me.lbar_1.Name = "lbar_1"
        Me.lbar_1.Size = New System.Drawing.Size(5, 15)
        Me.lbar_1.TabIndex = 10
        Me.lbar_1.TabStop = False
        '
        'rbar_1
        '
        Me.rbar_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbar_1.BackgroundImage = CType(resources.GetObject("rbar_1.BackgroundImage"), System.Drawing.Image)
        Me.rbar_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rbar_1.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.rbar_1.Location = New System.Drawing.Point(470, 5)
        Me.rbar_1.Name = "rbar_1"
        Me.rbar_1.Size = New System.Drawing.Size(5, 15)
        Me.rbar_1.TabIndex = 11
        Me.rbar_1.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(456, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(12, 12)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnClose.TabIndex = 14
        Me.btnClose.TabStop = False
        '
        'btnWindowsState
        '
        Me.btnWindowsState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWindowsState.Image = CType(resources.GetObject("btnWindowsState.Image"), System.Drawing.Image)
        Me.btnWindowsState.Location = New System.Drawing.Point(441, 3)
        Me.btnWindowsState.Name = "btnWindowsState"
        Me.btnWindowsState.Size = New System.Drawing.Size(12, 12)
        Me.btnWindowsState.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnWindowsState.TabIndex = 15
        Me.btnWindowsState.TabStop = False
        '
        'btnMin
        '
        Me.btnMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMin.Image = CType(resources.GetObject("btnMin.Image"), System.Drawing.Image)
        Me.btnMin.Location = New System.Drawing.Point(426, 3)
        Me.btnMin.Name = "btnMin"
        Me.btnMin.Size = New System.Drawing.Size(12, 12)
        Me.btnMin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnMin.TabIndex = 16
        Me.btnMin.TabStop = False
        '
        'ImageListBtn
        '
        Me.ImageListBtn.ImageStream = CType(resources.GetObject("ImageListBtn.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListBtn.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListBtn.Images.SetKeyName(0, "btnMin.bmp")
        Me.ImageListBtn.Images.SetKeyName(1, "btnWindowsStateMax.bmp")
        Me.ImageListBtn.Images.SetKeyName(2, "btnWindowsStateNormal.bmp")
        Me.ImageListBtn.Images.SetKeyName(3, "btnClose.bmp")
        Me.ImageListBtn.Images.SetKeyName(4, "btnTop.bmp")
        Me.ImageListBtn.Images.SetKeyName(5, "btnUnTop.bmp")
        '
        'btnTop
        '
        Me.btnTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTop.Image = CType(resources.GetObject("btnTop.Image"), System.Drawing.Image)
        Me.btnTop.Location = New System.Drawing.Point(411, 3)
        Me.btnTop.Name = "btnTop"
        Me.btnTop.Size = New System.Drawing.Size(12, 12)
        Me.btnTop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnTop.TabIndex = 17
        Me.btnTop.TabStop = False
        '
        'gbxTouMing
        '
        Me.gbxTouMing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxTouMing.Controls.Add(Me.labOpacity)
        Me.gbxTouMing.Controls.Add(Me.Label6)
        Me.gbxTouMing.Controls.Add(Me.Label5)
        Me.gbxTouMing.Controls.Add(Me.tbrTouMing)
        Me.gbxTouMing.Controls.Add(Me.cbxTouMing)
        Me.gbxTouMing.Location = New System.Drawing.Point(12, 261)
        Me.gbxTouMing.Name = "gbxTouMing"
        Me.gbxTouMing.Size = New System.Drawing.Size(92, 92)
        Me.gbxTouMing.TabIndex = 33
        Me.gbxTouMing.TabStop = False
        Me.gbxTouMing.Text = "透明"
        '
        'labOpacity
        '
        Me.labOpacity.AutoSize = True
        Me.labOpacity.Location = New System.Drawing.Point(59, 14)
        Me.labOpacity.Name = "labOpacity"
        Me.labOpacity.Size = New System.Drawing.Size(11, 12)
        Me.labOpacity.TabIndex = 37
        Me.labOpacity.Text = "%"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(60, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "100%"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(4, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "9%"
        '
        'tbrTouMing
        '
        Me.tbrTouMing.Location = New System.Drawing.Point(1, 41)
        Me.tbrTouMing.Maximum = 22
        Me.tbrTouMing.Minimum = 2
        Me.tbrTouMing.Name = "tbrTouMing"
        Me.tbrTouMing.Size = New System.Drawing.Size(88, 45)
        Me.tbrTouMing.TabIndex = 13
        Me.tbrTouMing.TabStop = False
        Me.tbrTouMing.Value = 12
        '
        'cbxTouMing
        '
        Me.cbxTouMing.AutoSize = True
        Me.cbxTouMing.Location = New System.Drawing.Point(6, 14)
        Me.cbxTouMing.Name = "cbxTouMing"
        Me.cbxTouMing.Size = New System.Drawing.Size(48, 16)
        Me.cbxTouMing.TabIndex = 12
        Me.cbxTouMing.TabStop = False
        Me.cbxTouMing.Text = "启用"
        Me.cbxTouMing.UseVisualStyleBackColor = True
        '
        'labVersion
        '
        Me.labVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labVersion.ForeColor = System.Drawing.Color.Blue
        Me.labVersion.Location = New System.Drawing.Point(303, 20)
        Me.labVersion.Name = "labVersion"
        Me.labVersion.Size = New System.Drawing.Size(167, 19)
        Me.labVersion.TabIndex = 34
        Me.labVersion.Text = "版本信息"
        Me.labVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnNumH2ASC)
        Me.GroupBox1.Controls.Add(Me.btnNumD2ASC)
        Me.GroupBox1.Controls.Add(Me.btnUni2ASC)
        Me.GroupBox1.Controls.Add(Me.btnASC2NUM)
        Me.GroupBox1.Controls.Add(Me.txtUni)
        Me.GroupBox1.Controls.Add(Me.txtNumD)
        Me.GroupBox1.Controls.Add(Me.txtNumH)
        Me.GroupBox1.Controls.Add(Me.txtAscii)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(451, 204)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.Location = New System.Drawing.Point(8, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 22)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Unicode"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.Location = New System.Drawing.Point(8, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 21)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "10进制"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.Location = New System.Drawing.Point(8, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 21)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "16进制"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.Location = New System.Drawing.Point(8, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 29)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "字符"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNumH2ASC
        '
        Me.btnNumH2ASC.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnNumH2ASC.Location = New System.Drawing.Point(390, 69)
        Me.btnNumH2ASC.Name = "btnNumH2ASC"
        Me.btnNumH2ASC.Size = New System.Drawing.Size(53, 21)
        Me.btnNumH2ASC.TabIndex = 5
        Me.btnNumH2ASC.Text = "↑"
        Me.btnNumH2ASC.UseVisualStyleBackColor = True
        '
        'btnNumD2ASC
        '
        Me.btnNumD2ASC.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnNumD2ASC.Location = New System.Drawing.Point(390, 113)
        Me.btnNumD2ASC.Name = "btnNumD2ASC"
        Me.btnNumD2ASC.Size = New System.Drawing.Size(53, 21)
        Me.btnNumD2ASC.TabIndex = 6
        Me.btnNumD2ASC.Text = "↑"
        Me.btnNumD2ASC.UseVisualStyleBackColor = True
        '
        'btnUni2ASC
        '
        Me.btnUni2ASC.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnUni2ASC.Location = New System.Drawing.Point(390, 156)
        Me.btnUni2ASC.Name = "btnUni2ASC"
        Me.btnUni2ASC.Size = New System.Drawing.Size(53, 22)
        Me.btnUni2ASC.TabIndex = 7
        Me.btnUni2ASC.Text = "↑"
        Me.btnUni2ASC.UseVisualStyleBackColor = True
        '
        'btnASC2NUM
        '
        Me.btnASC2NUM.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnASC2NUM.Location = New System.Drawing.Point(390, 26)
        Me.btnASC2NUM.Name = "btnASC2NUM"
        Me.btnASC2NUM.Size = New System.Drawing.Size(53, 21)
        Me.btnASC2NUM.TabIndex = 4
        Me.btnASC2NUM.Text = "↓↓"
        Me.btnASC2NUM.UseVisualStyleBackColor = True
        '
        'txtUni
        '
        Me.txtUni.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUni.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtUni.Location = New System.Drawing.Point(61, 157)
        Me.txtUni.Name = "txtUni"
        Me.txtUni.Size = New System.Drawing.Size(316, 21)
        Me.txtUni.TabIndex = 3
        '
        'txtNumD
        '
        Me.txtNumD.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumD.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtNumD.Location = New System.Drawing.Point(61, 113)
        Me.txtNumD.Name = "txtNumD"
        Me.txtNumD.Size = New System.Drawing.Size(316, 21)
        Me.txtNumD.TabIndex = 2
        '
        'txtNumH
        '
        Me.txtNumH.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumH.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtNumH.Location = New System.Drawing.Point(61, 69)
        Me.txtNumH.Name = "txtNumH"
        Me.txtNumH.Size = New System.Drawing.Size(316, 21)
        Me.txtNumH.TabIndex = 1
        '
        'txtAscii
        '
        Me.txtAscii.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAscii.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtAscii.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAscii.Location = New System.Drawing.Point(61, 26)
        Me.txtAscii.Name = "txtAscii"
        Me.txtAscii.Size = New System.Drawing.Size(316, 21)
        Me.txtAscii.TabIndex = 0
        '
        'gbxOperate
        '
        Me.gbxOperate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxOperate.Controls.Add(Me.btnConvert)
        Me.gbxOperate.Controls.Add(Me.btnClear)
        Me.gbxOperate.Controls.Add(Me.btnAbout)
        Me.gbxOperate.Controls.Add(Me.btnExit)
        Me.gbxOperate.Location = New System.Drawing.Point(291, 261)
        Me.gbxOperate.Name = "gbxOperate"
        Me.gbxOperate.Size = New System.Drawing.Size(172, 92)
        Me.gbxOperate.TabIndex = 37
        Me.gbxOperate.TabStop = False
        Me.gbxOperate.Text = "操作"
        '
        'btnConvert
        '
        Me.btnConvert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConvert.Location = New System.Drawing.Point(5, 57)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(86, 29)
        Me.btnConvert.TabIndex = 10
        Me.btnConvert.Text = "分隔符→空格"
        Me.btnConvert.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.Location = New System.Drawing.Point(5, 16)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(86, 29)
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "清空(&C)"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnAbout
        '
        Me.btnAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbout.Location = New System.Drawing.Point(97, 16)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(69, 29)
        Me.btnAbout.TabIndex = 9
        Me.btnAbout.Text = "关于(&A).."
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(97, 57)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(69, 29)
        Me.btnExit.TabIndex = 11
        Me.btnExit.Text = "退出(&X)"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'gbxNumH
        '
        Me.gbxNumH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxNumH.Controls.Add(Me.cbxNumD)
        Me.gbxNumH.Controls.Add(Me.cbxNumH)
        Me.gbxNumH.Location = New System.Drawing.Point(110, 261)
        Me.gbxNumH.Name = "gbxNumH"
        Me.gbxNumH.Size = New System.Drawing.Size(81, 92)
        Me.gbxNumH.TabIndex = 38
        Me.gbxNumH.TabStop = False
        Me.gbxNumH.Text = "进制选项"
        '
        'cbxNumD
        '
        Me.cbxNumD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxNumD.AutoSize = True
        Me.cbxNumD.Checked = True
        Me.cbxNumD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxNumD.Location = New System.Drawing.Point(6, 59)
        Me.cbxNumD.Name = "cbxNumD"
        Me.cbxNumD.Size = New System.Drawing.Size(72, 28)
        Me.cbxNumD.TabIndex = 15
        Me.cbxNumD.Text = "显示10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "进制负号"
        Me.cbxNumD.UseVisualStyleBackColor = True
        '
        'cbxNumH
        '
        Me.cbxNumH.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxNumH.AutoSize = True
        Me.cbxNumH.Location = New System.Drawing.Point(6, 14)
        Me.cbxNumH.Name = "cbxNumH"
        Me.cbxNumH.Size = New System.Drawing.Size(72, 40)
        Me.cbxNumH.TabIndex = 14
        Me.cbxNumH.Text = "两位显示" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "16进制" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ASCII码"
        Me.cbxNumH.UseVisualStyleBackColor = True
        '
        'gbxFen
        '
        Me.gbxFen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxFen.Controls.Add(Me.Label9)
        Me.gbxFen.Controls.Add(Me.Label8)
        Me.gbxFen.Controls.Add(Me.Label7)
        Me.gbxFen.Controls.Add(Me.txtUniSign)
        Me.gbxFen.Controls.Add(Me.txtNumDSign)
        Me.gbxFen.Controls.Add(Me.txtNumHSign)
        Me.gbxFen.Location = New System.Drawing.Point(197, 261)
        Me.gbxFen.Name = "gbxFen"
        Me.gbxFen.Size = New System.Drawing.Size(88, 92)
        Me.gbxFen.TabIndex = 39
        Me.gbxFen.TabStop = False
        Me.gbxFen.Text = "分隔符"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(6, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 12)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Unicode"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(6, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "10进制"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(6, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "16进制"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUniSign
        '
        Me.txtUniSign.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtUniSign.Location = New System.Drawing.Point(53, 60)
        Me.txtUniSign.MaxLength = 1
        Me.txtUniSign.Name = "txtUniSign"
        Me.txtUniSign.Size = New System.Drawing.Size(20, 21)
        Me.txtUniSign.TabIndex = 17
        Me.txtUniSign.Text = ","
        Me.txtUniSign.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumDSign
        '
        Me.txtNumDSign.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNumDSign.Location = New System.Drawing.Point(53, 41)
        Me.txtNumDSign.MaxLength = 1
        Me.txtNumDSign.Name = "txtNumDSign"
        Me.txtNumDSign.Size = New System.Drawing.Size(20, 21)
        Me.txtNumDSign.TabIndex = 16
        Me.txtNumDSign.Text = ","
        Me.txtNumDSign.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumHSign
        '
        Me.txtNumHSign.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNumHSign.Location = New System.Drawing.Point(53, 24)
        Me.txtNumHSign.MaxLength = 1
        Me.txtNumHSign.Name = "txtNumHSign"
        Me.txtNumHSign.Size = New System.Drawing.Size(20, 21)
        Me.txtNumHSign.TabIndex = 15
        Me.txtNumHSign.Text = "%"
        Me.txtNumHSign.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MyHomePage
        '
        Me.MyHomePage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MyHomePage.AutoSize = True
        Me.MyHomePage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MyHomePage.Location = New System.Drawing.Point(402, 356)
        Me.MyHomePage.Name = "MyHomePage"
        Me.MyHomePage.Size = New System.Drawing.Size(53, 12)
        Me.MyHomePage.TabIndex = 40
        Me.MyHomePage.TabStop = True
        Me.MyHomePage.Text = "检查更新"
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.BalloonTipText = "您可以通过点击右键查看菜单!"
        Me.NotifyIcon.BalloonTipTitle = "ASCII码随心换"
        Me.NotifyIcon.ContextMenuStrip = Me.niCms
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "ASCII码随心换"
        '
        'niCms
        '
        Me.niCms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示窗体SToolStripMenuItem, Me.ToolStripMenuItem3, Me.ASCII其他ToolStripMenuItem, Me.HASCIIToolStripMenuItem, Me.DASCIIToolStripMenuItem, Me.UASCIIToolStripMenuItem, Me.ToolStripMenuItem6, Me.关于AToolStripMenuItem, Me.退出XToolStripMenuItem})
        Me.niCms.Name = "ContextMenuStrip1"
        Me.niCms.Size = New System.Drawing.Size(173, 170)
        '
        '显示窗体SToolStripMenuItem
        '
        Me.显示窗体SToolStripMenuItem.Name = "显示窗体SToolStripMenuItem"
        Me.显示窗体SToolStripMenuItem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.显示窗体SToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.显示窗体SToolStripMenuItem.Text = "显示窗体(&S)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(169, 6)
        '
        'ASCII其他ToolStripMenuItem
        '
        Me.ASCII其他ToolStripMenuItem.Name = "ASCII其他ToolStripMenuItem"
        Me.ASCII其他ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ASCII其他ToolStripMenuItem.Text = "字符   ->其他 (&O)"
        '
        'HASCIIToolStripMenuItem
        '
        Me.HASCIIToolStripMenuItem.Name = "HASCIIToolStripMenuItem"
        Me.HASCIIToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.HASCIIToolStripMenuItem.Text = "16进制 ->字符 (&H)"
        '
        'DASCIIToolStripMenuItem
        '
        Me.DASCIIToolStripMenuItem.Name = "DASCIIToolStripMenuItem"
        Me.DASCIIToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DASCIIToolStripMenuItem.Text = "10进制 ->字符 (&D)"
        '
        'UASCIIToolStripMenuItem
        '
        Me.UASCIIToolStripMenuItem.Name = "UASCIIToolStripMenuItem"
        Me.UASCIIToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.UASCIIToolStripMenuItem.Text = "Unicode->字符 (&U)"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(169, 6)
        '
        '关于AToolStripMenuItem
        '
        Me.关于AToolStripMenuItem.Name = "关于AToolStripMenuItem"
        Me.关于AToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.关于AToolStripMenuItem.Text = "关于(&A).."
        '
        '退出XToolStripMenuItem
        '
        Me.退出XToolStripMenuItem.Name = "退出XToolStripMenuItem"
        Me.退出XToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.退出XToolStripMenuItem.Text = "退出(&X)"
        '
        'lblMyWebSite
        '
        Me.lblMyWebSite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMyWebSite.AutoSize = True
        Me.lblMyWebSite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMyWebSite.Location = New System.Drawing.Point(336, 356)
        Me.lblMyWebSite.Name = "lblMyWebSite"
        Me.lblMyWebSite.Size = New System.Drawing.Size(53, 12)
        Me.lblMyWebSite.TabIndex = 41
        Me.lblMyWebSite.TabStop = True
        Me.lblMyWebSite.Text = "我的主页"
        '
        'frmASC2NUM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(475, 378)
        Me.Controls.Add(Me.MyHomePage)
        Me.Controls.Add(Me.gbxFen)
        Me.Controls.Add(Me.lblMyWebSite)
        Me.Controls.Add(Me.gbxNumH)
        Me.Controls.Add(Me.labVersion)
        Me.Controls.Add(Me.gbxOperate)
        Me.Controls.Add(Me.gbxTouMing)
        Me.Controls.Add(Me.btnTop)
        Me.Controls.Add(Me.btnMin)
        Me.Controls.Add(Me.btnWindowsState)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.rbar_1)
        Me.Controls.Add(Me.lbar_1)
        Me.Controls.Add(Me.tbar)
        Me.Controls.Add(Me.ltbar)
        Me.Controls.Add(Me.rbar)
        Me.Controls.Add(Me.trbar)
        Me.Controls.Add(Me.rfbar)
        Me.Controls.Add(Me.fbar)
        Me.Controls.Add(Me.lfbar)
        Me.Controls.Add(Me.lbar)
        Me.Controls.Add(Me.iconbar)
        Me.Controls.Add(Me.topicbar)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(475, 378)
        Me.Name = "frmASC2NUM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ASCII码随心换 For Vista"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        CType(Me.iconbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.topicbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lfbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rfbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ltbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbar_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbar_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnWindowsState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxTouMing.ResumeLayout(False)
        Me.gbxTouMing.PerformLayout()
        CType(Me.tbrTouMing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbxOperate.ResumeLayout(False)
        Me.gbxNumH.ResumeLayout(False)
        Me.gbxNumH.PerformLayout()
        Me.gbxFen.ResumeLayout(False)
        Me.gbxFen.PerformLayout()
        Me.niCms.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents iconbar As System.Windows.Forms.PictureBox
    Friend WithEvents topicbar As System.Windows.Forms.PictureBox
    Friend WithEvents lbar As System.Windows.Forms.PictureBox
    Friend WithEvents lfbar As System.Windows.Forms.PictureBox
    Friend WithEvents fbar As System.Windows.Forms.PictureBox
    Friend WithEvents rfbar As System.Windows.Forms.PictureBox
    Friend WithEvents trbar As System.Windows.Forms.PictureBox
    Friend WithEvents rbar As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MaxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ltbar As System.Windows.Forms.PictureBox
    Friend WithEvents tbar As System.Windows.Forms.PictureBox
    Friend WithEvents lbar_1 As System.Windows.Forms.PictureBox
    Friend WithEvents rbar_1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents btnWindowsState As System.Windows.Forms.PictureBox
    Friend WithEvents btnMin As System.Windows.Forms.PictureBox
    Friend WithEvents ImageListBtn As System.Windows.Forms.ImageList
    Friend WithEvents btnTop As System.Windows.Forms.PictureBox
    Friend WithEvents gbxTouMing As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbrTouMing As System.Windows.Forms.TrackBar
    Friend WithEvents cbxTouMing As System.Windows.Forms.CheckBox
    Friend WithEvents labVersion As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnNumH2ASC As System.Windows.Forms.Button
    Friend WithEvents btnNumD2ASC As System.Windows.Forms.Button
    Friend WithEvents btnUni2ASC As System.Windows.Forms.Button
    Friend WithEvents btnASC2NUM As System.Windows.Forms.Button
    Friend WithEvents txtUni As System.Windows.Forms.TextBox
    Friend WithEvents txtNumD As System.Windows.Forms.TextBox
    Friend WithEvents txtNumH As System.Windows.Forms.TextBox
    Friend WithEvents txtAscii As System.Windows.Forms.TextBox
    Friend WithEvents labOpacity As System.Windows.Forms.Label
    Friend WithEvents gbxOperate As System.Windows.Forms.GroupBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnConvert As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents gbxNumH As System.Windows.Forms.GroupBox
    Friend WithEvents cbxNumH As System.Windows.Forms.CheckBox
    Friend WithEvents gbxFen As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtUniSign As System.Windows.Forms.TextBox
    Friend WithEvents txtNumDSign As System.Windows.Forms.TextBox
    Friend WithEvents txtNumHSign As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MyHomePage As System.Windows.Forms.LinkLabel
    Friend WithEvents cbxNumD As System.Windows.Forms.CheckBox
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents niCms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 显示窗体SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HASCIIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UASCIIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DASCIIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 关于AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退出XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ASCII其他ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblMyWebSite As LinkLabel
End Class
