<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessage
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMessage))
        Me.QTextBox1 = New Qios.DevSuite.Components.QTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'QTextBox1
        '
        Me.QTextBox1.Appearance.Shape = New Qios.DevSuite.Components.QShape(CType(23, Qios.DevSuite.Components.QBaseShapeType))
        Me.QTextBox1.ColorScheme.InheritCurrentThemeFromGlobal = False
        Me.QTextBox1.ColorScheme.InputBoxBackground.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QTextBox1.ColorScheme.InputBoxDisabledOuterBorder.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QTextBox1.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.Black, False)
        Me.QTextBox1.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.Black, False)
        Me.QTextBox1.ColorScheme.InputBoxOuterBorder.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.QTextBox1.ColorScheme.TextColor.SetColor("Default", System.Drawing.Color.White, False)
        Me.QTextBox1.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.QTextBox1.Location = New System.Drawing.Point(6, 39)
        Me.QTextBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.QTextBox1.Multiline = True
        Me.QTextBox1.Name = "QTextBox1"
        Me.QTextBox1.ReadOnly = True
        Me.QTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.QTextBox1.Size = New System.Drawing.Size(362, 99)
        Me.QTextBox1.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(2, 1)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 21)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Message from Admin"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(355, 1)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 21)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "X"
        '
        'frmMessage
        '
        Me.Appearance.Shape = New Qios.DevSuite.Components.QShape(CType(10, Qios.DevSuite.Components.QBaseShapeType))
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 144)
        Me.ColorScheme.InheritCurrentThemeFromGlobal = False
        Me.ColorScheme.RibbonFormBackground1.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("Default", System.Drawing.Color.White, False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("Default", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(240, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBorder.SetColor("Default", System.Drawing.Color.White, False)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.QTextBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMessage"
        Me.ShowInTaskbar = False
        Me.Text = "Teen Monitor-Message"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents QTextBox1 As Qios.DevSuite.Components.QTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
