<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits MetroSuite.MetroForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim MainColorScheme1 As MetroSuite.MetroTabControl.MainColorScheme = New MetroSuite.MetroTabControl.MainColorScheme()
        Dim MainColorScheme2 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Dim MainColorScheme3 As MetroSuite.MetroSwitch.MainColorScheme = New MetroSuite.MetroSwitch.MainColorScheme()
        Dim MainColorScheme4 As MetroSuite.MetroSwitch.MainColorScheme = New MetroSuite.MetroSwitch.MainColorScheme()
        Dim MainColorScheme5 As MetroSuite.MetroSwitch.MainColorScheme = New MetroSuite.MetroSwitch.MainColorScheme()
        Dim MainColorScheme6 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Dim MainColorScheme7 As MetroSuite.MetroTextBox.MainColorScheme = New MetroSuite.MetroTextBox.MainColorScheme()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim MainColorScheme8 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Dim MainColorScheme9 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Dim MainColorScheme10 As MetroSuite.MetroProgressbar.MainColorScheme = New MetroSuite.MetroProgressbar.MainColorScheme()
        Dim MainColorScheme11 As MetroSuite.MetroSwitch.MainColorScheme = New MetroSuite.MetroSwitch.MainColorScheme()
        Dim MainColorScheme12 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Me.MetroControlBox1 = New MetroSuite.MetroControlBox()
        Me.MetroTabControl1 = New MetroSuite.MetroTabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmd_s1_weiter = New MetroSuite.MetroButton()
        Me.lbl_s1_caption = New MetroSuite.MetroLabel()
        Me.lbl_s1_header = New MetroSuite.MetroLabelHeader()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lbl_s2_signature = New MetroSuite.MetroLabel()
        Me.sw_s2_signatur = New MetroSuite.MetroSwitch()
        Me.MetroLabel2 = New MetroSuite.MetroLabel()
        Me.sw_s2_start = New MetroSuite.MetroSwitch()
        Me.MetroLabel1 = New MetroSuite.MetroLabel()
        Me.sw_s2_desktop = New MetroSuite.MetroSwitch()
        Me.cmd_s2_folder = New MetroSuite.MetroButton()
        Me.txt_s2_folder = New MetroSuite.MetroTextBox()
        Me.cmd_s2_zuruck = New MetroSuite.MetroButton()
        Me.cmd_s2_weiter = New MetroSuite.MetroButton()
        Me.lbl_s2_caption_1 = New MetroSuite.MetroLabel()
        Me.lbl_s2_header = New MetroSuite.MetroLabelHeader()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.MetroLinkLabel1 = New MetroSuite.MetroLinkLabel()
        Me.lbl_s3_caption = New MetroSuite.MetroLabel()
        Me.lbl_s3_header = New MetroSuite.MetroLabelHeader()
        Me.lbl_s3_progress = New MetroSuite.MetroLabel()
        Me.pb_s3_progress = New MetroSuite.MetroProgressbar()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.MetroLabel3 = New MetroSuite.MetroLabel()
        Me.sw_s4_start = New MetroSuite.MetroSwitch()
        Me.MetroLinkLabel2 = New MetroSuite.MetroLinkLabel()
        Me.cmd_s4_fin = New MetroSuite.MetroButton()
        Me.lbl_s4_caption = New MetroSuite.MetroLabel()
        Me.lbl_s4_header = New MetroSuite.MetroLabelHeader()
        Me.txt_title = New MetroSuite.MetroLabelHeader()
        Me.bgw_install = New System.ComponentModel.BackgroundWorker()
        Me.MetroTabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MetroControlBox1
        '
        Me.MetroControlBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetroControlBox1.BoxMaximize = False
        Me.MetroControlBox1.BoxMinimize = False
        Me.MetroControlBox1.FormHeight = 0
        Me.MetroControlBox1.FormWidth = 0
        Me.MetroControlBox1.Location = New System.Drawing.Point(478, 9)
        Me.MetroControlBox1.Name = "MetroControlBox1"
        Me.MetroControlBox1.Size = New System.Drawing.Size(110, 26)
        Me.MetroControlBox1.TabIndex = 1
        '
        'MetroTabControl1
        '
        Me.MetroTabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.MetroTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        MainColorScheme1.BackColorTabPage = System.Drawing.Color.White
        MainColorScheme1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MainColorScheme1.LineColor = System.Drawing.Color.White
        MainColorScheme1.NotSelectedTabColor1 = System.Drawing.Color.White
        MainColorScheme1.NotSelectedTabColor2 = System.Drawing.Color.White
        MainColorScheme1.NotSelectedTabColor3 = System.Drawing.Color.White
        MainColorScheme1.PolygonColor = System.Drawing.Color.White
        MainColorScheme1.SelectedTabColor1 = System.Drawing.Color.White
        MainColorScheme1.SelectedTabColor2 = System.Drawing.Color.White
        MainColorScheme1.SelectedTabColor3 = System.Drawing.Color.White
        Me.MetroTabControl1.ColorScheme = MainColorScheme1
        Me.MetroTabControl1.Controls.Add(Me.TabPage1)
        Me.MetroTabControl1.Controls.Add(Me.TabPage2)
        Me.MetroTabControl1.Controls.Add(Me.TabPage3)
        Me.MetroTabControl1.Controls.Add(Me.TabPage4)
        Me.MetroTabControl1.DoAnimation = True
        Me.MetroTabControl1.DrawPolygon = True
        Me.MetroTabControl1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroTabControl1.FontNotSelectedTabs = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroTabControl1.FontSelectedTab = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroTabControl1.ItemSize = New System.Drawing.Size(44, 120)
        Me.MetroTabControl1.Location = New System.Drawing.Point(12, 42)
        Me.MetroTabControl1.Multiline = True
        Me.MetroTabControl1.Name = "MetroTabControl1"
        Me.MetroTabControl1.SelectedIndex = 0
        Me.MetroTabControl1.SelectedTabBold = False
        Me.MetroTabControl1.Size = New System.Drawing.Size(577, 351)
        Me.MetroTabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.MetroTabControl1.Speed = 9
        Me.MetroTabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.cmd_s1_weiter)
        Me.TabPage1.Controls.Add(Me.lbl_s1_caption)
        Me.TabPage1.Controls.Add(Me.lbl_s1_header)
        Me.TabPage1.Location = New System.Drawing.Point(124, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(449, 343)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Willkommen!"
        '
        'cmd_s1_weiter
        '
        MainColorScheme2.BackgroundColorHover = System.Drawing.Color.White
        MainColorScheme2.BackgroundColorNormal = System.Drawing.Color.White
        MainColorScheme2.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MainColorScheme2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MainColorScheme2.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MainColorScheme2.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s1_weiter.ColorScheme = MainColorScheme2
        Me.cmd_s1_weiter.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmd_s1_weiter.ForeColor = System.Drawing.Color.Black
        Me.cmd_s1_weiter.Location = New System.Drawing.Point(338, 310)
        Me.cmd_s1_weiter.Name = "cmd_s1_weiter"
        Me.cmd_s1_weiter.Size = New System.Drawing.Size(105, 27)
        Me.cmd_s1_weiter.Style = MetroSuite.Design.Style.Light
        Me.cmd_s1_weiter.TabIndex = 3
        Me.cmd_s1_weiter.Text = "Weiter"
        '
        'lbl_s1_caption
        '
        Me.lbl_s1_caption.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s1_caption.ForeColor = System.Drawing.Color.Black
        Me.lbl_s1_caption.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s1_caption.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s1_caption.Location = New System.Drawing.Point(8, 51)
        Me.lbl_s1_caption.Name = "lbl_s1_caption"
        Me.lbl_s1_caption.Size = New System.Drawing.Size(422, 137)
        Me.lbl_s1_caption.TabIndex = 1
        Me.lbl_s1_caption.Text = "Dieser Assistent wird sie durch die Installation von ... führen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bitte schließen sie zur Sicherheit" & _
    " alle aktuell nicht benötigten Programme"
        Me.lbl_s1_caption.UseHoverMode = False
        '
        'lbl_s1_header
        '
        Me.lbl_s1_header.AutoSize = True
        Me.lbl_s1_header.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.lbl_s1_header.ForeColor = System.Drawing.Color.Black
        Me.lbl_s1_header.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s1_header.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s1_header.Location = New System.Drawing.Point(6, 3)
        Me.lbl_s1_header.Name = "lbl_s1_header"
        Me.lbl_s1_header.Size = New System.Drawing.Size(135, 30)
        Me.lbl_s1_header.TabIndex = 0
        Me.lbl_s1_header.Text = "Willkommen!"
        Me.lbl_s1_header.UseHoverMode = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.lbl_s2_signature)
        Me.TabPage2.Controls.Add(Me.sw_s2_signatur)
        Me.TabPage2.Controls.Add(Me.MetroLabel2)
        Me.TabPage2.Controls.Add(Me.sw_s2_start)
        Me.TabPage2.Controls.Add(Me.MetroLabel1)
        Me.TabPage2.Controls.Add(Me.sw_s2_desktop)
        Me.TabPage2.Controls.Add(Me.cmd_s2_folder)
        Me.TabPage2.Controls.Add(Me.txt_s2_folder)
        Me.TabPage2.Controls.Add(Me.cmd_s2_zuruck)
        Me.TabPage2.Controls.Add(Me.cmd_s2_weiter)
        Me.TabPage2.Controls.Add(Me.lbl_s2_caption_1)
        Me.TabPage2.Controls.Add(Me.lbl_s2_header)
        Me.TabPage2.Location = New System.Drawing.Point(124, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(449, 343)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Optionen"
        '
        'lbl_s2_signature
        '
        Me.lbl_s2_signature.AutoSize = True
        Me.lbl_s2_signature.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s2_signature.ForeColor = System.Drawing.Color.Black
        Me.lbl_s2_signature.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s2_signature.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s2_signature.Location = New System.Drawing.Point(62, 177)
        Me.lbl_s2_signature.Name = "lbl_s2_signature"
        Me.lbl_s2_signature.Size = New System.Drawing.Size(266, 15)
        Me.lbl_s2_signature.TabIndex = 15
        Me.lbl_s2_signature.Text = "Signaturprüfung überspringen (nicht empfohlen)"
        Me.lbl_s2_signature.UseHoverMode = False
        '
        'sw_s2_signatur
        '
        MainColorScheme3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer))
        MainColorScheme3.BorderColor = System.Drawing.Color.White
        MainColorScheme3.BorderColorSwitch = System.Drawing.Color.Black
        MainColorScheme3.ColorLeft = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        MainColorScheme3.ColorRight = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(53, Byte), Integer))
        MainColorScheme3.ColorSwitch = System.Drawing.Color.Black
        MainColorScheme3.FillColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.sw_s2_signatur.ColorScheme = MainColorScheme3
        Me.sw_s2_signatur.Location = New System.Drawing.Point(11, 174)
        Me.sw_s2_signatur.Name = "sw_s2_signatur"
        Me.sw_s2_signatur.Size = New System.Drawing.Size(45, 19)
        Me.sw_s2_signatur.Status = MetroSuite.MetroSwitch.CurrentStatus.Right
        Me.sw_s2_signatur.TabIndex = 14
        Me.sw_s2_signatur.UseFixedSwitchSize = False
        Me.sw_s2_signatur.UseMiddleStatus = False
        '
        'MetroLabel2
        '
        Me.MetroLabel2.AutoSize = True
        Me.MetroLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel2.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel2.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabel2.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel2.Location = New System.Drawing.Point(62, 152)
        Me.MetroLabel2.Name = "MetroLabel2"
        Me.MetroLabel2.Size = New System.Drawing.Size(197, 15)
        Me.MetroLabel2.TabIndex = 13
        Me.MetroLabel2.Text = "Verknüpfung im Startmenü erstellen"
        Me.MetroLabel2.UseHoverMode = False
        '
        'sw_s2_start
        '
        MainColorScheme4.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer))
        MainColorScheme4.BorderColor = System.Drawing.Color.White
        MainColorScheme4.BorderColorSwitch = System.Drawing.Color.Black
        MainColorScheme4.ColorLeft = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        MainColorScheme4.ColorRight = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(53, Byte), Integer))
        MainColorScheme4.ColorSwitch = System.Drawing.Color.Black
        MainColorScheme4.FillColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.sw_s2_start.ColorScheme = MainColorScheme4
        Me.sw_s2_start.Location = New System.Drawing.Point(11, 149)
        Me.sw_s2_start.Name = "sw_s2_start"
        Me.sw_s2_start.Size = New System.Drawing.Size(45, 19)
        Me.sw_s2_start.TabIndex = 12
        Me.sw_s2_start.UseFixedSwitchSize = False
        Me.sw_s2_start.UseMiddleStatus = False
        '
        'MetroLabel1
        '
        Me.MetroLabel1.AutoSize = True
        Me.MetroLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel1.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel1.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabel1.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel1.Location = New System.Drawing.Point(62, 127)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Size = New System.Drawing.Size(215, 15)
        Me.MetroLabel1.TabIndex = 11
        Me.MetroLabel1.Text = "Verknüpfung auf dem Desktop erstellen"
        Me.MetroLabel1.UseHoverMode = False
        '
        'sw_s2_desktop
        '
        MainColorScheme5.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer))
        MainColorScheme5.BorderColor = System.Drawing.Color.White
        MainColorScheme5.BorderColorSwitch = System.Drawing.Color.Black
        MainColorScheme5.ColorLeft = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        MainColorScheme5.ColorRight = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(53, Byte), Integer))
        MainColorScheme5.ColorSwitch = System.Drawing.Color.Black
        MainColorScheme5.FillColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.sw_s2_desktop.ColorScheme = MainColorScheme5
        Me.sw_s2_desktop.Location = New System.Drawing.Point(11, 124)
        Me.sw_s2_desktop.Name = "sw_s2_desktop"
        Me.sw_s2_desktop.Size = New System.Drawing.Size(45, 19)
        Me.sw_s2_desktop.TabIndex = 10
        Me.sw_s2_desktop.UseFixedSwitchSize = False
        Me.sw_s2_desktop.UseMiddleStatus = False
        '
        'cmd_s2_folder
        '
        MainColorScheme6.BackgroundColorHover = System.Drawing.Color.White
        MainColorScheme6.BackgroundColorNormal = System.Drawing.Color.White
        MainColorScheme6.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MainColorScheme6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MainColorScheme6.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MainColorScheme6.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s2_folder.ColorScheme = MainColorScheme6
        Me.cmd_s2_folder.Font = New System.Drawing.Font("Segoe UI Symbol", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_s2_folder.ForeColor = System.Drawing.Color.Black
        Me.cmd_s2_folder.Location = New System.Drawing.Point(406, 70)
        Me.cmd_s2_folder.Name = "cmd_s2_folder"
        Me.cmd_s2_folder.Size = New System.Drawing.Size(37, 23)
        Me.cmd_s2_folder.Style = MetroSuite.Design.Style.Light
        Me.cmd_s2_folder.TabIndex = 9
        Me.cmd_s2_folder.Text = "📂"
        '
        'txt_s2_folder
        '
        Me.txt_s2_folder.BanChars = False
        MainColorScheme7.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MainColorScheme7.BorderColorNormal = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MainColorScheme7.MainColor = System.Drawing.Color.White
        Me.txt_s2_folder.ColorScheme = MainColorScheme7
        Me.txt_s2_folder.DefaultText = Nothing
        Me.txt_s2_folder.DefaultTextColor = System.Drawing.Color.LightGray
        Me.txt_s2_folder.DefaultTextNormalForeColor = System.Drawing.SystemColors.ControlText
        Me.txt_s2_folder.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txt_s2_folder.IllegalChars = CType(resources.GetObject("txt_s2_folder.IllegalChars"), System.Collections.Generic.List(Of Char))
        Me.txt_s2_folder.Location = New System.Drawing.Point(11, 70)
        Me.txt_s2_folder.Name = "txt_s2_folder"
        Me.txt_s2_folder.Size = New System.Drawing.Size(395, 23)
        Me.txt_s2_folder.Style = MetroSuite.Design.Style.Light
        Me.txt_s2_folder.TabIndex = 8
        Me.txt_s2_folder.Text = "MetroTextBox1"
        Me.txt_s2_folder.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txt_s2_folder.UseDefaultText = False
        '
        'cmd_s2_zuruck
        '
        MainColorScheme8.BackgroundColorHover = System.Drawing.Color.White
        MainColorScheme8.BackgroundColorNormal = System.Drawing.Color.White
        MainColorScheme8.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MainColorScheme8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MainColorScheme8.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MainColorScheme8.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s2_zuruck.ColorScheme = MainColorScheme8
        Me.cmd_s2_zuruck.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmd_s2_zuruck.ForeColor = System.Drawing.Color.Black
        Me.cmd_s2_zuruck.Location = New System.Drawing.Point(6, 310)
        Me.cmd_s2_zuruck.Name = "cmd_s2_zuruck"
        Me.cmd_s2_zuruck.Size = New System.Drawing.Size(105, 27)
        Me.cmd_s2_zuruck.Style = MetroSuite.Design.Style.Light
        Me.cmd_s2_zuruck.TabIndex = 7
        Me.cmd_s2_zuruck.Text = "Zurück"
        '
        'cmd_s2_weiter
        '
        MainColorScheme9.BackgroundColorHover = System.Drawing.Color.White
        MainColorScheme9.BackgroundColorNormal = System.Drawing.Color.White
        MainColorScheme9.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MainColorScheme9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MainColorScheme9.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MainColorScheme9.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s2_weiter.ColorScheme = MainColorScheme9
        Me.cmd_s2_weiter.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmd_s2_weiter.ForeColor = System.Drawing.Color.Black
        Me.cmd_s2_weiter.Location = New System.Drawing.Point(338, 310)
        Me.cmd_s2_weiter.Name = "cmd_s2_weiter"
        Me.cmd_s2_weiter.Size = New System.Drawing.Size(105, 27)
        Me.cmd_s2_weiter.Style = MetroSuite.Design.Style.Light
        Me.cmd_s2_weiter.TabIndex = 6
        Me.cmd_s2_weiter.Text = "Weiter"
        '
        'lbl_s2_caption_1
        '
        Me.lbl_s2_caption_1.AutoSize = True
        Me.lbl_s2_caption_1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s2_caption_1.ForeColor = System.Drawing.Color.Black
        Me.lbl_s2_caption_1.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s2_caption_1.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s2_caption_1.Location = New System.Drawing.Point(8, 52)
        Me.lbl_s2_caption_1.Name = "lbl_s2_caption_1"
        Me.lbl_s2_caption_1.Size = New System.Drawing.Size(368, 15)
        Me.lbl_s2_caption_1.TabIndex = 5
        Me.lbl_s2_caption_1.Text = "Bitte wählen Sie hier aus, wohin das Programm installiert werden soll"
        Me.lbl_s2_caption_1.UseHoverMode = False
        '
        'lbl_s2_header
        '
        Me.lbl_s2_header.AutoSize = True
        Me.lbl_s2_header.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.lbl_s2_header.ForeColor = System.Drawing.Color.Black
        Me.lbl_s2_header.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s2_header.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s2_header.Location = New System.Drawing.Point(6, 4)
        Me.lbl_s2_header.Name = "lbl_s2_header"
        Me.lbl_s2_header.Size = New System.Drawing.Size(206, 30)
        Me.lbl_s2_header.TabIndex = 4
        Me.lbl_s2_header.Text = "Installationsoptionen"
        Me.lbl_s2_header.UseHoverMode = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.MetroLinkLabel1)
        Me.TabPage3.Controls.Add(Me.lbl_s3_caption)
        Me.TabPage3.Controls.Add(Me.lbl_s3_header)
        Me.TabPage3.Controls.Add(Me.lbl_s3_progress)
        Me.TabPage3.Controls.Add(Me.pb_s3_progress)
        Me.TabPage3.Location = New System.Drawing.Point(124, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(449, 343)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Installation"
        '
        'MetroLinkLabel1
        '
        Me.MetroLinkLabel1.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLinkLabel1.AutoSize = True
        Me.MetroLinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLinkLabel1.Location = New System.Drawing.Point(6, 325)
        Me.MetroLinkLabel1.Name = "MetroLinkLabel1"
        Me.MetroLinkLabel1.Size = New System.Drawing.Size(315, 15)
        Me.MetroLinkLabel1.TabIndex = 7
        Me.MetroLinkLabel1.TabStop = True
        Me.MetroLinkLabel1.Text = "Installer powered by Beispielsoftware (c) 2015"
        Me.MetroLinkLabel1.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        'lbl_s3_caption
        '
        Me.lbl_s3_caption.AutoSize = True
        Me.lbl_s3_caption.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s3_caption.ForeColor = System.Drawing.Color.Black
        Me.lbl_s3_caption.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s3_caption.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s3_caption.Location = New System.Drawing.Point(8, 34)
        Me.lbl_s3_caption.Name = "lbl_s3_caption"
        Me.lbl_s3_caption.Size = New System.Drawing.Size(399, 15)
        Me.lbl_s3_caption.TabIndex = 6
        Me.lbl_s3_caption.Text = "Bitte warten sie, während Download und Installation durchgeführt werden."
        Me.lbl_s3_caption.UseHoverMode = False
        '
        'lbl_s3_header
        '
        Me.lbl_s3_header.AutoSize = True
        Me.lbl_s3_header.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.lbl_s3_header.ForeColor = System.Drawing.Color.Black
        Me.lbl_s3_header.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s3_header.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s3_header.Location = New System.Drawing.Point(6, 4)
        Me.lbl_s3_header.Name = "lbl_s3_header"
        Me.lbl_s3_header.Size = New System.Drawing.Size(114, 30)
        Me.lbl_s3_header.TabIndex = 5
        Me.lbl_s3_header.Text = "Installation"
        Me.lbl_s3_header.UseHoverMode = False
        '
        'lbl_s3_progress
        '
        Me.lbl_s3_progress.AutoSize = True
        Me.lbl_s3_progress.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s3_progress.ForeColor = System.Drawing.Color.Black
        Me.lbl_s3_progress.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s3_progress.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s3_progress.Location = New System.Drawing.Point(8, 80)
        Me.lbl_s3_progress.Name = "lbl_s3_progress"
        Me.lbl_s3_progress.Size = New System.Drawing.Size(95, 15)
        Me.lbl_s3_progress.TabIndex = 1
        Me.lbl_s3_progress.Text = "Lade Dateiliste ..."
        Me.lbl_s3_progress.UseHoverMode = False
        '
        'pb_s3_progress
        '
        MainColorScheme10.BackColorHover = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        MainColorScheme10.BackColorNormal = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        MainColorScheme10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        MainColorScheme10.ValueColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.pb_s3_progress.ColorScheme = MainColorScheme10
        Me.pb_s3_progress.DrawBorders = False
        Me.pb_s3_progress.Location = New System.Drawing.Point(9, 52)
        Me.pb_s3_progress.Name = "pb_s3_progress"
        Me.pb_s3_progress.Size = New System.Drawing.Size(434, 25)
        Me.pb_s3_progress.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.MetroLabel3)
        Me.TabPage4.Controls.Add(Me.sw_s4_start)
        Me.TabPage4.Controls.Add(Me.MetroLinkLabel2)
        Me.TabPage4.Controls.Add(Me.cmd_s4_fin)
        Me.TabPage4.Controls.Add(Me.lbl_s4_caption)
        Me.TabPage4.Controls.Add(Me.lbl_s4_header)
        Me.TabPage4.Location = New System.Drawing.Point(124, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(449, 343)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Ende"
        '
        'MetroLabel3
        '
        Me.MetroLabel3.AutoSize = True
        Me.MetroLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel3.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel3.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabel3.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel3.Location = New System.Drawing.Point(60, 131)
        Me.MetroLabel3.Name = "MetroLabel3"
        Me.MetroLabel3.Size = New System.Drawing.Size(182, 15)
        Me.MetroLabel3.TabIndex = 13
        Me.MetroLabel3.Text = "Programm beim Beenden starten"
        Me.MetroLabel3.UseHoverMode = False
        '
        'sw_s4_start
        '
        MainColorScheme11.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer))
        MainColorScheme11.BorderColor = System.Drawing.Color.White
        MainColorScheme11.BorderColorSwitch = System.Drawing.Color.Black
        MainColorScheme11.ColorLeft = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        MainColorScheme11.ColorRight = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(53, Byte), Integer))
        MainColorScheme11.ColorSwitch = System.Drawing.Color.Black
        MainColorScheme11.FillColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.sw_s4_start.ColorScheme = MainColorScheme11
        Me.sw_s4_start.Location = New System.Drawing.Point(9, 128)
        Me.sw_s4_start.Name = "sw_s4_start"
        Me.sw_s4_start.Size = New System.Drawing.Size(45, 19)
        Me.sw_s4_start.TabIndex = 12
        Me.sw_s4_start.UseFixedSwitchSize = False
        Me.sw_s4_start.UseMiddleStatus = False
        '
        'MetroLinkLabel2
        '
        Me.MetroLinkLabel2.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLinkLabel2.AutoSize = True
        Me.MetroLinkLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLinkLabel2.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLinkLabel2.Location = New System.Drawing.Point(6, 323)
        Me.MetroLinkLabel2.Name = "MetroLinkLabel2"
        Me.MetroLinkLabel2.Size = New System.Drawing.Size(315, 15)
        Me.MetroLinkLabel2.TabIndex = 8
        Me.MetroLinkLabel2.TabStop = True
        Me.MetroLinkLabel2.Text = "Installer powered by Beispielsoftware (c) 2015"
        Me.MetroLinkLabel2.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        'cmd_s4_fin
        '
        MainColorScheme12.BackgroundColorHover = System.Drawing.Color.White
        MainColorScheme12.BackgroundColorNormal = System.Drawing.Color.White
        MainColorScheme12.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MainColorScheme12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MainColorScheme12.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MainColorScheme12.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s4_fin.ColorScheme = MainColorScheme12
        Me.cmd_s4_fin.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmd_s4_fin.ForeColor = System.Drawing.Color.Black
        Me.cmd_s4_fin.Location = New System.Drawing.Point(338, 311)
        Me.cmd_s4_fin.Name = "cmd_s4_fin"
        Me.cmd_s4_fin.Size = New System.Drawing.Size(105, 27)
        Me.cmd_s4_fin.Style = MetroSuite.Design.Style.Light
        Me.cmd_s4_fin.TabIndex = 6
        Me.cmd_s4_fin.Text = "Beenden"
        '
        'lbl_s4_caption
        '
        Me.lbl_s4_caption.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s4_caption.ForeColor = System.Drawing.Color.Black
        Me.lbl_s4_caption.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s4_caption.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s4_caption.Location = New System.Drawing.Point(8, 52)
        Me.lbl_s4_caption.Name = "lbl_s4_caption"
        Me.lbl_s4_caption.Size = New System.Drawing.Size(422, 73)
        Me.lbl_s4_caption.TabIndex = 5
        Me.lbl_s4_caption.Text = "... wurde erfolgreich installiert." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "Wir wünschen Ihnen viel Spaß mit dem Programm!"
        Me.lbl_s4_caption.UseHoverMode = False
        '
        'lbl_s4_header
        '
        Me.lbl_s4_header.AutoSize = True
        Me.lbl_s4_header.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.lbl_s4_header.ForeColor = System.Drawing.Color.Black
        Me.lbl_s4_header.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s4_header.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s4_header.Location = New System.Drawing.Point(6, 4)
        Me.lbl_s4_header.Name = "lbl_s4_header"
        Me.lbl_s4_header.Size = New System.Drawing.Size(118, 30)
        Me.lbl_s4_header.TabIndex = 4
        Me.lbl_s4_header.Text = "Erfolgreich!"
        Me.lbl_s4_header.UseHoverMode = False
        '
        'txt_title
        '
        Me.txt_title.AutoSize = True
        Me.txt_title.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.txt_title.ForeColor = System.Drawing.Color.Black
        Me.txt_title.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txt_title.ForeColorNormal = System.Drawing.Color.Black
        Me.txt_title.Location = New System.Drawing.Point(12, 5)
        Me.txt_title.Name = "txt_title"
        Me.txt_title.Size = New System.Drawing.Size(180, 30)
        Me.txt_title.TabIndex = 0
        Me.txt_title.Text = "ELROREX Installer für ..."
        Me.txt_title.UseHoverMode = False
        '
        'bgw_install
        '
        Me.bgw_install.WorkerReportsProgress = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.txt_title)
        Me.Controls.Add(Me.MetroTabControl1)
        Me.Controls.Add(Me.MetroControlBox1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(117, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(600, 400)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.MetroTabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MetroControlBox1 As MetroSuite.MetroControlBox
    Friend WithEvents MetroTabControl1 As MetroSuite.MetroTabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txt_title As MetroSuite.MetroLabelHeader
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents cmd_s1_weiter As MetroSuite.MetroButton
    Friend WithEvents lbl_s1_caption As MetroSuite.MetroLabel
    Friend WithEvents lbl_s1_header As MetroSuite.MetroLabelHeader
    Friend WithEvents cmd_s2_zuruck As MetroSuite.MetroButton
    Friend WithEvents cmd_s2_weiter As MetroSuite.MetroButton
    Friend WithEvents lbl_s2_caption_1 As MetroSuite.MetroLabel
    Friend WithEvents lbl_s2_header As MetroSuite.MetroLabelHeader
    Friend WithEvents lbl_s2_signature As MetroSuite.MetroLabel
    Friend WithEvents sw_s2_signatur As MetroSuite.MetroSwitch
    Friend WithEvents MetroLabel2 As MetroSuite.MetroLabel
    Friend WithEvents sw_s2_start As MetroSuite.MetroSwitch
    Friend WithEvents MetroLabel1 As MetroSuite.MetroLabel
    Friend WithEvents sw_s2_desktop As MetroSuite.MetroSwitch
    Friend WithEvents cmd_s2_folder As MetroSuite.MetroButton
    Friend WithEvents txt_s2_folder As MetroSuite.MetroTextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lbl_s3_caption As MetroSuite.MetroLabel
    Friend WithEvents lbl_s3_header As MetroSuite.MetroLabelHeader
    Friend WithEvents lbl_s3_progress As MetroSuite.MetroLabel
    Friend WithEvents pb_s3_progress As MetroSuite.MetroProgressbar
    Friend WithEvents MetroLinkLabel1 As MetroSuite.MetroLinkLabel
    Friend WithEvents MetroLinkLabel2 As MetroSuite.MetroLinkLabel
    Friend WithEvents cmd_s4_fin As MetroSuite.MetroButton
    Friend WithEvents lbl_s4_caption As MetroSuite.MetroLabel
    Friend WithEvents lbl_s4_header As MetroSuite.MetroLabelHeader
    Friend WithEvents bgw_install As System.ComponentModel.BackgroundWorker
    Friend WithEvents MetroLabel3 As MetroSuite.MetroLabel
    Friend WithEvents sw_s4_start As MetroSuite.MetroSwitch

End Class
