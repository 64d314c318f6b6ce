<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormNumericMy
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tbQy As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormNumericMy))
        Me.tbQy = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbA = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbPy = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.tbMy2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.tbMy_1 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'tbQy
        '
        Me.tbQy.Location = New System.Drawing.Point(247, 144)
        Me.tbQy.Name = "tbQy"
        Me.tbQy.Size = New System.Drawing.Size(40, 20)
        Me.tbQy.TabIndex = 121
        Me.tbQy.Text = "0.0"
        Me.tbQy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(204, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "Qy ="
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 116
        Me.Label7.Text = "My1 ="
        '
        'tbA
        '
        Me.tbA.Location = New System.Drawing.Point(341, 144)
        Me.tbA.Name = "tbA"
        Me.tbA.Size = New System.Drawing.Size(40, 20)
        Me.tbA.TabIndex = 125
        Me.tbA.Text = "0.0"
        Me.tbA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(298, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 124
        Me.Label2.Text = "a ="
        '
        'tbPy
        '
        Me.tbPy.Location = New System.Drawing.Point(153, 144)
        Me.tbPy.Name = "tbPy"
        Me.tbPy.Size = New System.Drawing.Size(40, 20)
        Me.tbPy.TabIndex = 123
        Me.tbPy.Text = "0.0"
        Me.tbPy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(110, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 122
        Me.Label3.Text = "py ="
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(280, 232)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 130
        Me.Button2.Text = "Cancel"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(200, 232)
        Me.Button4.Name = "Button4"
        Me.Button4.TabIndex = 129
        Me.Button4.Text = "OK"
        '
        'tbMy2
        '
        Me.tbMy2.Location = New System.Drawing.Point(56, 176)
        Me.tbMy2.Name = "tbMy2"
        Me.tbMy2.Size = New System.Drawing.Size(40, 20)
        Me.tbMy2.TabIndex = 132
        Me.tbMy2.Text = "0.0"
        Me.tbMy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 131
        Me.Label4.Text = "My2 ="
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(80, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(248, 104)
        Me.PictureBox1.TabIndex = 133
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(360, 232)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 134
        Me.Button1.Text = "?"
        '
        'tbMy_1
        '
        Me.tbMy_1.Location = New System.Drawing.Point(56, 144)
        Me.tbMy_1.Name = "tbMy_1"
        Me.tbMy_1.Size = New System.Drawing.Size(40, 20)
        Me.tbMy_1.TabIndex = 135
        Me.tbMy_1.Text = "0.0"
        Me.tbMy_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormNumericMy
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(408, 283)
        Me.ControlBox = False
        Me.Controls.Add(Me.tbMy_1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tbMy2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.tbA)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbPy)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbQy)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Name = "FormNumericMy"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Numerical solution: My(x)"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbPy As System.Windows.Forms.TextBox
    Friend WithEvents tbA As System.Windows.Forms.TextBox
    Friend WithEvents tbMy2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents tbMy_1 As System.Windows.Forms.TextBox
End Class
