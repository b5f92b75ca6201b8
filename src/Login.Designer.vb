Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login))
        Me.QuaroToThemeContainer1 = New QuaroToThemeContainer()
        Me.QuaroToControlBox1 = New QuaroToControlBox()
        Me.QuaroToCheckBox2 = New QuaroToCheckBox()
        Me.QuaroToCheckBox1 = New QuaroToCheckBox()
        Me.QuaroToButton2 = New QuaroToButton()
        Me.QuaroToButton1 = New QuaroToButton()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.QuaroToThemeContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'QuaroToThemeContainer1
        '
        Me.QuaroToThemeContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.QuaroToThemeContainer1.BorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.QuaroToThemeContainer1.Controls.Add(Me.QuaroToControlBox1)
        Me.QuaroToThemeContainer1.Controls.Add(Me.QuaroToCheckBox2)
        Me.QuaroToThemeContainer1.Controls.Add(Me.QuaroToCheckBox1)
        Me.QuaroToThemeContainer1.Controls.Add(Me.QuaroToButton2)
        Me.QuaroToThemeContainer1.Controls.Add(Me.QuaroToButton1)
        Me.QuaroToThemeContainer1.Controls.Add(Me.TextBox2)
        Me.QuaroToThemeContainer1.Controls.Add(Me.TextBox1)
        Me.QuaroToThemeContainer1.Controls.Add(Me.Label2)
        Me.QuaroToThemeContainer1.Controls.Add(Me.Label1)
        Me.QuaroToThemeContainer1.Controls.Add(Me.Button2)
        Me.QuaroToThemeContainer1.Controls.Add(Me.Button1)
        Me.QuaroToThemeContainer1.Customization = "5ubm/9LS0v/m5ub/5ubm/6qqqv8="
        Me.QuaroToThemeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuaroToThemeContainer1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.QuaroToThemeContainer1.Image = Nothing
        Me.QuaroToThemeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.QuaroToThemeContainer1.MinimumSize = New System.Drawing.Size(175, 150)
        Me.QuaroToThemeContainer1.Movable = True
        Me.QuaroToThemeContainer1.Name = "QuaroToThemeContainer1"
        Me.QuaroToThemeContainer1.NoRounding = False
        Me.QuaroToThemeContainer1.Rounding = QuaroToThemeContainer.RoundingType.None
        Me.QuaroToThemeContainer1.Sizable = True
        Me.QuaroToThemeContainer1.Size = New System.Drawing.Size(416, 150)
        Me.QuaroToThemeContainer1.SmartBounds = True
        Me.QuaroToThemeContainer1.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.QuaroToThemeContainer1.TabIndex = 0
        Me.QuaroToThemeContainer1.Text = "QuaroToThemeContainer1"
        Me.QuaroToThemeContainer1.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.QuaroToThemeContainer1.Transparent = False
        '
        'QuaroToControlBox1
        '
        Me.QuaroToControlBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QuaroToControlBox1.Customization = "ZGRk/+fn5/+lpaX/8PDw/w=="
        Me.QuaroToControlBox1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.QuaroToControlBox1.Image = Nothing
        Me.QuaroToControlBox1.Location = New System.Drawing.Point(332, 0)
        Me.QuaroToControlBox1.Name = "QuaroToControlBox1"
        Me.QuaroToControlBox1.NoRounding = False
        Me.QuaroToControlBox1.Size = New System.Drawing.Size(84, 18)
        Me.QuaroToControlBox1.TabIndex = 3
        Me.QuaroToControlBox1.Text = "QuaroToControlBox1"
        Me.QuaroToControlBox1.Transparent = False
        '
        'QuaroToCheckBox2
        '
        Me.QuaroToCheckBox2.Checked = False
        Me.QuaroToCheckBox2.Customization = "AAAA/+bm5v/S0tL/5ubm/6qqqv/w8PD/"
        Me.QuaroToCheckBox2.Enabled = False
        Me.QuaroToCheckBox2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.QuaroToCheckBox2.Image = Nothing
        Me.QuaroToCheckBox2.Location = New System.Drawing.Point(6, 107)
        Me.QuaroToCheckBox2.Name = "QuaroToCheckBox2"
        Me.QuaroToCheckBox2.NoRounding = False
        Me.QuaroToCheckBox2.Size = New System.Drawing.Size(160, 17)
        Me.QuaroToCheckBox2.TabIndex = 19
        Me.QuaroToCheckBox2.Text = "Remember API Key"
        Me.QuaroToCheckBox2.Transparent = False
        '
        'QuaroToCheckBox1
        '
        Me.QuaroToCheckBox1.Checked = False
        Me.QuaroToCheckBox1.Customization = "AAAA/+bm5v/S0tL/5ubm/6qqqv/w8PD/"
        Me.QuaroToCheckBox1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.QuaroToCheckBox1.Image = Nothing
        Me.QuaroToCheckBox1.Location = New System.Drawing.Point(6, 84)
        Me.QuaroToCheckBox1.Name = "QuaroToCheckBox1"
        Me.QuaroToCheckBox1.NoRounding = False
        Me.QuaroToCheckBox1.Size = New System.Drawing.Size(160, 17)
        Me.QuaroToCheckBox1.TabIndex = 18
        Me.QuaroToCheckBox1.Text = "Remember Username"
        Me.QuaroToCheckBox1.Transparent = False
        '
        'QuaroToButton2
        '
        Me.QuaroToButton2.Customization = "5ubm/9LS0v/m5ub/qqqq/wAAAP//////"
        Me.QuaroToButton2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.QuaroToButton2.Image = Nothing
        Me.QuaroToButton2.Location = New System.Drawing.Point(329, 122)
        Me.QuaroToButton2.Name = "QuaroToButton2"
        Me.QuaroToButton2.NoRounding = False
        Me.QuaroToButton2.Size = New System.Drawing.Size(75, 25)
        Me.QuaroToButton2.TabIndex = 17
        Me.QuaroToButton2.Text = "Login"
        Me.QuaroToButton2.Transparent = False
        '
        'QuaroToButton1
        '
        Me.QuaroToButton1.Customization = "5ubm/9LS0v/m5ub/qqqq/wAAAP//////"
        Me.QuaroToButton1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.QuaroToButton1.Image = Nothing
        Me.QuaroToButton1.Location = New System.Drawing.Point(248, 122)
        Me.QuaroToButton1.Name = "QuaroToButton1"
        Me.QuaroToButton1.NoRounding = False
        Me.QuaroToButton1.Size = New System.Drawing.Size(75, 25)
        Me.QuaroToButton1.TabIndex = 16
        Me.QuaroToButton1.Text = "Cancel"
        Me.QuaroToButton1.Transparent = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(68, 58)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(336, 20)
        Me.TextBox2.TabIndex = 15
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(68, 33)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(336, 20)
        Me.TextBox1.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "API Key"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Username"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(248, 124)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(329, 124)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Login"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(416, 150)
        Me.Controls.Add(Me.QuaroToThemeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(175, 150)
        Me.Name = "Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QuaroTo - Login"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.QuaroToThemeContainer1.ResumeLayout(False)
        Me.QuaroToThemeContainer1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QuaroToThemeContainer1 As WindowsApplication1.QuaroToThemeContainer
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents QuaroToButton2 As WindowsApplication1.QuaroToButton
    Friend WithEvents QuaroToButton1 As WindowsApplication1.QuaroToButton
    Friend WithEvents QuaroToCheckBox1 As WindowsApplication1.QuaroToCheckBox
    Friend WithEvents QuaroToCheckBox2 As WindowsApplication1.QuaroToCheckBox
    Friend WithEvents QuaroToControlBox1 As WindowsApplication1.QuaroToControlBox
End Class
End Namespace
