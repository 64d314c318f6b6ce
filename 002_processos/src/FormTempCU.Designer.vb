<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempCU
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents tbbw As System.Windows.Forms.TextBox
    Friend WithEvents tbinw As System.Windows.Forms.TextBox
    Friend WithEvents tbinf As System.Windows.Forms.TextBox
    Friend WithEvents tbbf As System.Windows.Forms.TextBox
    Friend WithEvents tbinl As System.Windows.Forms.TextBox
    Friend WithEvents tbbl As System.Windows.Forms.TextBox
    Friend WithEvents tbt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbTeta As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTempCU))
        Me.tbbw = New System.Windows.Forms.TextBox
        Me.tbinw = New System.Windows.Forms.TextBox
        Me.tbinf = New System.Windows.Forms.TextBox
        Me.tbbf = New System.Windows.Forms.TextBox
        Me.tbinl = New System.Windows.Forms.TextBox
        Me.tbbl = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbt = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbTeta = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'tbbw
        '
        Me.tbbw.Location = New System.Drawing.Point(88, 64)
        Me.tbbw.Name = "tbbw"
        Me.tbbw.Size = New System.Drawing.Size(64, 20)
        Me.tbbw.TabIndex = 0
        Me.tbbw.Text = ""
        Me.tbbw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbinw
        '
        Me.tbinw.Location = New System.Drawing.Point(160, 64)
        Me.tbinw.Name = "tbinw"
        Me.tbinw.Size = New System.Drawing.Size(64, 20)
        Me.tbinw.TabIndex = 1
        Me.tbinw.Text = ""
        Me.tbinw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbinf
        '
        Me.tbinf.Location = New System.Drawing.Point(160, 88)
        Me.tbinf.Name = "tbinf"
        Me.tbinf.Size = New System.Drawing.Size(64, 20)
        Me.tbinf.TabIndex = 3
        Me.tbinf.Text = ""
        Me.tbinf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbbf
        '
        Me.tbbf.Location = New System.Drawing.Point(88, 88)
        Me.tbbf.Name = "tbbf"
        Me.tbbf.Size = New System.Drawing.Size(64, 20)
        Me.tbbf.TabIndex = 2
        Me.tbbf.Text = ""
        Me.tbbf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbinl
        '
        Me.tbinl.Location = New System.Drawing.Point(160, 120)
        Me.tbinl.Name = "tbinl"
        Me.tbinl.Size = New System.Drawing.Size(64, 20)
        Me.tbinl.TabIndex = 5
        Me.tbinl.Text = ""
        Me.tbinl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbbl
        '
        Me.tbbl.Location = New System.Drawing.Point(88, 120)
        Me.tbbl.Name = "tbbl"
        Me.tbbl.Size = New System.Drawing.Size(64, 20)
        Me.tbbl.TabIndex = 4
        Me.tbbl.Text = ""
        Me.tbbl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(88, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Dimensions"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(168, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "INodes"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "bw ="
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "bf ="
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "bl ="
        '
        'tbt
        '
        Me.tbt.Location = New System.Drawing.Point(88, 152)
        Me.tbt.Name = "tbt"
        Me.tbt.Size = New System.Drawing.Size(64, 20)
        Me.tbt.TabIndex = 11
        Me.tbt.Text = ""
        Me.tbt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "t ="
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(248, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "θ° ="
        '
        'tbTeta
        '
        Me.tbTeta.Location = New System.Drawing.Point(288, 120)
        Me.tbTeta.Name = "tbTeta"
        Me.tbTeta.Size = New System.Drawing.Size(64, 20)
        Me.tbTeta.TabIndex = 14
        Me.tbTeta.Text = "90"
        Me.tbTeta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(208, 200)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "OK"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(288, 200)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "Cancel"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(256, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(112, 88)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 101
        Me.PictureBox1.TabStop = False
        '
        'FormTempCU
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(400, 235)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tbTeta)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbt)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbinl)
        Me.Controls.Add(Me.tbbl)
        Me.Controls.Add(Me.tbinf)
        Me.Controls.Add(Me.tbbf)
        Me.Controls.Add(Me.tbinw)
        Me.Controls.Add(Me.tbbw)
        Me.Name = "FormTempCU"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Template: C/U Sections"
        Me.ResumeLayout(False)

    End Sub

End Class
