<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCreateUserAccounts
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCreateUserAccounts))
        Me.QPanel2 = New Qios.DevSuite.Components.QPanel
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.pnlConnect = New System.Windows.Forms.Panel
        Me.QMarkupLabel9 = New Qios.DevSuite.Components.QMarkupLabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.QButton1 = New Qios.DevSuite.Components.QButton
        Me.lblPaln = New Qios.DevSuite.Components.QMarkupLabel
        Me.QMarkupLabel10 = New Qios.DevSuite.Components.QMarkupLabel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.QMarkupLabel8 = New Qios.DevSuite.Components.QMarkupLabel
        Me.QMarkupLabel7 = New Qios.DevSuite.Components.QMarkupLabel
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.QMarkupLabel6 = New Qios.DevSuite.Components.QMarkupLabel
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.QMarkupLabel3 = New Qios.DevSuite.Components.QMarkupLabel
        Me.QMarkupLabel5 = New Qios.DevSuite.Components.QMarkupLabel
        Me.QMarkupLabel1 = New Qios.DevSuite.Components.QMarkupLabel
        Me.txtAdminUserName = New System.Windows.Forms.TextBox
        Me.txtAdminPassword = New System.Windows.Forms.TextBox
        Me.QMarkupLabel2 = New Qios.DevSuite.Components.QMarkupLabel
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker
        Me.QPanel2.SuspendLayout()
        Me.pnlConnect.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QPanel2
        '
        Me.QPanel2.ColorScheme.PanelBackground1.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QPanel2.ColorScheme.PanelBackground2.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QPanel2.ColorScheme.PanelBorder.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QPanel2.Configuration.ShowText = True
        Me.QPanel2.Controls.Add(Me.WebBrowser1)
        Me.QPanel2.Controls.Add(Me.LinkLabel1)
        Me.QPanel2.Controls.Add(Me.pnlConnect)
        Me.QPanel2.Controls.Add(Me.QButton1)
        Me.QPanel2.Controls.Add(Me.lblPaln)
        Me.QPanel2.Controls.Add(Me.QMarkupLabel10)
        Me.QPanel2.Controls.Add(Me.ComboBox1)
        Me.QPanel2.Controls.Add(Me.QMarkupLabel8)
        Me.QPanel2.Controls.Add(Me.QMarkupLabel7)
        Me.QPanel2.Controls.Add(Me.txtMobile)
        Me.QPanel2.Controls.Add(Me.QMarkupLabel6)
        Me.QPanel2.Controls.Add(Me.txtEmail)
        Me.QPanel2.Controls.Add(Me.QMarkupLabel3)
        Me.QPanel2.Controls.Add(Me.QMarkupLabel5)
        Me.QPanel2.Controls.Add(Me.QMarkupLabel1)
        Me.QPanel2.Controls.Add(Me.txtAdminUserName)
        Me.QPanel2.Controls.Add(Me.txtAdminPassword)
        Me.QPanel2.Controls.Add(Me.QMarkupLabel2)
        Me.QPanel2.FontScope = Qios.DevSuite.Components.QFontScope.Control
        Me.QPanel2.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QPanel2.Location = New System.Drawing.Point(5, 34)
        Me.QPanel2.Name = "QPanel2"
        Me.QPanel2.Size = New System.Drawing.Size(369, 280)
        Me.QPanel2.TabIndex = 4
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(258, 161)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(64, 42)
        Me.WebBrowser1.TabIndex = 25
        Me.WebBrowser1.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(308, 255)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(43, 15)
        Me.LinkLabel1.TabIndex = 15
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Select"
        '
        'pnlConnect
        '
        Me.pnlConnect.Controls.Add(Me.QMarkupLabel9)
        Me.pnlConnect.Controls.Add(Me.PictureBox1)
        Me.pnlConnect.Location = New System.Drawing.Point(4, 209)
        Me.pnlConnect.Name = "pnlConnect"
        Me.pnlConnect.Size = New System.Drawing.Size(200, 24)
        Me.pnlConnect.TabIndex = 23
        '
        'QMarkupLabel9
        '
        Me.QMarkupLabel9.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.Gray)
        Me.QMarkupLabel9.ColorScheme.MarkupTextCustom1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QMarkupLabel9.ColorScheme.MarkupTextCustom2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QMarkupLabel9.ColorScheme.MarkupTextCustom3.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QMarkupLabel9.ColorScheme.MarkupTextCustom4.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QMarkupLabel9.ColorScheme.MarkupTextCustom5.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QMarkupLabel9.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QMarkupLabel9.FontScope = Qios.DevSuite.Components.QFontScope.Control
        Me.QMarkupLabel9.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMarkupLabel9.Location = New System.Drawing.Point(25, 4)
        Me.QMarkupLabel9.MarkupText = "Connecting to server..."
        Me.QMarkupLabel9.Name = "QMarkupLabel9"
        Me.QMarkupLabel9.Size = New System.Drawing.Size(136, 15)
        Me.QMarkupLabel9.TabIndex = 22
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'QButton1
        '
        Me.QButton1.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Normal
        Me.QButton1.Appearance.Shape = New Qios.DevSuite.Components.QShape(Qios.DevSuite.Components.QBaseShapeType.Rectangle2)
        Me.QButton1.ColorScheme.ButtonBackground1.SetColor("Default", System.Drawing.Color.White)
        Me.QButton1.ColorScheme.ButtonBackground2.SetColor("Default", System.Drawing.Color.White)
        Me.QButton1.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QButton1.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QButton1.ColorScheme.ButtonHotBackground1.SetColor("Default", System.Drawing.Color.White)
        Me.QButton1.ColorScheme.ButtonHotBackground2.SetColor("Default", System.Drawing.Color.White)
        Me.QButton1.ColorScheme.ButtonHotBorder.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QButton1.ColorScheme.ButtonPressedBackground1.SetColor("Default", System.Drawing.Color.White)
        Me.QButton1.ColorScheme.InheritCurrentThemeFromGlobal = False
        Me.QButton1.FontScope = Qios.DevSuite.Components.QFontScope.Control
        Me.QButton1.Image = Nothing
        Me.QButton1.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QButton1.Location = New System.Drawing.Point(283, 205)
        Me.QButton1.Name = "QButton1"
        Me.QButton1.Size = New System.Drawing.Size(76, 28)
        Me.QButton1.TabIndex = 3
        Me.QButton1.Text = "Create"
        '
        'lblPaln
        '
        Me.lblPaln.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.lblPaln.FontScope = Qios.DevSuite.Components.QFontScope.Control
        Me.lblPaln.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaln.Location = New System.Drawing.Point(108, 255)
        Me.lblPaln.MarkupText = Nothing
        Me.lblPaln.Name = "lblPaln"
        Me.lblPaln.Size = New System.Drawing.Size(182, 15)
        Me.lblPaln.TabIndex = 14
        '
        'QMarkupLabel10
        '
        Me.QMarkupLabel10.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QMarkupLabel10.FontScope = Qios.DevSuite.Components.QFontScope.Control
        Me.QMarkupLabel10.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMarkupLabel10.Location = New System.Drawing.Point(18, 255)
        Me.QMarkupLabel10.MarkupText = "Plan"
        Me.QMarkupLabel10.Name = "QMarkupLabel10"
        Me.QMarkupLabel10.Size = New System.Drawing.Size(75, 15)
        Me.QMarkupLabel10.TabIndex = 13
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(108, 132)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(243, 23)
        Me.ComboBox1.TabIndex = 12
        '
        'QMarkupLabel8
        '
        Me.QMarkupLabel8.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QMarkupLabel8.FontScope = Qios.DevSuite.Components.QFontScope.Control
        Me.QMarkupLabel8.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMarkupLabel8.Location = New System.Drawing.Point(18, 135)
        Me.QMarkupLabel8.MarkupText = "Time Zone"
        Me.QMarkupLabel8.Name = "QMarkupLabel8"
        Me.QMarkupLabel8.Size = New System.Drawing.Size(75, 15)
        Me.QMarkupLabel8.TabIndex = 11
        '
        'QMarkupLabel7
        '
        Me.QMarkupLabel7.ColorScheme.InheritCurrentThemeFromGlobal = False
        Me.QMarkupLabel7.ColorScheme.MarkupText.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer)))
        Me.QMarkupLabel7.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QMarkupLabel7.ColorScheme.MarkupTextCustom1.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QMarkupLabel7.ColorScheme.TextColor.SetColor("Default", System.Drawing.Color.Silver)
        Me.QMarkupLabel7.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.DimGray)
        Me.QMarkupLabel7.FontScope = Qios.DevSuite.Components.QFontScope.Control
        Me.QMarkupLabel7.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMarkupLabel7.Location = New System.Drawing.Point(108, 132)
        Me.QMarkupLabel7.MarkupText = "This mobile number will be used to activate you account."
        Me.QMarkupLabel7.Name = "QMarkupLabel7"
        Me.QMarkupLabel7.Size = New System.Drawing.Size(243, 30)
        Me.QMarkupLabel7.TabIndex = 10
        Me.QMarkupLabel7.Visible = False
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(108, 105)
        Me.txtMobile.MaxLength = 200
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(243, 21)
        Me.txtMobile.TabIndex = 8
        Me.txtMobile.Tag = "Password"
        '
        'QMarkupLabel6
        '
        Me.QMarkupLabel6.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QMarkupLabel6.FontScope = Qios.DevSuite.Components.QFontScope.Control
        Me.QMarkupLabel6.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMarkupLabel6.Location = New System.Drawing.Point(18, 107)
        Me.QMarkupLabel6.MarkupText = "Mobile"
        Me.QMarkupLabel6.Name = "QMarkupLabel6"
        Me.QMarkupLabel6.Size = New System.Drawing.Size(75, 15)
        Me.QMarkupLabel6.TabIndex = 9
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(108, 78)
        Me.txtEmail.MaxLength = 200
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(243, 21)
        Me.txtEmail.TabIndex = 5
        Me.txtEmail.Tag = "Password"
        '
        'QMarkupLabel3
        '
        Me.QMarkupLabel3.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QMarkupLabel3.FontScope = Qios.DevSuite.Components.QFontScope.Control
        Me.QMarkupLabel3.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMarkupLabel3.Location = New System.Drawing.Point(18, 80)
        Me.QMarkupLabel3.MarkupText = "E-Mail "
        Me.QMarkupLabel3.Name = "QMarkupLabel3"
        Me.QMarkupLabel3.Size = New System.Drawing.Size(75, 15)
        Me.QMarkupLabel3.TabIndex = 6
        '
        'QMarkupLabel5
        '
        Me.QMarkupLabel5.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QMarkupLabel5.Location = New System.Drawing.Point(108, 3)
        Me.QMarkupLabel5.MarkupText = "0"
        Me.QMarkupLabel5.Name = "QMarkupLabel5"
        Me.QMarkupLabel5.Size = New System.Drawing.Size(75, 15)
        Me.QMarkupLabel5.TabIndex = 4
        Me.QMarkupLabel5.Tag = "Type"
        Me.QMarkupLabel5.Visible = False
        '
        'QMarkupLabel1
        '
        Me.QMarkupLabel1.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QMarkupLabel1.FontScope = Qios.DevSuite.Components.QFontScope.Control
        Me.QMarkupLabel1.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMarkupLabel1.Location = New System.Drawing.Point(18, 24)
        Me.QMarkupLabel1.MarkupText = "User Name"
        Me.QMarkupLabel1.Name = "QMarkupLabel1"
        Me.QMarkupLabel1.Size = New System.Drawing.Size(75, 15)
        Me.QMarkupLabel1.TabIndex = 0
        '
        'txtAdminUserName
        '
        Me.txtAdminUserName.Location = New System.Drawing.Point(108, 24)
        Me.txtAdminUserName.MaxLength = 12
        Me.txtAdminUserName.Name = "txtAdminUserName"
        Me.txtAdminUserName.Size = New System.Drawing.Size(243, 21)
        Me.txtAdminUserName.TabIndex = 0
        Me.txtAdminUserName.Tag = "UserName"
        '
        'txtAdminPassword
        '
        Me.txtAdminPassword.Location = New System.Drawing.Point(108, 51)
        Me.txtAdminPassword.MaxLength = 12
        Me.txtAdminPassword.Name = "txtAdminPassword"
        Me.txtAdminPassword.Size = New System.Drawing.Size(243, 21)
        Me.txtAdminPassword.TabIndex = 1
        Me.txtAdminPassword.Tag = "Password"
        '
        'QMarkupLabel2
        '
        Me.QMarkupLabel2.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.White)
        Me.QMarkupLabel2.FontScope = Qios.DevSuite.Components.QFontScope.Control
        Me.QMarkupLabel2.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMarkupLabel2.Location = New System.Drawing.Point(18, 51)
        Me.QMarkupLabel2.MarkupText = "Password"
        Me.QMarkupLabel2.Name = "QMarkupLabel2"
        Me.QMarkupLabel2.Size = New System.Drawing.Size(75, 15)
        Me.QMarkupLabel2.TabIndex = 2
        '
        'BackgroundWorker1
        '
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.ColorScheme.CompositeBalloonBorder.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QRibbonCaption1.ColorScheme.InheritCurrentThemeFromGlobal = False
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionApplicationText.SetColor("Default", System.Drawing.Color.White)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionBackground1.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionBackground2.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionBorder.SetColor("Default", System.Drawing.Color.Transparent)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionButtonHotBorder.SetColor("Default", System.Drawing.Color.White)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionButtonMask.SetColor("Default", System.Drawing.Color.White)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionButtonMaskInactive.SetColor("Default", System.Drawing.Color.White)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionButtonPressedBorder.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionDocumentText.SetColor("Default", System.Drawing.Color.White)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionInactiveBackground1.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionInactiveBackground2.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionInactiveDocumentText.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QRibbonCaption1.ColorScheme.RibbonItemActiveBackground2.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QRibbonCaption1.ColorScheme.RibbonItemActiveText.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)))
        Me.QRibbonCaption1.Configuration.IconConfiguration.Visible = Qios.DevSuite.Components.QTristateBool.[True]
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(379, 28)
        Me.QRibbonCaption1.TabIndex = 24
        Me.QRibbonCaption1.Text = "Create User"
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'FrmCreateUserAccounts
        '
        Me.AcceptButton = Me.QButton1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(379, 318)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.QPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCreateUserAccounts"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create User"
        Me.QPanel2.ResumeLayout(False)
        Me.QPanel2.PerformLayout()
        Me.pnlConnect.ResumeLayout(False)
        Me.pnlConnect.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QPanel2 As Qios.DevSuite.Components.QPanel
    Friend WithEvents QMarkupLabel1 As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents txtAdminUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtAdminPassword As System.Windows.Forms.TextBox
    Friend WithEvents QMarkupLabel2 As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents QButton1 As Qios.DevSuite.Components.QButton
    Friend WithEvents QMarkupLabel5 As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents QMarkupLabel3 As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents QMarkupLabel7 As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents QMarkupLabel6 As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents QMarkupLabel8 As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents QMarkupLabel9 As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents pnlConnect As System.Windows.Forms.Panel
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblPaln As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents QMarkupLabel10 As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
End Class
