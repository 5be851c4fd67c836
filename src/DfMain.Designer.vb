<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DfMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DfMain))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnAuth = New System.Windows.Forms.Button()
        Me.lblAutWinSystems = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.chkIntegratedAuthentification = New System.Windows.Forms.CheckBox()
        Me.panBase = New System.Windows.Forms.Panel()
        Me.lblHintSecondRow = New System.Windows.Forms.Label()
        Me.lblHintText = New System.Windows.Forms.Label()
        Me.panManualSystems = New System.Windows.Forms.Panel()
        Me.nupThinClients = New System.Windows.Forms.NumericUpDown()
        Me.lblThinClients = New System.Windows.Forms.Label()
        Me.nupHPUX = New System.Windows.Forms.NumericUpDown()
        Me.lblHpUx = New System.Windows.Forms.Label()
        Me.lblManuel = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nupManMac = New System.Windows.Forms.NumericUpDown()
        Me.lblManWinSystems = New System.Windows.Forms.Label()
        Me.nupManLinux = New System.Windows.Forms.NumericUpDown()
        Me.lblSumSystems = New System.Windows.Forms.Label()
        Me.nupManWinSystem = New System.Windows.Forms.NumericUpDown()
        Me.txtSystemSum = New System.Windows.Forms.TextBox()
        Me.lblManLinux = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblManMac = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblError = New System.Windows.Forms.Label()
        Me.txtAutoWinSystem = New System.Windows.Forms.TextBox()
        Me.panAuth = New System.Windows.Forms.Panel()
        Me.gpanADCredentials = New System.Windows.Forms.Panel()
        Me.btnCalc = New System.Windows.Forms.Button()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.panBase.SuspendLayout()
        Me.panManualSystems.SuspendLayout()
        CType(Me.nupThinClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupHPUX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupManMac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupManLinux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupManWinSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panAuth.SuspendLayout()
        Me.gpanADCredentials.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.btnClose.Location = New System.Drawing.Point(598, 736)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(140, 29)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "S&chließen"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnAuth
        '
        Me.btnAuth.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAuth.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.btnAuth.Location = New System.Drawing.Point(448, 736)
        Me.btnAuth.Name = "btnAuth"
        Me.btnAuth.Size = New System.Drawing.Size(140, 29)
        Me.btnAuth.TabIndex = 3
        Me.btnAuth.Text = "Authentifizierung"
        Me.btnAuth.UseVisualStyleBackColor = True
        Me.btnAuth.Visible = False
        '
        'lblAutWinSystems
        '
        Me.lblAutWinSystems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAutWinSystems.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblAutWinSystems.Location = New System.Drawing.Point(25, 95)
        Me.lblAutWinSystems.Name = "lblAutWinSystems"
        Me.lblAutWinSystems.Size = New System.Drawing.Size(597, 24)
        Me.lblAutWinSystems.TabIndex = 4
        Me.lblAutWinSystems.Text = "Automatisch über das Active Directory erfasste, lizenzpflichtige Systeme:"
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblUserName.Location = New System.Drawing.Point(10, 13)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(71, 18)
        Me.lblUserName.TabIndex = 5
        Me.lblUserName.Text = "Benutzer:"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblPassword.Location = New System.Drawing.Point(10, 48)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(75, 18)
        Me.lblPassword.TabIndex = 6
        Me.lblPassword.Text = "Passwort:"
        '
        'txtUserName
        '
        Me.txtUserName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.txtUserName.Location = New System.Drawing.Point(119, 10)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(594, 24)
        Me.txtUserName.TabIndex = 7
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.txtPassword.Location = New System.Drawing.Point(119, 44)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(594, 24)
        Me.txtPassword.TabIndex = 8
        '
        'chkIntegratedAuthentification
        '
        Me.chkIntegratedAuthentification.AutoSize = True
        Me.chkIntegratedAuthentification.Checked = True
        Me.chkIntegratedAuthentification.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIntegratedAuthentification.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.chkIntegratedAuthentification.Location = New System.Drawing.Point(13, 14)
        Me.chkIntegratedAuthentification.Name = "chkIntegratedAuthentification"
        Me.chkIntegratedAuthentification.Size = New System.Drawing.Size(202, 22)
        Me.chkIntegratedAuthentification.TabIndex = 9
        Me.chkIntegratedAuthentification.Text = "Integrierte Authentifizierung"
        Me.chkIntegratedAuthentification.UseVisualStyleBackColor = True
        '
        'panBase
        '
        Me.panBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panBase.Controls.Add(Me.lblHintSecondRow)
        Me.panBase.Controls.Add(Me.lblHintText)
        Me.panBase.Controls.Add(Me.panManualSystems)
        Me.panBase.Controls.Add(Me.ProgressBar1)
        Me.panBase.Controls.Add(Me.lblError)
        Me.panBase.Controls.Add(Me.txtAutoWinSystem)
        Me.panBase.Controls.Add(Me.btnAuth)
        Me.panBase.Controls.Add(Me.lblAutWinSystems)
        Me.panBase.Controls.Add(Me.btnClose)
        Me.panBase.Controls.Add(Me.panAuth)
        Me.panBase.Controls.Add(Me.picLogo)
        Me.panBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panBase.Location = New System.Drawing.Point(0, 0)
        Me.panBase.Name = "panBase"
        Me.panBase.Size = New System.Drawing.Size(750, 780)
        Me.panBase.TabIndex = 11
        '
        'lblHintSecondRow
        '
        Me.lblHintSecondRow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHintSecondRow.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblHintSecondRow.Location = New System.Drawing.Point(25, 179)
        Me.lblHintSecondRow.Name = "lblHintSecondRow"
        Me.lblHintSecondRow.Size = New System.Drawing.Size(703, 56)
        Me.lblHintSecondRow.TabIndex = 34
        Me.lblHintSecondRow.Text = "Bitte beachten Sie, dass bei Lanvaro die Gesamtsumme aller erfassten Netzwerke l" &
    "izenziert werden muss."
        '
        'lblHintText
        '
        Me.lblHintText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHintText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblHintText.Location = New System.Drawing.Point(25, 124)
        Me.lblHintText.Name = "lblHintText"
        Me.lblHintText.Size = New System.Drawing.Size(597, 40)
        Me.lblHintText.TabIndex = 36
        Me.lblHintText.Text = "Diese Zahl setzt sich aus allen aktiven Computerkonten (Betriebssystem Windows) z" &
    "usammen, welche sich innerhalb von 90 Tagen am Active Directory gemeldet haben."
        '
        'panManualSystems
        '
        Me.panManualSystems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panManualSystems.Controls.Add(Me.nupThinClients)
        Me.panManualSystems.Controls.Add(Me.lblThinClients)
        Me.panManualSystems.Controls.Add(Me.nupHPUX)
        Me.panManualSystems.Controls.Add(Me.lblHpUx)
        Me.panManualSystems.Controls.Add(Me.lblManuel)
        Me.panManualSystems.Controls.Add(Me.Label5)
        Me.panManualSystems.Controls.Add(Me.nupManMac)
        Me.panManualSystems.Controls.Add(Me.lblManWinSystems)
        Me.panManualSystems.Controls.Add(Me.nupManLinux)
        Me.panManualSystems.Controls.Add(Me.lblSumSystems)
        Me.panManualSystems.Controls.Add(Me.nupManWinSystem)
        Me.panManualSystems.Controls.Add(Me.txtSystemSum)
        Me.panManualSystems.Controls.Add(Me.lblManLinux)
        Me.panManualSystems.Controls.Add(Me.Label2)
        Me.panManualSystems.Controls.Add(Me.lblManMac)
        Me.panManualSystems.Enabled = False
        Me.panManualSystems.Location = New System.Drawing.Point(15, 405)
        Me.panManualSystems.Name = "panManualSystems"
        Me.panManualSystems.Size = New System.Drawing.Size(723, 304)
        Me.panManualSystems.TabIndex = 31
        '
        'nupThinClients
        '
        Me.nupThinClients.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nupThinClients.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.nupThinClients.Location = New System.Drawing.Point(637, 86)
        Me.nupThinClients.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nupThinClients.Name = "nupThinClients"
        Me.nupThinClients.Size = New System.Drawing.Size(75, 24)
        Me.nupThinClients.TabIndex = 35
        Me.nupThinClients.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblThinClients
        '
        Me.lblThinClients.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblThinClients.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblThinClients.Location = New System.Drawing.Point(11, 86)
        Me.lblThinClients.Name = "lblThinClients"
        Me.lblThinClients.Size = New System.Drawing.Size(566, 16)
        Me.lblThinClients.TabIndex = 34
        Me.lblThinClients.Text = "Anzahl Thin Clients Systeme:"
        '
        'nupHPUX
        '
        Me.nupHPUX.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nupHPUX.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.nupHPUX.Location = New System.Drawing.Point(636, 206)
        Me.nupHPUX.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nupHPUX.Name = "nupHPUX"
        Me.nupHPUX.Size = New System.Drawing.Size(75, 24)
        Me.nupHPUX.TabIndex = 33
        Me.nupHPUX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHpUx
        '
        Me.lblHpUx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHpUx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblHpUx.Location = New System.Drawing.Point(10, 206)
        Me.lblHpUx.Name = "lblHpUx"
        Me.lblHpUx.Size = New System.Drawing.Size(570, 24)
        Me.lblHpUx.TabIndex = 32
        Me.lblHpUx.Text = "Anzahl HP-UX Systeme:"
        '
        'lblManuel
        '
        Me.lblManuel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblManuel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblManuel.Location = New System.Drawing.Point(10, 13)
        Me.lblManuel.Name = "lblManuel"
        Me.lblManuel.Size = New System.Drawing.Size(546, 27)
        Me.lblManuel.TabIndex = 31
        Me.lblManuel.Text = "Bitte ergänzen Sie folgende Werte manuell:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(723, 4)
        Me.Label5.TabIndex = 23
        '
        'nupManMac
        '
        Me.nupManMac.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nupManMac.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.nupManMac.Location = New System.Drawing.Point(636, 166)
        Me.nupManMac.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nupManMac.Name = "nupManMac"
        Me.nupManMac.Size = New System.Drawing.Size(75, 24)
        Me.nupManMac.TabIndex = 30
        Me.nupManMac.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblManWinSystems
        '
        Me.lblManWinSystems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblManWinSystems.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblManWinSystems.Location = New System.Drawing.Point(10, 46)
        Me.lblManWinSystems.Name = "lblManWinSystems"
        Me.lblManWinSystems.Size = New System.Drawing.Size(564, 24)
        Me.lblManWinSystems.TabIndex = 14
        Me.lblManWinSystems.Text = "Anzahl aller nicht im Active Directory registrierten Windows Systeme:"
        '
        'nupManLinux
        '
        Me.nupManLinux.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nupManLinux.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.nupManLinux.Location = New System.Drawing.Point(636, 126)
        Me.nupManLinux.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nupManLinux.Name = "nupManLinux"
        Me.nupManLinux.Size = New System.Drawing.Size(75, 24)
        Me.nupManLinux.TabIndex = 29
        Me.nupManLinux.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumSystems
        '
        Me.lblSumSystems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSumSystems.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblSumSystems.Location = New System.Drawing.Point(10, 269)
        Me.lblSumSystems.Name = "lblSumSystems"
        Me.lblSumSystems.Size = New System.Drawing.Size(570, 34)
        Me.lblSumSystems.TabIndex = 17
        Me.lblSumSystems.Text = "Netzwerkgröße (Summe aller Systeme):"
        '
        'nupManWinSystem
        '
        Me.nupManWinSystem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nupManWinSystem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.nupManWinSystem.Location = New System.Drawing.Point(636, 46)
        Me.nupManWinSystem.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nupManWinSystem.Name = "nupManWinSystem"
        Me.nupManWinSystem.Size = New System.Drawing.Size(75, 24)
        Me.nupManWinSystem.TabIndex = 28
        Me.nupManWinSystem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSystemSum
        '
        Me.txtSystemSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSystemSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.txtSystemSum.Location = New System.Drawing.Point(636, 269)
        Me.txtSystemSum.Name = "txtSystemSum"
        Me.txtSystemSum.ReadOnly = True
        Me.txtSystemSum.Size = New System.Drawing.Size(75, 24)
        Me.txtSystemSum.TabIndex = 21
        Me.txtSystemSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblManLinux
        '
        Me.lblManLinux.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblManLinux.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblManLinux.Location = New System.Drawing.Point(10, 126)
        Me.lblManLinux.Name = "lblManLinux"
        Me.lblManLinux.Size = New System.Drawing.Size(566, 24)
        Me.lblManLinux.TabIndex = 24
        Me.lblManLinux.Text = "Anzahl Linux Systeme:"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(3, 254)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(720, 4)
        Me.Label2.TabIndex = 26
        '
        'lblManMac
        '
        Me.lblManMac.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblManMac.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblManMac.Location = New System.Drawing.Point(10, 166)
        Me.lblManMac.Name = "lblManMac"
        Me.lblManMac.Size = New System.Drawing.Size(570, 24)
        Me.lblManMac.TabIndex = 25
        Me.lblManMac.Text = "Anzahl Mac OS/X Systeme:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(15, 736)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(423, 29)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 5
        '
        'lblError
        '
        Me.lblError.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblError.Location = New System.Drawing.Point(15, 740)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(423, 24)
        Me.lblError.TabIndex = 22
        '
        'txtAutoWinSystem
        '
        Me.txtAutoWinSystem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAutoWinSystem.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.txtAutoWinSystem.Location = New System.Drawing.Point(651, 95)
        Me.txtAutoWinSystem.Name = "txtAutoWinSystem"
        Me.txtAutoWinSystem.ReadOnly = True
        Me.txtAutoWinSystem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAutoWinSystem.Size = New System.Drawing.Size(77, 24)
        Me.txtAutoWinSystem.TabIndex = 13
        Me.txtAutoWinSystem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'panAuth
        '
        Me.panAuth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panAuth.Controls.Add(Me.gpanADCredentials)
        Me.panAuth.Controls.Add(Me.chkIntegratedAuthentification)
        Me.panAuth.Location = New System.Drawing.Point(15, 239)
        Me.panAuth.Name = "panAuth"
        Me.panAuth.Size = New System.Drawing.Size(723, 148)
        Me.panAuth.TabIndex = 11
        Me.panAuth.Visible = False
        '
        'gpanADCredentials
        '
        Me.gpanADCredentials.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gpanADCredentials.Controls.Add(Me.txtUserName)
        Me.gpanADCredentials.Controls.Add(Me.btnCalc)
        Me.gpanADCredentials.Controls.Add(Me.lblPassword)
        Me.gpanADCredentials.Controls.Add(Me.txtPassword)
        Me.gpanADCredentials.Controls.Add(Me.lblUserName)
        Me.gpanADCredentials.Location = New System.Drawing.Point(0, 42)
        Me.gpanADCredentials.Name = "gpanADCredentials"
        Me.gpanADCredentials.Size = New System.Drawing.Size(723, 106)
        Me.gpanADCredentials.TabIndex = 29
        '
        'btnCalc
        '
        Me.btnCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.btnCalc.Location = New System.Drawing.Point(573, 74)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(140, 29)
        Me.btnCalc.TabIndex = 11
        Me.btnCalc.Text = "Lizenzen ermitteln"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'picLogo
        '
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.Location = New System.Drawing.Point(15, 15)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(260, 50)
        Me.picLogo.TabIndex = 0
        Me.picLogo.TabStop = False
        '
        'BackgroundWorker1
        '
        '
        'DfMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(750, 780)
        Me.Controls.Add(Me.panBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DfMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BrivaRo"
        Me.panBase.ResumeLayout(False)
        Me.panBase.PerformLayout()
        Me.panManualSystems.ResumeLayout(False)
        Me.panManualSystems.PerformLayout()
        CType(Me.nupThinClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupHPUX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupManMac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupManLinux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupManWinSystem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panAuth.ResumeLayout(False)
        Me.panAuth.PerformLayout()
        Me.gpanADCredentials.ResumeLayout(False)
        Me.gpanADCredentials.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As Button
    Friend WithEvents btnAuth As Button
    Friend WithEvents lblAutWinSystems As Label
    Friend WithEvents lblUserName As Label
    Friend WithEvents lblPassword As Label
    Friend WithEvents txtUserName As TextBox
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents chkIntegratedAuthentification As CheckBox
    Friend WithEvents panBase As Panel
    Friend WithEvents panAuth As Panel
    Friend WithEvents btnCalc As Button
    Friend WithEvents picLogo As PictureBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents txtSystemSum As TextBox
    Friend WithEvents lblSumSystems As Label
    Friend WithEvents lblManWinSystems As Label
    Friend WithEvents txtAutoWinSystem As TextBox
    Friend WithEvents lblError As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblManMac As Label
    Friend WithEvents lblManLinux As Label
    Friend WithEvents gpanADCredentials As Panel
    Friend WithEvents nupManWinSystem As NumericUpDown
    Friend WithEvents nupManMac As NumericUpDown
    Friend WithEvents nupManLinux As NumericUpDown
    Friend WithEvents panManualSystems As Panel
    Friend WithEvents lblManuel As Label
    Friend WithEvents nupHPUX As NumericUpDown
    Friend WithEvents lblHpUx As Label
    Friend WithEvents lblHintText As Label
    Friend WithEvents nupThinClients As NumericUpDown
    Friend WithEvents lblThinClients As Label
    Friend WithEvents lblHintSecondRow As Label
End Class
