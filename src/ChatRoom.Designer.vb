Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChatRoom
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChatRoom))
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.QuaroToThemeContainer1 = New WindowsApplication1.QuaroToThemeContainer()
        Me.QuaroToCloseControlBox1 = New WindowsApplication1.QuaroToCloseControlBox()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.QuaroToThemeContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(755, 590)
        Me.WebBrowser1.TabIndex = 0
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(755, 590)
        Me.ShapeContainer1.TabIndex = 1
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape3
        '
        Me.RectangleShape3.Location = New System.Drawing.Point(497, 86)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(75, 23)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Location = New System.Drawing.Point(0, 0)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(75, 23)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(0, 0)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(75, 23)
        '
        'QuaroToThemeContainer1
        '
        Me.QuaroToThemeContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.QuaroToThemeContainer1.BorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.QuaroToThemeContainer1.Controls.Add(Me.QuaroToCloseControlBox1)
        Me.QuaroToThemeContainer1.Controls.Add(Me.WebBrowser2)
        Me.QuaroToThemeContainer1.Customization = "5ubm/9LS0v/m5ub/5ubm/6qqqv8="
        Me.QuaroToThemeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuaroToThemeContainer1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.QuaroToThemeContainer1.Image = Nothing
        Me.QuaroToThemeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.QuaroToThemeContainer1.MinimumSize = New System.Drawing.Size(175, 150)
        Me.QuaroToThemeContainer1.Movable = True
        Me.QuaroToThemeContainer1.Name = "QuaroToThemeContainer1"
        Me.QuaroToThemeContainer1.NoRounding = False
        Me.QuaroToThemeContainer1.Rounding = WindowsApplication1.QuaroToThemeContainer.RoundingType.None
        Me.QuaroToThemeContainer1.Sizable = True
        Me.QuaroToThemeContainer1.Size = New System.Drawing.Size(755, 590)
        Me.QuaroToThemeContainer1.SmartBounds = True
        Me.QuaroToThemeContainer1.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.QuaroToThemeContainer1.TabIndex = 2
        Me.QuaroToThemeContainer1.Text = "QuaroToThemeContainer1"
        Me.QuaroToThemeContainer1.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.QuaroToThemeContainer1.Transparent = False
        '
        'QuaroToCloseControlBox1
        '
        Me.QuaroToCloseControlBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QuaroToCloseControlBox1.Customization = "ZGRk/+fn5/+lpaX/8PDw/w=="
        Me.QuaroToCloseControlBox1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.QuaroToCloseControlBox1.Image = Nothing
        Me.QuaroToCloseControlBox1.Location = New System.Drawing.Point(671, 0)
        Me.QuaroToCloseControlBox1.Name = "QuaroToCloseControlBox1"
        Me.QuaroToCloseControlBox1.NoRounding = False
        Me.QuaroToCloseControlBox1.Size = New System.Drawing.Size(84, 18)
        Me.QuaroToCloseControlBox1.TabIndex = 2
        Me.QuaroToCloseControlBox1.Text = "QuaroToCloseControlBox1"
        Me.QuaroToCloseControlBox1.Transparent = False
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(8, 49)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.ScrollBarsEnabled = False
        Me.WebBrowser2.Size = New System.Drawing.Size(738, 505)
        Me.WebBrowser2.TabIndex = 1
        Me.WebBrowser2.Url = New System.Uri("about:tabs", System.UriKind.Absolute)
        '
        'ChatRoom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(755, 590)
        Me.Controls.Add(Me.QuaroToThemeContainer1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(175, 150)
        Me.Name = "ChatRoom"
        Me.Text = "QuaroTo - Chatroom/Support"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.QuaroToThemeContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents QuaroToThemeContainer1 As QuaroToThemeContainer
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents QuaroToCloseControlBox1 As QuaroToCloseControlBox
End Class
End Namespace
