Partial Class Form2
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LBA As System.Windows.Forms.Label
    Friend WithEvents LBI1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LBG As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LBxcg As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LBb1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LBysc As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LBycg As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LBJ As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LBI2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LBxsc As System.Windows.Forms.Label
    Friend WithEvents LBb2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents LBInd As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.LBA = New System.Windows.Forms.Label
        Me.LBI1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LBG = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LBxcg = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.LBb1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.LBysc = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.LBycg = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.LBJ = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.LBI2 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.LBxsc = New System.Windows.Forms.Label
        Me.LBb2 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.LBInd = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(224, 80)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(20, 20)
        Me.Button9.TabIndex = 30
        Me.Button9.Text = "?"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 16)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Cross-section Geometrical Properties"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 24)
        Me.Button1.TabIndex = 31
        Me.Button1.Tag = "Generate a 2D model of the seccion"
        Me.Button1.Text = "Mode Selection"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "A = "
        '
        'LBA
        '
        Me.LBA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBA.Location = New System.Drawing.Point(48, 120)
        Me.LBA.Name = "LBA"
        Me.LBA.Size = New System.Drawing.Size(128, 16)
        Me.LBA.TabIndex = 33
        Me.LBA.Text = "A = "
        '
        'LBI1
        '
        Me.LBI1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBI1.Location = New System.Drawing.Point(48, 144)
        Me.LBI1.Name = "LBI1"
        Me.LBI1.Size = New System.Drawing.Size(128, 16)
        Me.LBI1.TabIndex = 35
        Me.LBI1.Text = "A = "
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "I1 = "
        '
        'LBG
        '
        Me.LBG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBG.Location = New System.Drawing.Point(48, 168)
        Me.LBG.Name = "LBG"
        Me.LBG.Size = New System.Drawing.Size(128, 16)
        Me.LBG.TabIndex = 37
        Me.LBG.Text = "A = "
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "G = "
        '
        'LBxcg
        '
        Me.LBxcg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBxcg.Location = New System.Drawing.Point(48, 192)
        Me.LBxcg.Name = "LBxcg"
        Me.LBxcg.Size = New System.Drawing.Size(128, 16)
        Me.LBxcg.TabIndex = 39
        Me.LBxcg.Text = "A = "
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "x.cg = "
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 216)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "x.sc = "
        '
        'LBb1
        '
        Me.LBb1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBb1.Location = New System.Drawing.Point(48, 240)
        Me.LBb1.Name = "LBb1"
        Me.LBb1.Size = New System.Drawing.Size(128, 16)
        Me.LBb1.TabIndex = 43
        Me.LBb1.Text = "A = "
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 240)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "b1 = "
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(232, 240)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "b2 = "
        '
        'LBysc
        '
        Me.LBysc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBysc.Location = New System.Drawing.Point(264, 216)
        Me.LBysc.Name = "LBysc"
        Me.LBysc.Size = New System.Drawing.Size(128, 16)
        Me.LBysc.TabIndex = 51
        Me.LBysc.Text = "A = "
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(232, 216)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "y.sc = "
        '
        'LBycg
        '
        Me.LBycg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBycg.Location = New System.Drawing.Point(264, 192)
        Me.LBycg.Name = "LBycg"
        Me.LBycg.Size = New System.Drawing.Size(128, 16)
        Me.LBycg.TabIndex = 49
        Me.LBycg.Text = "A = "
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(232, 192)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 48
        Me.Label13.Text = "y.cg = "
        '
        'LBJ
        '
        Me.LBJ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBJ.Location = New System.Drawing.Point(264, 168)
        Me.LBJ.Name = "LBJ"
        Me.LBJ.Size = New System.Drawing.Size(128, 16)
        Me.LBJ.TabIndex = 47
        Me.LBJ.Text = "A = "
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(232, 168)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 16)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "J = "
        '
        'LBI2
        '
        Me.LBI2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBI2.Location = New System.Drawing.Point(264, 144)
        Me.LBI2.Name = "LBI2"
        Me.LBI2.Size = New System.Drawing.Size(128, 16)
        Me.LBI2.TabIndex = 45
        Me.LBI2.Text = "A = "
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(232, 144)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 16)
        Me.Label17.TabIndex = 44
        Me.Label17.Text = "I2 = "
        '
        'LBxsc
        '
        Me.LBxsc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBxsc.Location = New System.Drawing.Point(48, 216)
        Me.LBxsc.Name = "LBxsc"
        Me.LBxsc.Size = New System.Drawing.Size(128, 16)
        Me.LBxsc.TabIndex = 54
        Me.LBxsc.Text = "A = "
        '
        'LBb2
        '
        Me.LBb2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBb2.Location = New System.Drawing.Point(264, 240)
        Me.LBb2.Name = "LBb2"
        Me.LBb2.Size = New System.Drawing.Size(128, 16)
        Me.LBb2.TabIndex = 55
        Me.LBb2.Text = "A = "
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(96, 279)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 20)
        Me.Button2.TabIndex = 57
        Me.Button2.Text = "?"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 283)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "GBT Matrices "
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(24, 312)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(48, 24)
        Me.Button3.TabIndex = 58
        Me.Button3.Tag = "Generate a 2D model of the seccion"
        Me.Button3.Text = "C"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(84, 312)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(48, 24)
        Me.Button4.TabIndex = 59
        Me.Button4.Tag = "Generate a 2D model of the seccion"
        Me.Button4.Text = "B"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(144, 312)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(48, 24)
        Me.Button5.TabIndex = 60
        Me.Button5.Tag = "Generate a 2D model of the seccion"
        Me.Button5.Text = "D"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(144, 344)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(48, 24)
        Me.Button6.TabIndex = 63
        Me.Button6.Tag = "Generate a 2D model of the seccion"
        Me.Button6.Text = "X3"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(80, 344)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(48, 24)
        Me.Button7.TabIndex = 62
        Me.Button7.Tag = "Generate a 2D model of the seccion"
        Me.Button7.Text = "X2"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(24, 344)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(48, 24)
        Me.Button8.TabIndex = 61
        Me.Button8.Tag = "Generate a 2D model of the seccion"
        Me.Button8.Text = "X1"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(24, 376)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(48, 24)
        Me.Button10.TabIndex = 64
        Me.Button10.Tag = "Generate a 2D model of the seccion"
        Me.Button10.Text = "X4"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(536, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(424, 352)
        Me.PictureBox1.TabIndex = 65
        Me.PictureBox1.TabStop = False
        '
        'Button11
        '
        Me.Button11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button11.Location = New System.Drawing.Point(632, 376)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(32, 24)
        Me.Button11.TabIndex = 66
        Me.Button11.Tag = "Generate a 2D model of the seccion"
        Me.Button11.Text = ">"
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button12.Location = New System.Drawing.Point(536, 376)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(32, 24)
        Me.Button12.TabIndex = 67
        Me.Button12.Tag = "Generate a 2D model of the seccion"
        Me.Button12.Text = "<"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(144, 376)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(48, 24)
        Me.Button13.TabIndex = 70
        Me.Button13.Tag = "Generate a 2D model of the seccion"
        Me.Button13.Text = "Xs2"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(80, 376)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(48, 24)
        Me.Button14.TabIndex = 69
        Me.Button14.Tag = "Generate a 2D model of the seccion"
        Me.Button14.Text = "Xs1"
        '
        'RadioButton1
        '
        Me.RadioButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(720, 376)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(160, 24)
        Me.RadioButton1.TabIndex = 71
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "In-plane displacements"
        '
        'RadioButton2
        '
        Me.RadioButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton2.Location = New System.Drawing.Point(720, 408)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(160, 24)
        Me.RadioButton2.TabIndex = 72
        Me.RadioButton2.Text = "Warping displacements"
        '
        'LBInd
        '
        Me.LBInd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LBInd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBInd.Location = New System.Drawing.Point(592, 440)
        Me.LBInd.Name = "LBInd"
        Me.LBInd.Size = New System.Drawing.Size(80, 16)
        Me.LBInd.TabIndex = 74
        Me.LBInd.Text = "A = "
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.Location = New System.Drawing.Point(512, 440)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 73
        Me.Label12.Text = "IND:"
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.Location = New System.Drawing.Point(576, 376)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(48, 21)
        Me.ComboBox1.TabIndex = 75
        Me.ComboBox1.Text = "1"
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(904, 579)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.LBInd)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LBb2)
        Me.Controls.Add(Me.LBxsc)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LBysc)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LBycg)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.LBJ)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LBI2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.LBb1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.LBxcg)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LBG)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LBI1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LBA)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Label3)
        Me.Name = "Form2"
        Me.Text = "Form2"
        Me.ResumeLayout(False)

    End Sub

End Class
