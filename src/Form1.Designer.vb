<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.btnWrite = New System.Windows.Forms.Button()
        Me.btnResetDefaults = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txbDIM2 = New System.Windows.Forms.TextBox()
        Me.txbDIM1 = New System.Windows.Forms.TextBox()
        Me.tbPersonligTime = New System.Windows.Forms.TrackBar()
        Me.lblPersonligMsg = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chbPersonligtMsg = New System.Windows.Forms.CheckBox()
        Me.chkbAktiveraSpegellampor = New System.Windows.Forms.CheckBox()
        Me.chbAutoFoldMirrors = New System.Windows.Forms.CheckBox()
        Me.chbLockBlink = New System.Windows.Forms.CheckBox()
        Me.chbGaugesweep = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblDRL = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chbDRL = New System.Windows.Forms.CheckBox()
        Me.tbDRL = New System.Windows.Forms.TrackBar()
        Me.Komfortblinkers = New System.Windows.Forms.GroupBox()
        Me.rbtKomfort4 = New System.Windows.Forms.RadioButton()
        Me.rbtKomfort3 = New System.Windows.Forms.RadioButton()
        Me.rbtKomfortAv = New System.Windows.Forms.RadioButton()
        Me.chbAutoCC = New System.Windows.Forms.CheckBox()
        Me.chbRemoteWindows = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tbWelcomeMsgTime = New System.Windows.Forms.TrackBar()
        Me.lblWelcomeMsgTime = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chbExtraInfobar = New System.Windows.Forms.CheckBox()
        Me.chbAutoCloseWindows = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblComfortTime = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbComfortTime = New System.Windows.Forms.TrackBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rbtInstegSpegelPosDim = New System.Windows.Forms.RadioButton()
        Me.rbtInstegSpegelPos = New System.Windows.Forms.RadioButton()
        Me.rbtInstegSpegel = New System.Windows.Forms.RadioButton()
        Me.rbtInstegAv = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkbHighBeamFogLights = New System.Windows.Forms.CheckBox()
        Me.GroupBox4.SuspendLayout()
        CType(Me.tbPersonligTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.tbDRL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Komfortblinkers.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.tbWelcomeMsgTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.tbComfortTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(20, 30)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(83, 13)
        Me.lblVersion.TabIndex = 13
        Me.lblVersion.Text = "EJ ANSLUTEN!"
        Me.ToolTip1.SetToolTip(Me.lblVersion, "Version på ansluten CanBox")
        '
        'btnWrite
        '
        Me.btnWrite.Location = New System.Drawing.Point(189, 24)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(59, 24)
        Me.btnWrite.TabIndex = 15
        Me.btnWrite.Text = "Spara"
        Me.ToolTip1.SetToolTip(Me.btnWrite, "Spara inställningar till CanBox")
        Me.btnWrite.UseVisualStyleBackColor = True
        '
        'btnResetDefaults
        '
        Me.btnResetDefaults.Location = New System.Drawing.Point(275, 24)
        Me.btnResetDefaults.Name = "btnResetDefaults"
        Me.btnResetDefaults.Size = New System.Drawing.Size(72, 25)
        Me.btnResetDefaults.TabIndex = 18
        Me.btnResetDefaults.Text = "Återställ"
        Me.ToolTip1.SetToolTip(Me.btnResetDefaults, "Återgå till fabriksinställningar (om något gått fel t.ex)")
        Me.btnResetDefaults.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(490, 369)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(173, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "(C) Copyright 2017 - contact@mail.example"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txbDIM2)
        Me.GroupBox4.Controls.Add(Me.txbDIM1)
        Me.GroupBox4.Controls.Add(Me.tbPersonligTime)
        Me.GroupBox4.Controls.Add(Me.lblPersonligMsg)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.chbPersonligtMsg)
        Me.GroupBox4.Location = New System.Drawing.Point(368, 246)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(295, 110)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Personligt meddelande"
        '
        'txbDIM2
        '
        Me.txbDIM2.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbDIM2.Location = New System.Drawing.Point(127, 59)
        Me.txbDIM2.MaxLength = 16
        Me.txbDIM2.Name = "txbDIM2"
        Me.txbDIM2.Size = New System.Drawing.Size(152, 26)
        Me.txbDIM2.TabIndex = 23
        Me.txbDIM2.Text = "ditt meddelande"
        Me.ToolTip1.SetToolTip(Me.txbDIM2, "Tips! 16 tecken på två rader är maximum som kan visas")
        '
        'txbDIM1
        '
        Me.txbDIM1.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbDIM1.Location = New System.Drawing.Point(127, 30)
        Me.txbDIM1.MaxLength = 16
        Me.txbDIM1.Name = "txbDIM1"
        Me.txbDIM1.Size = New System.Drawing.Size(152, 26)
        Me.txbDIM1.TabIndex = 22
        Me.txbDIM1.Text = "Här skriver du"
        Me.ToolTip1.SetToolTip(Me.txbDIM1, "Tips! Om du inte kan skriva, radera först blanksteg i rutan")
        '
        'tbPersonligTime
        '
        Me.tbPersonligTime.Location = New System.Drawing.Point(6, 59)
        Me.tbPersonligTime.Maximum = 60
        Me.tbPersonligTime.Minimum = 5
        Me.tbPersonligTime.Name = "tbPersonligTime"
        Me.tbPersonligTime.Size = New System.Drawing.Size(107, 45)
        Me.tbPersonligTime.SmallChange = 5
        Me.tbPersonligTime.TabIndex = 21
        Me.tbPersonligTime.TickFrequency = 5
        Me.ToolTip1.SetToolTip(Me.tbPersonligTime, "Antal sekunder att visa")
        Me.tbPersonligTime.Value = 5
        '
        'lblPersonligMsg
        '
        Me.lblPersonligMsg.AutoSize = True
        Me.lblPersonligMsg.Location = New System.Drawing.Point(45, 43)
        Me.lblPersonligMsg.Name = "lblPersonligMsg"
        Me.lblPersonligMsg.Size = New System.Drawing.Size(13, 13)
        Me.lblPersonligMsg.TabIndex = 20
        Me.lblPersonligMsg.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(61, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "sekunder"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 43)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Visa i"
        '
        'chbPersonligtMsg
        '
        Me.chbPersonligtMsg.AutoSize = True
        Me.chbPersonligtMsg.Location = New System.Drawing.Point(13, 19)
        Me.chbPersonligtMsg.Name = "chbPersonligtMsg"
        Me.chbPersonligtMsg.Size = New System.Drawing.Size(65, 17)
        Me.chbPersonligtMsg.TabIndex = 0
        Me.chbPersonligtMsg.Text = "Aktivera"
        Me.ToolTip1.SetToolTip(Me.chbPersonligtMsg, "Visa personligt meddelande")
        Me.chbPersonligtMsg.UseVisualStyleBackColor = True
        '
        'chkbAktiveraSpegellampor
        '
        Me.chkbAktiveraSpegellampor.AutoSize = True
        Me.chkbAktiveraSpegellampor.Location = New System.Drawing.Point(23, 101)
        Me.chkbAktiveraSpegellampor.Name = "chkbAktiveraSpegellampor"
        Me.chkbAktiveraSpegellampor.Size = New System.Drawing.Size(130, 17)
        Me.chkbAktiveraSpegellampor.TabIndex = 31
        Me.chkbAktiveraSpegellampor.Text = "Aktivera spegellampor"
        Me.ToolTip1.SetToolTip(Me.chkbAktiveraSpegellampor, "Tänd lampor i sidospeglar när en dörr öppnas")
        Me.chkbAktiveraSpegellampor.UseVisualStyleBackColor = True
        '
        'chbAutoFoldMirrors
        '
        Me.chbAutoFoldMirrors.AutoSize = True
        Me.chbAutoFoldMirrors.Location = New System.Drawing.Point(23, 78)
        Me.chbAutoFoldMirrors.Name = "chbAutoFoldMirrors"
        Me.chbAutoFoldMirrors.Size = New System.Drawing.Size(98, 17)
        Me.chbAutoFoldMirrors.TabIndex = 21
        Me.chbAutoFoldMirrors.Text = "Autofäll speglar"
        Me.ToolTip1.SetToolTip(Me.chbAutoFoldMirrors, "Fäll in sidospeglar när bilen låses")
        Me.chbAutoFoldMirrors.UseVisualStyleBackColor = True
        '
        'chbLockBlink
        '
        Me.chbLockBlink.AutoSize = True
        Me.chbLockBlink.Location = New System.Drawing.Point(23, 189)
        Me.chbLockBlink.Name = "chbLockBlink"
        Me.chbLockBlink.Size = New System.Drawing.Size(82, 17)
        Me.chbLockBlink.TabIndex = 22
        Me.chbLockBlink.Text = "Blink vid lås"
        Me.ToolTip1.SetToolTip(Me.chbLockBlink, "Blinkar en gång i dimljus när bilen låses")
        Me.chbLockBlink.UseVisualStyleBackColor = True
        '
        'chbGaugesweep
        '
        Me.chbGaugesweep.AutoSize = True
        Me.chbGaugesweep.Location = New System.Drawing.Point(23, 166)
        Me.chbGaugesweep.Name = "chbGaugesweep"
        Me.chbGaugesweep.Size = New System.Drawing.Size(89, 17)
        Me.chbGaugesweep.TabIndex = 23
        Me.chbGaugesweep.Text = "Gaugesweep"
        Me.ToolTip1.SetToolTip(Me.chbGaugesweep, "Det traditionella mätarsvepet (gaugesweep)")
        Me.chbGaugesweep.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblDRL)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.chbDRL)
        Me.GroupBox3.Controls.Add(Me.tbDRL)
        Me.GroupBox3.Location = New System.Drawing.Point(489, 90)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(174, 108)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Automatiskt halvljus"
        '
        'lblDRL
        '
        Me.lblDRL.AutoSize = True
        Me.lblDRL.Location = New System.Drawing.Point(81, 38)
        Me.lblDRL.Name = "lblDRL"
        Me.lblDRL.Size = New System.Drawing.Size(13, 13)
        Me.lblDRL.TabIndex = 14
        Me.lblDRL.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(149, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "15"
        '
        'chbDRL
        '
        Me.chbDRL.AutoSize = True
        Me.chbDRL.Location = New System.Drawing.Point(55, 20)
        Me.chbDRL.Name = "chbDRL"
        Me.chbDRL.Size = New System.Drawing.Size(65, 17)
        Me.chbDRL.TabIndex = 11
        Me.chbDRL.Text = "Aktivera"
        Me.ToolTip1.SetToolTip(Me.chbDRL, "Släcker ner halvljus och tänder dimljus då ljusnivån är högre än inställt värde...")
        Me.chbDRL.UseVisualStyleBackColor = True
        '
        'tbDRL
        '
        Me.tbDRL.Location = New System.Drawing.Point(14, 54)
        Me.tbDRL.Maximum = 15
        Me.tbDRL.Name = "tbDRL"
        Me.tbDRL.Size = New System.Drawing.Size(143, 45)
        Me.tbDRL.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.tbDRL, "Högre värde kräver mer ljus innan halvljuset släcks (OBS! Bilens innerbelysning stör sensorn i klimatpanelen som känner omgivningens ljus)")
        '
        'Komfortblinkers
        '
        Me.Komfortblinkers.Controls.Add(Me.rbtKomfort4)
        Me.Komfortblinkers.Controls.Add(Me.rbtKomfort3)
        Me.Komfortblinkers.Controls.Add(Me.rbtKomfortAv)
        Me.Komfortblinkers.Location = New System.Drawing.Point(15, 248)
        Me.Komfortblinkers.Name = "Komfortblinkers"
        Me.Komfortblinkers.Size = New System.Drawing.Size(115, 108)
        Me.Komfortblinkers.TabIndex = 24
        Me.Komfortblinkers.TabStop = False
        Me.Komfortblinkers.Text = "Komfortblinkers"
        '
        'rbtKomfort4
        '
        Me.rbtKomfort4.AutoSize = True
        Me.rbtKomfort4.Location = New System.Drawing.Point(26, 71)
        Me.rbtKomfort4.Name = "rbtKomfort4"
        Me.rbtKomfort4.Size = New System.Drawing.Size(56, 17)
        Me.rbtKomfort4.TabIndex = 2
        Me.rbtKomfort4.TabStop = True
        Me.rbtKomfort4.Text = "4-blink"
        Me.rbtKomfort4.UseVisualStyleBackColor = True
        '
        'rbtKomfort3
        '
        Me.rbtKomfort3.AutoSize = True
        Me.rbtKomfort3.Location = New System.Drawing.Point(26, 48)
        Me.rbtKomfort3.Name = "rbtKomfort3"
        Me.rbtKomfort3.Size = New System.Drawing.Size(56, 17)
        Me.rbtKomfort3.TabIndex = 1
        Me.rbtKomfort3.TabStop = True
        Me.rbtKomfort3.Text = "3-blink"
        Me.rbtKomfort3.UseVisualStyleBackColor = True
        '
        'rbtKomfortAv
        '
        Me.rbtKomfortAv.AutoSize = True
        Me.rbtKomfortAv.Location = New System.Drawing.Point(26, 25)
        Me.rbtKomfortAv.Name = "rbtKomfortAv"
        Me.rbtKomfortAv.Size = New System.Drawing.Size(39, 17)
        Me.rbtKomfortAv.TabIndex = 0
        Me.rbtKomfortAv.TabStop = True
        Me.rbtKomfortAv.Text = "AV"
        Me.rbtKomfortAv.UseVisualStyleBackColor = True
        '
        'chbAutoCC
        '
        Me.chbAutoCC.AutoSize = True
        Me.chbAutoCC.Location = New System.Drawing.Point(23, 212)
        Me.chbAutoCC.Name = "chbAutoCC"
        Me.chbAutoCC.Size = New System.Drawing.Size(78, 17)
        Me.chbAutoCC.TabIndex = 29
        Me.chbAutoCC.Text = "Park.Assist"
        Me.ToolTip1.SetToolTip(Me.chbAutoCC, "Avståndsmätare i instrumentpanel, endast modellår 2003-2004!")
        Me.chbAutoCC.UseVisualStyleBackColor = True
        '
        'chbRemoteWindows
        '
        Me.chbRemoteWindows.AutoSize = True
        Me.chbRemoteWindows.Location = New System.Drawing.Point(23, 124)
        Me.chbRemoteWindows.Name = "chbRemoteWindows"
        Me.chbRemoteWindows.Size = New System.Drawing.Size(109, 17)
        Me.chbRemoteWindows.TabIndex = 25
        Me.chbRemoteWindows.Text = "Fjärrstyrda fönster"
        Me.ToolTip1.SetToolTip(Me.chbRemoteWindows, "Öppna och stäng fönster via gul knapp då bilen är olåst. Tryck 2ggr snabbt (inom 2" &
        "sekunder)")
        Me.chbRemoteWindows.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tbWelcomeMsgTime)
        Me.GroupBox2.Controls.Add(Me.lblWelcomeMsgTime)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.chbExtraInfobar)
        Me.GroupBox2.Location = New System.Drawing.Point(167, 246)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(162, 110)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Startmeddelande: Temp/Volt"
        '
        'tbWelcomeMsgTime
        '
        Me.tbWelcomeMsgTime.Location = New System.Drawing.Point(22, 57)
        Me.tbWelcomeMsgTime.Maximum = 60
        Me.tbWelcomeMsgTime.Minimum = 5
        Me.tbWelcomeMsgTime.Name = "tbWelcomeMsgTime"
        Me.tbWelcomeMsgTime.Size = New System.Drawing.Size(107, 45)
        Me.tbWelcomeMsgTime.SmallChange = 5
        Me.tbWelcomeMsgTime.TabIndex = 17
        Me.tbWelcomeMsgTime.TickFrequency = 5
        Me.ToolTip1.SetToolTip(Me.tbWelcomeMsgTime, "Antal sekunder att visa")
        Me.tbWelcomeMsgTime.Value = 5
        '
        'lblWelcomeMsgTime
        '
        Me.lblWelcomeMsgTime.AutoSize = True
        Me.lblWelcomeMsgTime.Location = New System.Drawing.Point(61, 40)
        Me.lblWelcomeMsgTime.Name = "lblWelcomeMsgTime"
        Me.lblWelcomeMsgTime.Size = New System.Drawing.Size(13, 13)
        Me.lblWelcomeMsgTime.TabIndex = 14
        Me.lblWelcomeMsgTime.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(77, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "sekunder"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Visa i"
        '
        'chbExtraInfobar
        '
        Me.chbExtraInfobar.AutoSize = True
        Me.chbExtraInfobar.Location = New System.Drawing.Point(42, 19)
        Me.chbExtraInfobar.Name = "chbExtraInfobar"
        Me.chbExtraInfobar.Size = New System.Drawing.Size(65, 17)
        Me.chbExtraInfobar.TabIndex = 10
        Me.chbExtraInfobar.Text = "Aktivera"
        Me.ToolTip1.SetToolTip(Me.chbExtraInfobar, "Visa kupétemperatur och batterispänning vid tändning på")
        Me.chbExtraInfobar.UseVisualStyleBackColor = True
        '
        'chbAutoCloseWindows
        '
        Me.chbAutoCloseWindows.AutoSize = True
        Me.chbAutoCloseWindows.Location = New System.Drawing.Point(23, 144)
        Me.chbAutoCloseWindows.Name = "chbAutoCloseWindows"
        Me.chbAutoCloseWindows.Size = New System.Drawing.Size(109, 17)
        Me.chbAutoCloseWindows.TabIndex = 26
        Me.chbAutoCloseWindows.Text = "Autostäng fönster"
        Me.ToolTip1.SetToolTip(Me.chbAutoCloseWindows, "Stäng fönster i framdörrar automatiskt när bilen låses")
        Me.chbAutoCloseWindows.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblComfortTime)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.tbComfortTime)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.rbtInstegSpegelPosDim)
        Me.GroupBox1.Controls.Add(Me.rbtInstegSpegelPos)
        Me.GroupBox1.Controls.Add(Me.rbtInstegSpegel)
        Me.GroupBox1.Controls.Add(Me.rbtInstegAv)
        Me.GroupBox1.Location = New System.Drawing.Point(167, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(306, 108)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Instegsbelysning"
        '
        'lblComfortTime
        '
        Me.lblComfortTime.AutoSize = True
        Me.lblComfortTime.Location = New System.Drawing.Point(218, 19)
        Me.lblComfortTime.Name = "lblComfortTime"
        Me.lblComfortTime.Size = New System.Drawing.Size(13, 13)
        Me.lblComfortTime.TabIndex = 15
        Me.lblComfortTime.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(237, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "(minuter)"
        '
        'tbComfortTime
        '
        Me.tbComfortTime.Location = New System.Drawing.Point(158, 35)
        Me.tbComfortTime.Maximum = 5
        Me.tbComfortTime.Minimum = 1
        Me.tbComfortTime.Name = "tbComfortTime"
        Me.tbComfortTime.Size = New System.Drawing.Size(107, 45)
        Me.tbComfortTime.TabIndex = 10
        Me.tbComfortTime.Value = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(141, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Belysningstid"
        '
        'rbtInstegSpegelPosDim
        '
        Me.rbtInstegSpegelPosDim.AutoSize = True
        Me.rbtInstegSpegelPosDim.Location = New System.Drawing.Point(22, 76)
        Me.rbtInstegSpegelPosDim.Name = "rbtInstegSpegelPosDim"
        Me.rbtInstegSpegelPosDim.Size = New System.Drawing.Size(140, 17)
        Me.rbtInstegSpegelPosDim.TabIndex = 3
        Me.rbtInstegSpegelPosDim.TabStop = True
        Me.rbtInstegSpegelPosDim.Text = "Spegel+Position+Dimljus"
        Me.ToolTip1.SetToolTip(Me.rbtInstegSpegelPosDim, "Tänd spegel+position och dimljus")
        Me.rbtInstegSpegelPosDim.UseVisualStyleBackColor = True
        '
        'rbtInstegSpegelPos
        '
        Me.rbtInstegSpegelPos.AutoSize = True
        Me.rbtInstegSpegelPos.Location = New System.Drawing.Point(22, 57)
        Me.rbtInstegSpegelPos.Name = "rbtInstegSpegelPos"
        Me.rbtInstegSpegelPos.Size = New System.Drawing.Size(121, 17)
        Me.rbtInstegSpegelPos.TabIndex = 2
        Me.rbtInstegSpegelPos.TabStop = True
        Me.rbtInstegSpegelPos.Text = "Spegel+Positionsljus"
        Me.ToolTip1.SetToolTip(Me.rbtInstegSpegelPos, "Tänd speglar och positionsljus")
        Me.rbtInstegSpegelPos.UseVisualStyleBackColor = True
        '
        'rbtInstegSpegel
        '
        Me.rbtInstegSpegel.AutoSize = True
        Me.rbtInstegSpegel.Location = New System.Drawing.Point(22, 38)
        Me.rbtInstegSpegel.Name = "rbtInstegSpegel"
        Me.rbtInstegSpegel.Size = New System.Drawing.Size(58, 17)
        Me.rbtInstegSpegel.TabIndex = 1
        Me.rbtInstegSpegel.TabStop = True
        Me.rbtInstegSpegel.Text = "Spegel"
        Me.ToolTip1.SetToolTip(Me.rbtInstegSpegel, "Tänd spegellampor vid upplåsning")
        Me.rbtInstegSpegel.UseVisualStyleBackColor = True
        '
        'rbtInstegAv
        '
        Me.rbtInstegAv.AutoSize = True
        Me.rbtInstegAv.Location = New System.Drawing.Point(22, 19)
        Me.rbtInstegAv.Name = "rbtInstegAv"
        Me.rbtInstegAv.Size = New System.Drawing.Size(39, 17)
        Me.rbtInstegAv.TabIndex = 0
        Me.rbtInstegAv.TabStop = True
        Me.rbtInstegAv.Text = "AV"
        Me.rbtInstegAv.UseVisualStyleBackColor = True
        '
        'chkbHighBeamFogLights
        '
        Me.chkbHighBeamFogLights.AutoSize = True
        Me.chkbHighBeamFogLights.Location = New System.Drawing.Point(170, 212)
        Me.chkbHighBeamFogLights.Name = "chkbHighBeamFogLights"
        Me.chkbHighBeamFogLights.Size = New System.Drawing.Size(177, 17)
        Me.chkbHighBeamFogLights.TabIndex = 33
        Me.chkbHighBeamFogLights.Text = "Koppla dimljus till helljus (TEST!)"
        Me.ToolTip1.SetToolTip(Me.chkbHighBeamFogLights, "Tänd dimljus automatiskt vid helljus")
        Me.chkbHighBeamFogLights.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 389)
        Me.Controls.Add(Me.chkbHighBeamFogLights)
        Me.Controls.Add(Me.chbGaugesweep)
        Me.Controls.Add(Me.chbAutoCloseWindows)
        Me.Controls.Add(Me.chbAutoFoldMirrors)
        Me.Controls.Add(Me.chbRemoteWindows)
        Me.Controls.Add(Me.chkbAktiveraSpegellampor)
        Me.Controls.Add(Me.chbLockBlink)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Komfortblinkers)
        Me.Controls.Add(Me.chbAutoCC)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnResetDefaults)
        Me.Controls.Add(Me.btnWrite)
        Me.Controls.Add(Me.lblVersion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.tbPersonligTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.tbDRL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Komfortblinkers.ResumeLayout(False)
        Me.Komfortblinkers.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.tbWelcomeMsgTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.tbComfortTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents btnWrite As System.Windows.Forms.Button
    Friend WithEvents btnResetDefaults As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txbDIM2 As System.Windows.Forms.TextBox
    Friend WithEvents txbDIM1 As System.Windows.Forms.TextBox
    Friend WithEvents tbPersonligTime As System.Windows.Forms.TrackBar
    Friend WithEvents lblPersonligMsg As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chbPersonligtMsg As System.Windows.Forms.CheckBox
    Friend WithEvents chkbAktiveraSpegellampor As System.Windows.Forms.CheckBox
    Friend WithEvents chbAutoFoldMirrors As System.Windows.Forms.CheckBox
    Friend WithEvents chbLockBlink As System.Windows.Forms.CheckBox
    Friend WithEvents chbGaugesweep As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDRL As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chbDRL As System.Windows.Forms.CheckBox
    Friend WithEvents tbDRL As System.Windows.Forms.TrackBar
    Friend WithEvents Komfortblinkers As System.Windows.Forms.GroupBox
    Friend WithEvents rbtKomfort4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtKomfort3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtKomfortAv As System.Windows.Forms.RadioButton
    Friend WithEvents chbAutoCC As System.Windows.Forms.CheckBox
    Friend WithEvents chbRemoteWindows As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbWelcomeMsgTime As System.Windows.Forms.TrackBar
    Friend WithEvents lblWelcomeMsgTime As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chbExtraInfobar As System.Windows.Forms.CheckBox
    Friend WithEvents chbAutoCloseWindows As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblComfortTime As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbComfortTime As System.Windows.Forms.TrackBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rbtInstegSpegelPosDim As System.Windows.Forms.RadioButton
    Friend WithEvents rbtInstegSpegelPos As System.Windows.Forms.RadioButton
    Friend WithEvents rbtInstegSpegel As System.Windows.Forms.RadioButton
    Friend WithEvents rbtInstegAv As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Friend WithEvents chkbHighBeamFogLights As CheckBox

End Class
