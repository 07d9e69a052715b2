<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.PbCorner4 = New System.Windows.Forms.PictureBox()
        Me.PbCorner3 = New System.Windows.Forms.PictureBox()
        Me.PbCorner2 = New System.Windows.Forms.PictureBox()
        Me.PbCorner1 = New System.Windows.Forms.PictureBox()
        Me.BtnStart = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.LblBanner2 = New System.Windows.Forms.Label()
        Me.LblBanner1 = New System.Windows.Forms.Label()
        Me.GbSlide = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GbCenter = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GbRotate = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GbPan = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GbZoom = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.LogoPic = New System.Windows.Forms.PictureBox()
        Me.PbGif = New System.Windows.Forms.PictureBox()
        Me.PbLH = New System.Windows.Forms.PictureBox()
        Me.PbDC = New System.Windows.Forms.PictureBox()
        Me.PbMHRH = New System.Windows.Forms.PictureBox()
        Me.PbMHRC = New System.Windows.Forms.PictureBox()
        Me.PbMH = New System.Windows.Forms.PictureBox()
        Me.PbMC = New System.Windows.Forms.PictureBox()
        Me.PbRC = New System.Windows.Forms.PictureBox()
        Me.PbLC = New System.Windows.Forms.PictureBox()
        Me.GbVidBanner = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GbError = New System.Windows.Forms.GroupBox()
        Me.LblError = New System.Windows.Forms.Label()
        Me.BtnReceive = New System.Windows.Forms.Button()
        Me.GbClassInfo = New System.Windows.Forms.GroupBox()
        Me.LblMouse = New System.Windows.Forms.Label()
        Me.LblFocus = New System.Windows.Forms.Label()
        Me.LblMod = New System.Windows.Forms.Label()
        Me.LblClass = New System.Windows.Forms.Label()
        Me.GbFrameControl = New System.Windows.Forms.GroupBox()
        Me.CbPickWindow = New System.Windows.Forms.CheckBox()
        Me.CbAnimate = New System.Windows.Forms.CheckBox()
        Me.LblErrors = New System.Windows.Forms.Label()
        Me.BFrameFwd = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtbPlayModule = New System.Windows.Forms.Button()
        Me.LblCurrFrame = New System.Windows.Forms.Label()
        Me.BtnFrameRev = New System.Windows.Forms.Button()
        Me.PB1 = New System.Windows.Forms.PictureBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Ax1 = New AxWMPLib.AxWindowsMediaPlayer()
        CType(Me.PbCorner4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbCorner3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbCorner2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbCorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbSlide.SuspendLayout()
        Me.GbCenter.SuspendLayout()
        Me.GbRotate.SuspendLayout()
        Me.GbPan.SuspendLayout()
        Me.GbZoom.SuspendLayout()
        CType(Me.LogoPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbGif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbLH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbDC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbMHRH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbMHRC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbMH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbMC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbRC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbLC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbVidBanner.SuspendLayout()
        Me.GbError.SuspendLayout()
        Me.GbClassInfo.SuspendLayout()
        Me.GbFrameControl.SuspendLayout()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ax1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbCorner4
        '
        Me.PbCorner4.BackColor = System.Drawing.Color.Red
        Me.PbCorner4.Location = New System.Drawing.Point(292, 373)
        Me.PbCorner4.Name = "PbCorner4"
        Me.PbCorner4.Size = New System.Drawing.Size(5, 5)
        Me.PbCorner4.TabIndex = 178
        Me.PbCorner4.TabStop = False
        '
        'PbCorner3
        '
        Me.PbCorner3.BackColor = System.Drawing.Color.Red
        Me.PbCorner3.Location = New System.Drawing.Point(293, 362)
        Me.PbCorner3.Name = "PbCorner3"
        Me.PbCorner3.Size = New System.Drawing.Size(5, 5)
        Me.PbCorner3.TabIndex = 177
        Me.PbCorner3.TabStop = False
        '
        'PbCorner2
        '
        Me.PbCorner2.BackColor = System.Drawing.Color.Red
        Me.PbCorner2.Location = New System.Drawing.Point(266, 373)
        Me.PbCorner2.Name = "PbCorner2"
        Me.PbCorner2.Size = New System.Drawing.Size(5, 5)
        Me.PbCorner2.TabIndex = 176
        Me.PbCorner2.TabStop = False
        '
        'PbCorner1
        '
        Me.PbCorner1.BackColor = System.Drawing.Color.Red
        Me.PbCorner1.Location = New System.Drawing.Point(266, 362)
        Me.PbCorner1.Name = "PbCorner1"
        Me.PbCorner1.Size = New System.Drawing.Size(5, 5)
        Me.PbCorner1.TabIndex = 175
        Me.PbCorner1.TabStop = False
        '
        'BtnStart
        '
        Me.BtnStart.Location = New System.Drawing.Point(788, 235)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(100, 35)
        Me.BtnStart.TabIndex = 149
        Me.BtnStart.Text = "Start Simulation"
        Me.BtnStart.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(347, 208)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(250, 81)
        Me.WebBrowser1.TabIndex = 174
        Me.WebBrowser1.Visible = False
        '
        'LblBanner2
        '
        Me.LblBanner2.AutoSize = True
        Me.LblBanner2.BackColor = System.Drawing.Color.LightGray
        Me.LblBanner2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBanner2.ForeColor = System.Drawing.Color.Red
        Me.LblBanner2.Location = New System.Drawing.Point(-152, 358)
        Me.LblBanner2.Name = "LblBanner2"
        Me.LblBanner2.Size = New System.Drawing.Size(57, 20)
        Me.LblBanner2.TabIndex = 173
        Me.LblBanner2.Text = "Label5"
        '
        'LblBanner1
        '
        Me.LblBanner1.AutoSize = True
        Me.LblBanner1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblBanner1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBanner1.ForeColor = System.Drawing.Color.Red
        Me.LblBanner1.Location = New System.Drawing.Point(-152, 325)
        Me.LblBanner1.Name = "LblBanner1"
        Me.LblBanner1.Size = New System.Drawing.Size(57, 20)
        Me.LblBanner1.TabIndex = 172
        Me.LblBanner1.Text = "Label5"
        '
        'GbSlide
        '
        Me.GbSlide.BackColor = System.Drawing.Color.LightGreen
        Me.GbSlide.Controls.Add(Me.Label7)
        Me.GbSlide.Location = New System.Drawing.Point(18, 130)
        Me.GbSlide.Name = "GbSlide"
        Me.GbSlide.Size = New System.Drawing.Size(80, 80)
        Me.GbSlide.TabIndex = 171
        Me.GbSlide.TabStop = False
        Me.GbSlide.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Slide"
        '
        'GbCenter
        '
        Me.GbCenter.BackColor = System.Drawing.Color.LightGreen
        Me.GbCenter.Controls.Add(Me.Label6)
        Me.GbCenter.Location = New System.Drawing.Point(-68, 130)
        Me.GbCenter.Name = "GbCenter"
        Me.GbCenter.Size = New System.Drawing.Size(80, 80)
        Me.GbCenter.TabIndex = 170
        Me.GbCenter.TabStop = False
        Me.GbCenter.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 20)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Center"
        '
        'GbRotate
        '
        Me.GbRotate.BackColor = System.Drawing.Color.LightGreen
        Me.GbRotate.Controls.Add(Me.Label4)
        Me.GbRotate.Location = New System.Drawing.Point(18, 36)
        Me.GbRotate.Name = "GbRotate"
        Me.GbRotate.Size = New System.Drawing.Size(80, 80)
        Me.GbRotate.TabIndex = 168
        Me.GbRotate.TabStop = False
        Me.GbRotate.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Rotate"
        '
        'GbPan
        '
        Me.GbPan.BackColor = System.Drawing.Color.LightGreen
        Me.GbPan.Controls.Add(Me.Label3)
        Me.GbPan.Location = New System.Drawing.Point(-154, 36)
        Me.GbPan.Name = "GbPan"
        Me.GbPan.Size = New System.Drawing.Size(80, 80)
        Me.GbPan.TabIndex = 169
        Me.GbPan.TabStop = False
        Me.GbPan.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Pan"
        '
        'GbZoom
        '
        Me.GbZoom.BackColor = System.Drawing.Color.LightGreen
        Me.GbZoom.Controls.Add(Me.Label2)
        Me.GbZoom.Location = New System.Drawing.Point(-68, 36)
        Me.GbZoom.Name = "GbZoom"
        Me.GbZoom.Size = New System.Drawing.Size(80, 80)
        Me.GbZoom.TabIndex = 167
        Me.GbZoom.TabStop = False
        Me.GbZoom.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Zoom"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(141, 1)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(120, 20)
        Me.TextBox1.TabIndex = 164
        Me.TextBox1.Visible = False
        '
        'LogoPic
        '
        Me.LogoPic.BackgroundImage = CType(resources.GetObject("LogoPic.BackgroundImage"), System.Drawing.Image)
        Me.LogoPic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LogoPic.Location = New System.Drawing.Point(788, -43)
        Me.LogoPic.Name = "LogoPic"
        Me.LogoPic.Size = New System.Drawing.Size(100, 100)
        Me.LogoPic.TabIndex = 166
        Me.LogoPic.TabStop = False
        '
        'PbGif
        '
        Me.PbGif.BackColor = System.Drawing.Color.PapayaWhip
        Me.PbGif.Location = New System.Drawing.Point(347, 295)
        Me.PbGif.Name = "PbGif"
        Me.PbGif.Size = New System.Drawing.Size(250, 199)
        Me.PbGif.TabIndex = 163
        Me.PbGif.TabStop = False
        Me.PbGif.Visible = False
        '
        'PbLH
        '
        Me.PbLH.BackgroundImage = CType(resources.GetObject("PbLH.BackgroundImage"), System.Drawing.Image)
        Me.PbLH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PbLH.Location = New System.Drawing.Point(156, 35)
        Me.PbLH.Name = "PbLH"
        Me.PbLH.Size = New System.Drawing.Size(46, 80)
        Me.PbLH.TabIndex = 162
        Me.PbLH.TabStop = False
        Me.PbLH.Visible = False
        '
        'PbDC
        '
        Me.PbDC.BackgroundImage = CType(resources.GetObject("PbDC.BackgroundImage"), System.Drawing.Image)
        Me.PbDC.Location = New System.Drawing.Point(214, 35)
        Me.PbDC.Name = "PbDC"
        Me.PbDC.Size = New System.Drawing.Size(46, 80)
        Me.PbDC.TabIndex = 161
        Me.PbDC.TabStop = False
        '
        'PbMHRH
        '
        Me.PbMHRH.BackgroundImage = CType(resources.GetObject("PbMHRH.BackgroundImage"), System.Drawing.Image)
        Me.PbMHRH.Location = New System.Drawing.Point(266, 130)
        Me.PbMHRH.Name = "PbMHRH"
        Me.PbMHRH.Size = New System.Drawing.Size(46, 80)
        Me.PbMHRH.TabIndex = 160
        Me.PbMHRH.TabStop = False
        '
        'PbMHRC
        '
        Me.PbMHRC.BackgroundImage = CType(resources.GetObject("PbMHRC.BackgroundImage"), System.Drawing.Image)
        Me.PbMHRC.Location = New System.Drawing.Point(214, 130)
        Me.PbMHRC.Name = "PbMHRC"
        Me.PbMHRC.Size = New System.Drawing.Size(46, 80)
        Me.PbMHRC.TabIndex = 159
        Me.PbMHRC.TabStop = False
        '
        'PbMH
        '
        Me.PbMH.BackgroundImage = CType(resources.GetObject("PbMH.BackgroundImage"), System.Drawing.Image)
        Me.PbMH.Location = New System.Drawing.Point(162, 130)
        Me.PbMH.Name = "PbMH"
        Me.PbMH.Size = New System.Drawing.Size(46, 80)
        Me.PbMH.TabIndex = 158
        Me.PbMH.TabStop = False
        '
        'PbMC
        '
        Me.PbMC.BackgroundImage = CType(resources.GetObject("PbMC.BackgroundImage"), System.Drawing.Image)
        Me.PbMC.Location = New System.Drawing.Point(104, 130)
        Me.PbMC.Name = "PbMC"
        Me.PbMC.Size = New System.Drawing.Size(46, 80)
        Me.PbMC.TabIndex = 157
        Me.PbMC.TabStop = False
        '
        'PbRC
        '
        Me.PbRC.BackgroundImage = CType(resources.GetObject("PbRC.BackgroundImage"), System.Drawing.Image)
        Me.PbRC.Location = New System.Drawing.Point(104, 35)
        Me.PbRC.Name = "PbRC"
        Me.PbRC.Size = New System.Drawing.Size(46, 80)
        Me.PbRC.TabIndex = 156
        Me.PbRC.TabStop = False
        '
        'PbLC
        '
        Me.PbLC.BackgroundImage = CType(resources.GetObject("PbLC.BackgroundImage"), System.Drawing.Image)
        Me.PbLC.Location = New System.Drawing.Point(266, 35)
        Me.PbLC.Name = "PbLC"
        Me.PbLC.Size = New System.Drawing.Size(46, 80)
        Me.PbLC.TabIndex = 155
        Me.PbLC.TabStop = False
        '
        'GbVidBanner
        '
        Me.GbVidBanner.BackColor = System.Drawing.Color.LightGray
        Me.GbVidBanner.Controls.Add(Me.Label5)
        Me.GbVidBanner.Location = New System.Drawing.Point(-174, 272)
        Me.GbVidBanner.Name = "GbVidBanner"
        Me.GbVidBanner.Size = New System.Drawing.Size(505, 50)
        Me.GbVidBanner.TabIndex = 154
        Me.GbVidBanner.TabStop = False
        Me.GbVidBanner.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(7, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(402, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Click on the Start Simulation button at the end of the video"
        '
        'GbError
        '
        Me.GbError.BackColor = System.Drawing.Color.Red
        Me.GbError.Controls.Add(Me.LblError)
        Me.GbError.Location = New System.Drawing.Point(-174, 216)
        Me.GbError.Name = "GbError"
        Me.GbError.Size = New System.Drawing.Size(505, 30)
        Me.GbError.TabIndex = 153
        Me.GbError.TabStop = False
        '
        'LblError
        '
        Me.LblError.AutoSize = True
        Me.LblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblError.ForeColor = System.Drawing.Color.White
        Me.LblError.Location = New System.Drawing.Point(6, 7)
        Me.LblError.Name = "LblError"
        Me.LblError.Size = New System.Drawing.Size(44, 20)
        Me.LblError.TabIndex = 0
        Me.LblError.Text = "Error"
        Me.LblError.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtnReceive
        '
        Me.BtnReceive.BackColor = System.Drawing.Color.LightSalmon
        Me.BtnReceive.Location = New System.Drawing.Point(788, 276)
        Me.BtnReceive.Name = "BtnReceive"
        Me.BtnReceive.Size = New System.Drawing.Size(100, 50)
        Me.BtnReceive.TabIndex = 152
        Me.BtnReceive.Text = "Receive Credit"
        Me.BtnReceive.UseVisualStyleBackColor = False
        Me.BtnReceive.Visible = False
        '
        'GbClassInfo
        '
        Me.GbClassInfo.BackColor = System.Drawing.Color.Aquamarine
        Me.GbClassInfo.Controls.Add(Me.LblMouse)
        Me.GbClassInfo.Controls.Add(Me.LblFocus)
        Me.GbClassInfo.Controls.Add(Me.LblMod)
        Me.GbClassInfo.Controls.Add(Me.LblClass)
        Me.GbClassInfo.Location = New System.Drawing.Point(911, 226)
        Me.GbClassInfo.Name = "GbClassInfo"
        Me.GbClassInfo.Size = New System.Drawing.Size(73, 104)
        Me.GbClassInfo.TabIndex = 151
        Me.GbClassInfo.TabStop = False
        Me.GbClassInfo.Visible = False
        '
        'LblMouse
        '
        Me.LblMouse.AutoSize = True
        Me.LblMouse.Location = New System.Drawing.Point(6, 69)
        Me.LblMouse.Name = "LblMouse"
        Me.LblMouse.Size = New System.Drawing.Size(39, 13)
        Me.LblMouse.TabIndex = 150
        Me.LblMouse.Text = "Label8"
        '
        'LblFocus
        '
        Me.LblFocus.AutoSize = True
        Me.LblFocus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFocus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFocus.Location = New System.Drawing.Point(6, 45)
        Me.LblFocus.Name = "LblFocus"
        Me.LblFocus.Size = New System.Drawing.Size(54, 18)
        Me.LblFocus.TabIndex = 91
        Me.LblFocus.Text = "Focus:"
        '
        'LblMod
        '
        Me.LblMod.AutoSize = True
        Me.LblMod.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMod.Location = New System.Drawing.Point(6, 27)
        Me.LblMod.Name = "LblMod"
        Me.LblMod.Size = New System.Drawing.Size(61, 18)
        Me.LblMod.TabIndex = 90
        Me.LblMod.Text = "Module:"
        '
        'LblClass
        '
        Me.LblClass.AutoSize = True
        Me.LblClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClass.Location = New System.Drawing.Point(6, 7)
        Me.LblClass.Name = "LblClass"
        Me.LblClass.Size = New System.Drawing.Size(50, 18)
        Me.LblClass.TabIndex = 89
        Me.LblClass.Text = "Class:"
        '
        'GbFrameControl
        '
        Me.GbFrameControl.BackColor = System.Drawing.Color.Thistle
        Me.GbFrameControl.Controls.Add(Me.CbPickWindow)
        Me.GbFrameControl.Controls.Add(Me.CbAnimate)
        Me.GbFrameControl.Controls.Add(Me.LblErrors)
        Me.GbFrameControl.Controls.Add(Me.BFrameFwd)
        Me.GbFrameControl.Controls.Add(Me.Label1)
        Me.GbFrameControl.Controls.Add(Me.BtbPlayModule)
        Me.GbFrameControl.Controls.Add(Me.LblCurrFrame)
        Me.GbFrameControl.Controls.Add(Me.BtnFrameRev)
        Me.GbFrameControl.Location = New System.Drawing.Point(788, 63)
        Me.GbFrameControl.Name = "GbFrameControl"
        Me.GbFrameControl.Size = New System.Drawing.Size(100, 165)
        Me.GbFrameControl.TabIndex = 150
        Me.GbFrameControl.TabStop = False
        Me.GbFrameControl.Text = "Frame Control"
        '
        'CbPickWindow
        '
        Me.CbPickWindow.AutoSize = True
        Me.CbPickWindow.Checked = True
        Me.CbPickWindow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbPickWindow.Location = New System.Drawing.Point(5, 131)
        Me.CbPickWindow.Name = "CbPickWindow"
        Me.CbPickWindow.Size = New System.Drawing.Size(83, 17)
        Me.CbPickWindow.TabIndex = 150
        Me.CbPickWindow.Text = "Pic Window"
        Me.CbPickWindow.UseVisualStyleBackColor = True
        '
        'CbAnimate
        '
        Me.CbAnimate.AutoSize = True
        Me.CbAnimate.Checked = True
        Me.CbAnimate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbAnimate.Location = New System.Drawing.Point(6, 113)
        Me.CbAnimate.Name = "CbAnimate"
        Me.CbAnimate.Size = New System.Drawing.Size(72, 17)
        Me.CbAnimate.TabIndex = 123
        Me.CbAnimate.Text = "Animation"
        Me.CbAnimate.UseVisualStyleBackColor = True
        '
        'LblErrors
        '
        Me.LblErrors.AutoSize = True
        Me.LblErrors.Location = New System.Drawing.Point(5, 91)
        Me.LblErrors.Name = "LblErrors"
        Me.LblErrors.Size = New System.Drawing.Size(46, 13)
        Me.LblErrors.TabIndex = 149
        Me.LblErrors.Text = "Errors: 0"
        '
        'BFrameFwd
        '
        Me.BFrameFwd.BackgroundImage = CType(resources.GetObject("BFrameFwd.BackgroundImage"), System.Drawing.Image)
        Me.BFrameFwd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BFrameFwd.Location = New System.Drawing.Point(65, 48)
        Me.BFrameFwd.Name = "BFrameFwd"
        Me.BFrameFwd.Size = New System.Drawing.Size(25, 25)
        Me.BFrameFwd.TabIndex = 34
        Me.BFrameFwd.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Frame:"
        '
        'BtbPlayModule
        '
        Me.BtbPlayModule.AutoSize = True
        Me.BtbPlayModule.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtbPlayModule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtbPlayModule.Location = New System.Drawing.Point(6, 19)
        Me.BtbPlayModule.Name = "BtbPlayModule"
        Me.BtbPlayModule.Size = New System.Drawing.Size(84, 27)
        Me.BtbPlayModule.TabIndex = 32
        Me.BtbPlayModule.Text = "ReStart"
        Me.BtbPlayModule.UseVisualStyleBackColor = True
        '
        'LblCurrFrame
        '
        Me.LblCurrFrame.AutoSize = True
        Me.LblCurrFrame.Location = New System.Drawing.Point(39, 77)
        Me.LblCurrFrame.Name = "LblCurrFrame"
        Me.LblCurrFrame.Size = New System.Drawing.Size(54, 13)
        Me.LblCurrFrame.TabIndex = 35
        Me.LblCurrFrame.Text = "122 / 122"
        '
        'BtnFrameRev
        '
        Me.BtnFrameRev.BackgroundImage = CType(resources.GetObject("BtnFrameRev.BackgroundImage"), System.Drawing.Image)
        Me.BtnFrameRev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnFrameRev.Location = New System.Drawing.Point(6, 48)
        Me.BtnFrameRev.Name = "BtnFrameRev"
        Me.BtnFrameRev.Size = New System.Drawing.Size(25, 25)
        Me.BtnFrameRev.TabIndex = 33
        Me.BtnFrameRev.UseVisualStyleBackColor = True
        '
        'PB1
        '
        Me.PB1.BackColor = System.Drawing.Color.LightGray
        Me.PB1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB1.InitialImage = Nothing
        Me.PB1.Location = New System.Drawing.Point(-183, -27)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(524, 520)
        Me.PB1.TabIndex = 165
        Me.PB1.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Ax1
        '
        Me.Ax1.Enabled = True
        Me.Ax1.Location = New System.Drawing.Point(356, 1)
        Me.Ax1.Name = "Ax1"
        Me.Ax1.OcxState = CType(resources.GetObject("Ax1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Ax1.Size = New System.Drawing.Size(298, 201)
        Me.Ax1.TabIndex = 179
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(1091, 633)
        Me.Controls.Add(Me.Ax1)
        Me.Controls.Add(Me.PbCorner4)
        Me.Controls.Add(Me.PbCorner3)
        Me.Controls.Add(Me.PbCorner2)
        Me.Controls.Add(Me.PbCorner1)
        Me.Controls.Add(Me.BtnStart)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.LblBanner2)
        Me.Controls.Add(Me.LblBanner1)
        Me.Controls.Add(Me.GbSlide)
        Me.Controls.Add(Me.GbCenter)
        Me.Controls.Add(Me.GbRotate)
        Me.Controls.Add(Me.GbPan)
        Me.Controls.Add(Me.GbZoom)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.LogoPic)
        Me.Controls.Add(Me.PbGif)
        Me.Controls.Add(Me.PbLH)
        Me.Controls.Add(Me.PbDC)
        Me.Controls.Add(Me.PbMHRH)
        Me.Controls.Add(Me.PbMHRC)
        Me.Controls.Add(Me.PbMH)
        Me.Controls.Add(Me.PbMC)
        Me.Controls.Add(Me.PbRC)
        Me.Controls.Add(Me.PbLC)
        Me.Controls.Add(Me.GbVidBanner)
        Me.Controls.Add(Me.GbError)
        Me.Controls.Add(Me.BtnReceive)
        Me.Controls.Add(Me.GbClassInfo)
        Me.Controls.Add(Me.GbFrameControl)
        Me.Controls.Add(Me.PB1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.Text = "RENRAZO CAD Simulator Test Drive"
        CType(Me.PbCorner4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbCorner3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbCorner2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbCorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbSlide.ResumeLayout(False)
        Me.GbSlide.PerformLayout()
        Me.GbCenter.ResumeLayout(False)
        Me.GbCenter.PerformLayout()
        Me.GbRotate.ResumeLayout(False)
        Me.GbRotate.PerformLayout()
        Me.GbPan.ResumeLayout(False)
        Me.GbPan.PerformLayout()
        Me.GbZoom.ResumeLayout(False)
        Me.GbZoom.PerformLayout()
        CType(Me.LogoPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbGif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbLH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbDC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbMHRH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbMHRC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbMH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbMC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbRC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbLC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbVidBanner.ResumeLayout(False)
        Me.GbVidBanner.PerformLayout()
        Me.GbError.ResumeLayout(False)
        Me.GbError.PerformLayout()
        Me.GbClassInfo.ResumeLayout(False)
        Me.GbClassInfo.PerformLayout()
        Me.GbFrameControl.ResumeLayout(False)
        Me.GbFrameControl.PerformLayout()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ax1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PbCorner4 As PictureBox
    Friend WithEvents PbCorner3 As PictureBox
    Friend WithEvents PbCorner2 As PictureBox
    Friend WithEvents PbCorner1 As PictureBox
    Friend WithEvents BtnStart As Button
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents LblBanner2 As Label
    Friend WithEvents LblBanner1 As Label
    Friend WithEvents GbSlide As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents GbCenter As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents GbRotate As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents GbPan As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents GbZoom As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents LogoPic As PictureBox
    Friend WithEvents PbGif As PictureBox
    Friend WithEvents PbLH As PictureBox
    Friend WithEvents PbDC As PictureBox
    Friend WithEvents PbMHRH As PictureBox
    Friend WithEvents PbMHRC As PictureBox
    Friend WithEvents PbMH As PictureBox
    Friend WithEvents PbMC As PictureBox
    Friend WithEvents PbRC As PictureBox
    Friend WithEvents PbLC As PictureBox
    Friend WithEvents GbVidBanner As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents GbError As GroupBox
    Friend WithEvents LblError As Label
    Friend WithEvents BtnReceive As Button
    Friend WithEvents GbClassInfo As GroupBox
    Friend WithEvents LblMouse As Label
    Friend WithEvents LblFocus As Label
    Friend WithEvents LblMod As Label
    Friend WithEvents LblClass As Label
    Friend WithEvents GbFrameControl As GroupBox
    Friend WithEvents CbAnimate As CheckBox
    Friend WithEvents LblErrors As Label
    Friend WithEvents BFrameFwd As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents BtbPlayModule As Button
    Friend WithEvents LblCurrFrame As Label
    Friend WithEvents BtnFrameRev As Button
    Friend WithEvents PB1 As PictureBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Ax1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents CbPickWindow As CheckBox
End Class
