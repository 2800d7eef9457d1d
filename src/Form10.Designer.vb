<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form10
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New Label()
        Me.TextBox11 = New TextBox()
        Me.TextBox12 = New TextBox()
        Me.Button4 = New Button()
        Me.Button6 = New Button()
        Me.Button7 = New Button()
        Me.Button1 = New Button()
        Me.Button3 = New Button()
        Me.Minimizar = New Button()
        Me.Cerrar = New Button()
        Me.TextBox1 = New TextBox()
        Me.Label66 = New Label()
        Me.TextBox2 = New TextBox()
        Me.TextBox13 = New TextBox()
        Me.Label15 = New Label()
        Me.TextBox4 = New TextBox()
        Me.Label67 = New Label()
        Me.TextBox3 = New TextBox()
        Me.TextBox14 = New TextBox()
        Me.Label18 = New Label()
        Me.TextBox6 = New TextBox()
        Me.Label68 = New Label()
        Me.TextBox5 = New TextBox()
        Me.TextBox15 = New TextBox()
        Me.Label21 = New Label()
        Me.TextBox8 = New TextBox()
        Me.Label69 = New Label()
        Me.TextBox7 = New TextBox()
        Me.TextBox16 = New TextBox()
        Me.Label22 = New Label()
        Me.TextBox10 = New TextBox()
        Me.Label70 = New Label()
        Me.TextBox9 = New TextBox()
        Me.TextBox17 = New TextBox()
        Me.Label23 = New Label()
        Me.TextBox19 = New TextBox()
        Me.Label71 = New Label()
        Me.TextBox20 = New TextBox()
        Me.TextBox21 = New TextBox()
        Me.Label24 = New Label()
        Me.GroupBox9 = New GroupBox()
        Me.GroupBox10 = New GroupBox()
        Me.TextBox23 = New TextBox()
        Me.TextBox25 = New TextBox()
        Me.TextBox27 = New TextBox()
        Me.TextBox29 = New TextBox()
        Me.TextBox31 = New TextBox()
        Me.TextBox18 = New TextBox()
        Me.TextBox24 = New TextBox()
        Me.TextBox26 = New TextBox()
        Me.TextBox28 = New TextBox()
        Me.TextBox30 = New TextBox()
        Me.TextBox32 = New TextBox()
        Me.TextBox22 = New TextBox()
        Me.TextBox35 = New TextBox()
        Me.TextBox37 = New TextBox()
        Me.TextBox41 = New TextBox()
        Me.TextBox44 = New TextBox()
        Me.TextBox40 = New TextBox()
        Me.TextBox33 = New TextBox()
        Me.TextBox36 = New TextBox()
        Me.TextBox39 = New TextBox()
        Me.TextBox43 = New TextBox()
        Me.TextBox42 = New TextBox()
        Me.TextBox38 = New TextBox()
        Me.TextBox34 = New TextBox()
        Me.DataGridView1 = New DataGridView()
        Me.DataGridView4 = New DataGridView()
        Me.SuspendLayout()
        Me.Label1.Location = New Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Label1"
        Me.TextBox11.Location = New Point(12, 40)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Text = "1"
        Me.TextBox12.Location = New Point(120, 40)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Text = "1"
        Me.Button4.Location = New Point(230, 38)
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "Cargar"
        Me.Button6.Location = New Point(310, 38)
        Me.Button6.Name = "Button6"
        Me.Button6.Text = "<"
        Me.Button7.Location = New Point(390, 38)
        Me.Button7.Name = "Button7"
        Me.Button7.Text = ">"
        Me.Button1.Location = New Point(470, 38)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Ocultar"
        Me.Button3.Location = New Point(550, 38)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "Limpiar"
        Me.Minimizar.Location = New Point(630, 38)
        Me.Minimizar.Name = "Minimizar"
        Me.Minimizar.Text = "Minimizar"
        Me.Cerrar.Location = New Point(710, 38)
        Me.Cerrar.Name = "Cerrar"
        Me.Cerrar.Text = "Cerrar"
        Me.TextBox1.Location = New Point(12, 80)
        Me.TextBox1.Name = "TextBox1"
        Me.Label66.Location = New Point(120, 80)
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "Label66"
        Me.TextBox2.Location = New Point(230, 80)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox13.Location = New Point(340, 80)
        Me.TextBox13.Name = "TextBox13"
        Me.Label15.Location = New Point(450, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Label15"
        Me.TextBox4.Location = New Point(12, 110)
        Me.TextBox4.Name = "TextBox4"
        Me.Label67.Location = New Point(120, 110)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "Label67"
        Me.TextBox3.Location = New Point(230, 110)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox14.Location = New Point(340, 110)
        Me.TextBox14.Name = "TextBox14"
        Me.Label18.Location = New Point(450, 110)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Label18"
        Me.TextBox6.Location = New Point(12, 140)
        Me.TextBox6.Name = "TextBox6"
        Me.Label68.Location = New Point(120, 140)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "Label68"
        Me.TextBox5.Location = New Point(230, 140)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox15.Location = New Point(340, 140)
        Me.TextBox15.Name = "TextBox15"
        Me.Label21.Location = New Point(450, 140)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Label21"
        Me.TextBox8.Location = New Point(12, 170)
        Me.TextBox8.Name = "TextBox8"
        Me.Label69.Location = New Point(120, 170)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "Label69"
        Me.TextBox7.Location = New Point(230, 170)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox16.Location = New Point(340, 170)
        Me.TextBox16.Name = "TextBox16"
        Me.Label22.Location = New Point(450, 170)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Label22"
        Me.TextBox10.Location = New Point(12, 200)
        Me.TextBox10.Name = "TextBox10"
        Me.Label70.Location = New Point(120, 200)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "Label70"
        Me.TextBox9.Location = New Point(230, 200)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox17.Location = New Point(340, 200)
        Me.TextBox17.Name = "TextBox17"
        Me.Label23.Location = New Point(450, 200)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Label23"
        Me.TextBox19.Location = New Point(12, 230)
        Me.TextBox19.Name = "TextBox19"
        Me.Label71.Location = New Point(120, 230)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "Label71"
        Me.TextBox20.Location = New Point(230, 230)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox21.Location = New Point(340, 230)
        Me.TextBox21.Name = "TextBox21"
        Me.Label24.Location = New Point(450, 230)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Label24"
        Me.GroupBox9.Location = New Point(12, 270)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New Size(230, 200)
        Me.GroupBox9.Controls.Add(Me.TextBox23)
        Me.GroupBox9.Controls.Add(Me.TextBox25)
        Me.GroupBox9.Controls.Add(Me.TextBox27)
        Me.GroupBox9.Controls.Add(Me.TextBox29)
        Me.GroupBox9.Controls.Add(Me.TextBox31)
        Me.GroupBox9.Controls.Add(Me.TextBox18)
        Me.GroupBox9.Controls.Add(Me.TextBox24)
        Me.GroupBox9.Controls.Add(Me.TextBox26)
        Me.GroupBox9.Controls.Add(Me.TextBox28)
        Me.GroupBox9.Controls.Add(Me.TextBox30)
        Me.GroupBox9.Controls.Add(Me.TextBox32)
        Me.GroupBox9.Controls.Add(Me.TextBox22)
        Me.GroupBox10.Location = New Point(250, 270)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New Size(230, 200)
        Me.GroupBox10.Controls.Add(Me.TextBox35)
        Me.GroupBox10.Controls.Add(Me.TextBox37)
        Me.GroupBox10.Controls.Add(Me.TextBox41)
        Me.GroupBox10.Controls.Add(Me.TextBox44)
        Me.GroupBox10.Controls.Add(Me.TextBox40)
        Me.GroupBox10.Controls.Add(Me.TextBox33)
        Me.GroupBox10.Controls.Add(Me.TextBox36)
        Me.GroupBox10.Controls.Add(Me.TextBox39)
        Me.GroupBox10.Controls.Add(Me.TextBox43)
        Me.GroupBox10.Controls.Add(Me.TextBox42)
        Me.GroupBox10.Controls.Add(Me.TextBox38)
        Me.GroupBox10.Controls.Add(Me.TextBox34)
        Me.TextBox23.Location = New Point(10, 20)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox25.Location = New Point(10, 50)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox27.Location = New Point(10, 80)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox29.Location = New Point(10, 110)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox31.Location = New Point(10, 140)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox18.Location = New Point(10, 170)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox24.Location = New Point(120, 20)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox26.Location = New Point(120, 50)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox28.Location = New Point(120, 80)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox30.Location = New Point(120, 110)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox32.Location = New Point(120, 140)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox22.Location = New Point(120, 170)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox35.Location = New Point(10, 20)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox37.Location = New Point(10, 50)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox41.Location = New Point(10, 80)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox44.Location = New Point(10, 110)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox40.Location = New Point(10, 140)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox33.Location = New Point(10, 170)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox36.Location = New Point(120, 20)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox39.Location = New Point(120, 50)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox43.Location = New Point(120, 80)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox42.Location = New Point(120, 110)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox38.Location = New Point(120, 140)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox34.Location = New Point(120, 170)
        Me.TextBox34.Name = "TextBox34"
        Me.DataGridView1.Location = New Point(560, 80)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New Size(400, 180)
        Me.DataGridView4.Location = New Point(560, 290)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Size = New Size(400, 180)
        Me.ClientSize = New Size(972, 482)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Minimizar)
        Me.Controls.Add(Me.Cerrar)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DataGridView4)
        Me.Name = "Form10"
        Me.Text = "Form10"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub


    Private WithEvents TextBox31 As System.Windows.Forms.TextBox
    Private WithEvents TextBox27 As System.Windows.Forms.TextBox
    Private WithEvents TextBox30 As System.Windows.Forms.TextBox
    Private WithEvents TextBox28 As System.Windows.Forms.TextBox
    Private WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Private WithEvents TextBox33 As System.Windows.Forms.TextBox
    Private WithEvents TextBox34 As System.Windows.Forms.TextBox
    Private WithEvents TextBox35 As System.Windows.Forms.TextBox
    Private WithEvents TextBox36 As System.Windows.Forms.TextBox
    Private WithEvents TextBox37 As System.Windows.Forms.TextBox
    Private WithEvents TextBox38 As System.Windows.Forms.TextBox
    Private WithEvents TextBox39 As System.Windows.Forms.TextBox
    Private WithEvents TextBox40 As System.Windows.Forms.TextBox
    Private WithEvents TextBox41 As System.Windows.Forms.TextBox
    Private WithEvents TextBox42 As System.Windows.Forms.TextBox
    Private WithEvents TextBox43 As System.Windows.Forms.TextBox
    Private WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Cerrar As System.Windows.Forms.Button
    Friend WithEvents Minimizar As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PanelCabecera As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents TextBox24 As TextBox
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents TextBox32 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DataGridView4 As DataGridView
End Class
