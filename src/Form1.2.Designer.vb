<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.punkty = New System.Windows.Forms.TextBox()
        Me.serce1 = New System.Windows.Forms.PictureBox()
        Me.serce2 = New System.Windows.Forms.PictureBox()
        Me.serce3 = New System.Windows.Forms.PictureBox()
        Me.poziom = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.serce1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.serce2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.serce3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel12)
        Me.GroupBox1.Controls.Add(Me.Panel11)
        Me.GroupBox1.Controls.Add(Me.Panel6)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel9)
        Me.GroupBox1.Controls.Add(Me.Panel10)
        Me.GroupBox1.Controls.Add(Me.Panel8)
        Me.GroupBox1.Controls.Add(Me.Panel7)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(676, 213)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.OrangeRed
        Me.Panel12.Location = New System.Drawing.Point(482, 54)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(73, 80)
        Me.Panel12.TabIndex = 11
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Lime
        Me.Panel11.Location = New System.Drawing.Point(596, 54)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(73, 80)
        Me.Panel11.TabIndex = 10
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Indigo
        Me.Panel6.Location = New System.Drawing.Point(261, 54)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(73, 80)
        Me.Panel6.TabIndex = 9
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Brown
        Me.Panel5.Location = New System.Drawing.Point(147, 54)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(73, 80)
        Me.Panel5.TabIndex = 8
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Yellow
        Me.Panel4.Location = New System.Drawing.Point(33, 54)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(73, 80)
        Me.Panel4.TabIndex = 7
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(596, 138)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(73, 69)
        Me.Panel3.TabIndex = 6
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Fuchsia
        Me.Panel9.Location = New System.Drawing.Point(482, 138)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(73, 69)
        Me.Panel9.TabIndex = 5
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Teal
        Me.Panel10.Location = New System.Drawing.Point(371, 138)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(73, 69)
        Me.Panel10.TabIndex = 4
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Cyan
        Me.Panel8.Location = New System.Drawing.Point(147, 138)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(73, 69)
        Me.Panel8.TabIndex = 3
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.DeepPink
        Me.Panel7.Location = New System.Drawing.Point(33, 138)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(73, 69)
        Me.Panel7.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Red
        Me.Panel2.Location = New System.Drawing.Point(371, 54)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(73, 80)
        Me.Panel2.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Blue
        Me.Panel1.Location = New System.Drawing.Point(261, 138)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(73, 69)
        Me.Panel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(365, 268)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 69)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Play"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'punkty
        '
        Me.punkty.Location = New System.Drawing.Point(349, 383)
        Me.punkty.Name = "punkty"
        Me.punkty.ReadOnly = True
        Me.punkty.Size = New System.Drawing.Size(100, 20)
        Me.punkty.TabIndex = 2
        Me.punkty.Text = "0"
        '
        'serce1
        '
        Me.serce1.Image = Global.Gra_w_kolory.My.Resources.Resources.vida
        Me.serce1.Location = New System.Drawing.Point(12, 268)
        Me.serce1.Name = "serce1"
        Me.serce1.Size = New System.Drawing.Size(63, 42)
        Me.serce1.TabIndex = 3
        Me.serce1.TabStop = False
        '
        'serce2
        '
        Me.serce2.Image = Global.Gra_w_kolory.My.Resources.Resources.vida
        Me.serce2.Location = New System.Drawing.Point(103, 268)
        Me.serce2.Name = "serce2"
        Me.serce2.Size = New System.Drawing.Size(63, 42)
        Me.serce2.TabIndex = 4
        Me.serce2.TabStop = False
        '
        'serce3
        '
        Me.serce3.Image = Global.Gra_w_kolory.My.Resources.Resources.vida
        Me.serce3.Location = New System.Drawing.Point(190, 268)
        Me.serce3.Name = "serce3"
        Me.serce3.Size = New System.Drawing.Size(63, 42)
        Me.serce3.TabIndex = 5
        Me.serce3.TabStop = False
        '
        'poziom
        '
        Me.poziom.Enabled = False
        Me.poziom.Location = New System.Drawing.Point(349, 344)
        Me.poziom.Name = "poziom"
        Me.poziom.ReadOnly = True
        Me.poziom.Size = New System.Drawing.Size(100, 20)
        Me.poziom.TabIndex = 6
        Me.poziom.Text = "1"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 451)
        Me.Controls.Add(Me.poziom)
        Me.Controls.Add(Me.serce3)
        Me.Controls.Add(Me.serce2)
        Me.Controls.Add(Me.serce1)
        Me.Controls.Add(Me.punkty)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Form1"
        Me.Text = "Gra w kolory"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.serce1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.serce2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.serce3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents punkty As TextBox
    Friend WithEvents poziom As TextBox
    Friend WithEvents serce1 As PictureBox
    Friend WithEvents serce2 As PictureBox
    Friend WithEvents serce3 As PictureBox
End Class
