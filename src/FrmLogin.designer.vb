<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLogin))
        Me.QPanel2 = New Qios.DevSuite.Components.QPanel()
        Me.QMarkupLabel1 = New Qios.DevSuite.Components.QMarkupLabel()
        Me.txtAdminUserName = New Qios.DevSuite.Components.QTextBox()
        Me.txtAdminPassword = New Qios.DevSuite.Components.QTextBox()
        Me.QMarkupLabel2 = New Qios.DevSuite.Components.QMarkupLabel()
        Me.QButton1 = New Qios.DevSuite.Components.QButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption()
        Me.pnlConnect = New System.Windows.Forms.Panel()
        Me.QMarkupLabel9 = New Qios.DevSuite.Components.QMarkupLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.QPanel2.SuspendLayout()
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConnect.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QPanel2
        '
        Me.QPanel2.ColorScheme.InheritCurrentThemeFromGlobal = False
        Me.QPanel2.ColorScheme.PanelBackground1.SetColor("Default", System.Drawing.Color.White, False)
        Me.QPanel2.ColorScheme.PanelBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.QPanel2.ColorScheme.PanelBackground2.SetColor("Default", System.Drawing.Color.White, False)
        Me.QPanel2.ColorScheme.PanelBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.QPanel2.ColorScheme.PanelBorder.SetColor("Default", System.Drawing.Color.White, False)
        Me.QPanel2.Configuration.ShowText = True
        Me.QPanel2.Controls.Add(Me.pnlConnect)
        Me.QPanel2.Controls.Add(Me.QMarkupLabel1)
        Me.QPanel2.Controls.Add(Me.QButton1)
        Me.QPanel2.Controls.Add(Me.txtAdminUserName)
        Me.QPanel2.Controls.Add(Me.txtAdminPassword)
        Me.QPanel2.Controls.Add(Me.QMarkupLabel2)
        Me.QPanel2.Location = New System.Drawing.Point(4, 34)
        Me.QPanel2.Name = "QPanel2"
        Me.QPanel2.Size = New System.Drawing.Size(367, 136)
        Me.QPanel2.TabIndex = 22
        '
        'QMarkupLabel1
        '
        Me.QMarkupLabel1.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.QMarkupLabel1.FontScope = Qios.DevSuite.Components.QFontScope.ApplicationDefault
        Me.QMarkupLabel1.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMarkupLabel1.Location = New System.Drawing.Point(18, 24)
        Me.QMarkupLabel1.MarkupText = "User Name"
        Me.QMarkupLabel1.Name = "QMarkupLabel1"
        Me.QMarkupLabel1.Size = New System.Drawing.Size(75, 15)
        Me.QMarkupLabel1.TabIndex = 0
        '
        'txtAdminUserName
        '
        Me.txtAdminUserName.Appearance.Shape = New Qios.DevSuite.Components.QShape(CType(23, Qios.DevSuite.Components.QBaseShapeType))
        Me.txtAdminUserName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdminUserName.Location = New System.Drawing.Point(108, 24)
        Me.txtAdminUserName.MaxLength = 20
        Me.txtAdminUserName.Name = "txtAdminUserName"
        Me.txtAdminUserName.Size = New System.Drawing.Size(243, 21)
        Me.txtAdminUserName.TabIndex = 0
        Me.txtAdminUserName.Tag = "UserName"
        '
        'txtAdminPassword
        '
        Me.txtAdminPassword.Appearance.Shape = New Qios.DevSuite.Components.QShape(CType(23, Qios.DevSuite.Components.QBaseShapeType))
        Me.txtAdminPassword.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdminPassword.Location = New System.Drawing.Point(108, 51)
        Me.txtAdminPassword.MaxLength = 12
        Me.txtAdminPassword.Name = "txtAdminPassword"
        Me.txtAdminPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAdminPassword.Size = New System.Drawing.Size(243, 21)
        Me.txtAdminPassword.TabIndex = 1
        Me.txtAdminPassword.Tag = "Password"
        '
        'QMarkupLabel2
        '
        Me.QMarkupLabel2.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.QMarkupLabel2.FontScope = Qios.DevSuite.Components.QFontScope.ApplicationDefault
        Me.QMarkupLabel2.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMarkupLabel2.Location = New System.Drawing.Point(18, 51)
        Me.QMarkupLabel2.MarkupText = "Password"
        Me.QMarkupLabel2.Name = "QMarkupLabel2"
        Me.QMarkupLabel2.Size = New System.Drawing.Size(75, 15)
        Me.QMarkupLabel2.TabIndex = 2
        '
        'QButton1
        '
        Me.QButton1.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Single
        Me.QButton1.Appearance.Shape = New Qios.DevSuite.Components.QShape(CType(26, Qios.DevSuite.Components.QBaseShapeType))
        Me.QButton1.ColorScheme.ButtonBackground1.SetColor("Default", System.Drawing.Color.White, False)
        Me.QButton1.ColorScheme.ButtonBackground2.SetColor("Default", System.Drawing.Color.White, False)
        Me.QButton1.ColorScheme.ButtonDisabledBackground1.SetColor("Default", System.Drawing.SystemColors.ControlLight, False)
        Me.QButton1.ColorScheme.ButtonHotBackground1.SetColor("Default", System.Drawing.Color.White, False)
        Me.QButton1.ColorScheme.ButtonHotBorder.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QButton1.ColorScheme.ButtonPressedBackground1.SetColor("Default", System.Drawing.Color.White, False)
        Me.QButton1.ColorScheme.InheritCurrentThemeFromGlobal = False
        Me.QButton1.FontScope = Qios.DevSuite.Components.QFontScope.ApplicationDefault
        Me.QButton1.Image = CType(resources.GetObject("QButton1.Image"), System.Drawing.Image)
        Me.QButton1.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QButton1.Location = New System.Drawing.Point(286, 102)
        Me.QButton1.Name = "QButton1"
        Me.QButton1.Size = New System.Drawing.Size(75, 29)
        Me.QButton1.TabIndex = 2
        Me.QButton1.Text = "Login"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.ColorScheme.CompositeBalloonBorder.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QRibbonCaption1.ColorScheme.InheritCurrentThemeFromGlobal = False
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionApplicationText.SetColor("Default", System.Drawing.Color.White, False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionBackground1.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionBackground2.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionBorder.SetColor("Default", System.Drawing.Color.Transparent, False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionButtonHotBorder.SetColor("Default", System.Drawing.Color.White, False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionButtonMask.SetColor("Default", System.Drawing.Color.White, False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionButtonMaskInactive.SetColor("Default", System.Drawing.Color.White, False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionButtonPressedBorder.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionDocumentText.SetColor("Default", System.Drawing.Color.White, False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionInactiveBackground1.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionInactiveBackground2.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionInactiveDocumentText.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QRibbonCaption1.ColorScheme.RibbonItemActiveBackground2.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QRibbonCaption1.ColorScheme.RibbonItemActiveText.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QRibbonCaption1.Configuration.IconConfiguration.Visible = Qios.DevSuite.Components.QTristateBool.True
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(375, 28)
        Me.QRibbonCaption1.TabIndex = 23
        Me.QRibbonCaption1.Text = "Login"
        '
        'pnlConnect
        '
        Me.pnlConnect.Controls.Add(Me.QMarkupLabel9)
        Me.pnlConnect.Controls.Add(Me.PictureBox1)
        Me.pnlConnect.Location = New System.Drawing.Point(3, 107)
        Me.pnlConnect.Name = "pnlConnect"
        Me.pnlConnect.Size = New System.Drawing.Size(200, 24)
        Me.pnlConnect.TabIndex = 24
        Me.pnlConnect.Visible = False
        '
        'QMarkupLabel9
        '
        Me.QMarkupLabel9.ColorScheme.MarkupText.SetColor("VistaBlack", System.Drawing.Color.Gray, False)
        Me.QMarkupLabel9.ColorScheme.MarkupTextCustom1.SetColor("VistaBlack", System.Drawing.Color.Gray, False)
        Me.QMarkupLabel9.ColorScheme.MarkupTextCustom2.SetColor("VistaBlack", System.Drawing.Color.Gray, False)
        Me.QMarkupLabel9.ColorScheme.MarkupTextCustom3.SetColor("VistaBlack", System.Drawing.Color.Gray, False)
        Me.QMarkupLabel9.ColorScheme.MarkupTextCustom4.SetColor("VistaBlack", System.Drawing.Color.Gray, False)
        Me.QMarkupLabel9.ColorScheme.MarkupTextCustom5.SetColor("VistaBlack", System.Drawing.Color.Gray, False)
        Me.QMarkupLabel9.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.Gray, False)
        Me.QMarkupLabel9.FontScope = Qios.DevSuite.Components.QFontScope.ApplicationDefault
        Me.QMarkupLabel9.LocalFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QMarkupLabel9.Location = New System.Drawing.Point(25, 4)
        Me.QMarkupLabel9.MarkupText = "Authenticating.."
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
        'FrmLogin
        '
        Me.AcceptButton = Me.QButton1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(375, 174)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.QPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.QPanel2.ResumeLayout(False)
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConnect.ResumeLayout(False)
        Me.pnlConnect.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QPanel2 As Qios.DevSuite.Components.QPanel
    Friend WithEvents QMarkupLabel1 As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents txtAdminUserName As Qios.DevSuite.Components.QTextBox
    Friend WithEvents txtAdminPassword As Qios.DevSuite.Components.QTextBox
    Friend WithEvents QMarkupLabel2 As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents QButton1 As Qios.DevSuite.Components.QButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents pnlConnect As System.Windows.Forms.Panel
    Friend WithEvents QMarkupLabel9 As Qios.DevSuite.Components.QMarkupLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
