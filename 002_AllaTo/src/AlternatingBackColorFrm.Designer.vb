<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AlternatingBackColorFrm
	Inherits System.Windows.Forms.Form
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Private components As System.ComponentModel.IContainer
	Public WithEvents TextBox1 As System.Windows.Forms.TextBox
	Public WithEvents TextBox2 As System.Windows.Forms.TextBox
	Public WithEvents TextBox3 As System.Windows.Forms.TextBox
	Public WithEvents TextBox4 As System.Windows.Forms.TextBox
	Public WithEvents TextBox5 As System.Windows.Forms.TextBox
	Public WithEvents TextBox6 As System.Windows.Forms.TextBox
	Public WithEvents TextBox7 As System.Windows.Forms.TextBox
	Public WithEvents TextBox8 As System.Windows.Forms.TextBox
	Public WithEvents TextBox9 As System.Windows.Forms.TextBox
	Public WithEvents TextBox10 As System.Windows.Forms.TextBox
	Public WithEvents TextBox11 As System.Windows.Forms.TextBox
	Public WithEvents TextBox12 As System.Windows.Forms.TextBox
	Public WithEvents TextBox13 As System.Windows.Forms.TextBox
	Public WithEvents TextBox14 As System.Windows.Forms.TextBox
	Public WithEvents TextBox15 As System.Windows.Forms.TextBox
	Public WithEvents TextBox16 As System.Windows.Forms.TextBox
	Public WithEvents TextBox17 As System.Windows.Forms.TextBox
	Public WithEvents TextBox18 As System.Windows.Forms.TextBox
	Public WithEvents TextBox19 As System.Windows.Forms.TextBox
	Public WithEvents TextBox20 As System.Windows.Forms.TextBox
	Public WithEvents TextBox21 As System.Windows.Forms.TextBox
	Public WithEvents TextBox22 As System.Windows.Forms.TextBox
	Public WithEvents TextBox23 As System.Windows.Forms.TextBox
	Public WithEvents TextBox24 As System.Windows.Forms.TextBox
	Public WithEvents TextBox25 As System.Windows.Forms.TextBox
	Public WithEvents TextBox26 As System.Windows.Forms.TextBox
	Public WithEvents TextBox27 As System.Windows.Forms.TextBox
	Public WithEvents TextBox28 As System.Windows.Forms.TextBox
	Public WithEvents TextBox29 As System.Windows.Forms.TextBox
	Public WithEvents TextBox30 As System.Windows.Forms.TextBox
	Public WithEvents TextBox31 As System.Windows.Forms.TextBox
	Public WithEvents TextBox32 As System.Windows.Forms.TextBox
	Public WithEvents TextBox33 As System.Windows.Forms.TextBox
	Public WithEvents TextBox34 As System.Windows.Forms.TextBox
	Public WithEvents TextBox35 As System.Windows.Forms.TextBox
	Public WithEvents TextBox36 As System.Windows.Forms.TextBox
	Public WithEvents TextBox37 As System.Windows.Forms.TextBox
	Public WithEvents TextBox38 As System.Windows.Forms.TextBox
	Public WithEvents TextBox39 As System.Windows.Forms.TextBox
	Public WithEvents TextBox40 As System.Windows.Forms.TextBox
	Public WithEvents TextBox41 As System.Windows.Forms.TextBox
	Public WithEvents TextBox42 As System.Windows.Forms.TextBox
	Public WithEvents TextBox43 As System.Windows.Forms.TextBox
	Public WithEvents TextBox44 As System.Windows.Forms.TextBox
	Public WithEvents TextBox45 As System.Windows.Forms.TextBox
	Public WithEvents TextBox46 As System.Windows.Forms.TextBox
	Public WithEvents TextBox47 As System.Windows.Forms.TextBox
	Public WithEvents TextBox48 As System.Windows.Forms.TextBox
	Public WithEvents TextBox49 As System.Windows.Forms.TextBox
	Public WithEvents TextBox50 As System.Windows.Forms.TextBox
	Public WithEvents TextBox51 As System.Windows.Forms.TextBox
	Public WithEvents TextBox52 As System.Windows.Forms.TextBox
	Public WithEvents TextBox53 As System.Windows.Forms.TextBox
	Public WithEvents TextBox54 As System.Windows.Forms.TextBox
	Public WithEvents TextBox55 As System.Windows.Forms.TextBox
	Public WithEvents TextBox56 As System.Windows.Forms.TextBox
	Public WithEvents TextBox57 As System.Windows.Forms.TextBox
	Public WithEvents TextBox58 As System.Windows.Forms.TextBox
	Public WithEvents TextBox59 As System.Windows.Forms.TextBox
	Public WithEvents TextBox60 As System.Windows.Forms.TextBox
	Public WithEvents TextBox61 As System.Windows.Forms.TextBox
	Public WithEvents TextBox62 As System.Windows.Forms.TextBox
	Public WithEvents TextBox63 As System.Windows.Forms.TextBox
	Public WithEvents TextBox64 As System.Windows.Forms.TextBox
	Public WithEvents TextBox65 As System.Windows.Forms.TextBox
	Public WithEvents TextBox66 As System.Windows.Forms.TextBox
	Public WithEvents TextBox67 As System.Windows.Forms.TextBox
	Public WithEvents TextBox68 As System.Windows.Forms.TextBox
	Public WithEvents TextBox69 As System.Windows.Forms.TextBox
	Public WithEvents TextBox70 As System.Windows.Forms.TextBox
	Public WithEvents TextBox71 As System.Windows.Forms.TextBox
	Public WithEvents TextBox72 As System.Windows.Forms.TextBox
	Public WithEvents TextBox73 As System.Windows.Forms.TextBox
	Public WithEvents TextBox74 As System.Windows.Forms.TextBox
	Public WithEvents TextBox75 As System.Windows.Forms.TextBox
	Public WithEvents TextBox76 As System.Windows.Forms.TextBox
	Public WithEvents TextBox77 As System.Windows.Forms.TextBox
	Public WithEvents TextBox78 As System.Windows.Forms.TextBox
	Public WithEvents TextBox79 As System.Windows.Forms.TextBox
	Public WithEvents TextBox80 As System.Windows.Forms.TextBox
	Public WithEvents TextBox81 As System.Windows.Forms.TextBox
	Public WithEvents TextBox82 As System.Windows.Forms.TextBox
	Public WithEvents TextBox83 As System.Windows.Forms.TextBox
	Public WithEvents TextBox84 As System.Windows.Forms.TextBox
	Public WithEvents TextBox85 As System.Windows.Forms.TextBox
	Public WithEvents TextBox86 As System.Windows.Forms.TextBox
	Public WithEvents TextBox87 As System.Windows.Forms.TextBox
	Public WithEvents TextBox88 As System.Windows.Forms.TextBox
	Public WithEvents TextBox89 As System.Windows.Forms.TextBox
	Public WithEvents TextBox90 As System.Windows.Forms.TextBox
	Public WithEvents TextBox91 As System.Windows.Forms.TextBox
	Public WithEvents TextBox92 As System.Windows.Forms.TextBox
	Public WithEvents TextBox93 As System.Windows.Forms.TextBox
	Public WithEvents TextBox94 As System.Windows.Forms.TextBox
	Public WithEvents TextBox95 As System.Windows.Forms.TextBox
	Public WithEvents TextBox96 As System.Windows.Forms.TextBox
	Public WithEvents TextBox97 As System.Windows.Forms.TextBox
	Public WithEvents TextBox98 As System.Windows.Forms.TextBox
	Public WithEvents TextBox99 As System.Windows.Forms.TextBox
	Public WithEvents TextBox100 As System.Windows.Forms.TextBox
	Public WithEvents TextBox101 As System.Windows.Forms.TextBox
	Public WithEvents TextBox102 As System.Windows.Forms.TextBox
	Public WithEvents TextBox103 As System.Windows.Forms.TextBox
	Public WithEvents TextBox104 As System.Windows.Forms.TextBox
	Public WithEvents TextBox105 As System.Windows.Forms.TextBox
	Public WithEvents TextBox106 As System.Windows.Forms.TextBox
	Public WithEvents TextBox107 As System.Windows.Forms.TextBox
	Public WithEvents TextBox108 As System.Windows.Forms.TextBox
	Public WithEvents TextBox109 As System.Windows.Forms.TextBox
	Public WithEvents TextBox110 As System.Windows.Forms.TextBox
	Public WithEvents TextBox111 As System.Windows.Forms.TextBox
	Public WithEvents TextBox112 As System.Windows.Forms.TextBox
	Public WithEvents TextBox113 As System.Windows.Forms.TextBox
	Public WithEvents TextBox114 As System.Windows.Forms.TextBox
	Public WithEvents TextBox115 As System.Windows.Forms.TextBox
	Public WithEvents TextBox116 As System.Windows.Forms.TextBox
	Public WithEvents TextBox117 As System.Windows.Forms.TextBox
	Public WithEvents TextBox118 As System.Windows.Forms.TextBox
	Public WithEvents TextBox119 As System.Windows.Forms.TextBox
	Public WithEvents TextBox120 As System.Windows.Forms.TextBox
	Public WithEvents TextBox121 As System.Windows.Forms.TextBox
	Public WithEvents TextBox122 As System.Windows.Forms.TextBox
	Public WithEvents TextBox123 As System.Windows.Forms.TextBox
	Public WithEvents TextBox124 As System.Windows.Forms.TextBox
	Public WithEvents TextBox125 As System.Windows.Forms.TextBox
	Public WithEvents TextBox126 As System.Windows.Forms.TextBox
	Public WithEvents TextBox127 As System.Windows.Forms.TextBox
	Public WithEvents TextBox128 As System.Windows.Forms.TextBox
	Public WithEvents TextBox129 As System.Windows.Forms.TextBox
	Public WithEvents TextBox130 As System.Windows.Forms.TextBox
	Public WithEvents TextBox131 As System.Windows.Forms.TextBox
	Public WithEvents TextBox132 As System.Windows.Forms.TextBox
	Public WithEvents TextBox133 As System.Windows.Forms.TextBox
	Public WithEvents TextBox134 As System.Windows.Forms.TextBox
	Public WithEvents TextBox135 As System.Windows.Forms.TextBox
	Public WithEvents TextBox136 As System.Windows.Forms.TextBox
	Public WithEvents TextBox137 As System.Windows.Forms.TextBox
	Public WithEvents TextBox138 As System.Windows.Forms.TextBox
	Public WithEvents TextBox139 As System.Windows.Forms.TextBox
	Public WithEvents CurrentColorTxt As System.Windows.Forms.TextBox
	Public WithEvents SetCurrentColorCmd As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	'Each sample shows its colour name on that colour; clicking one picks it.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.TextBox2 = New System.Windows.Forms.TextBox
		Me.TextBox3 = New System.Windows.Forms.TextBox
		Me.TextBox4 = New System.Windows.Forms.TextBox
		Me.TextBox5 = New System.Windows.Forms.TextBox
		Me.TextBox6 = New System.Windows.Forms.TextBox
		Me.TextBox7 = New System.Windows.Forms.TextBox
		Me.TextBox8 = New System.Windows.Forms.TextBox
		Me.TextBox9 = New System.Windows.Forms.TextBox
		Me.TextBox10 = New System.Windows.Forms.TextBox
		Me.TextBox11 = New System.Windows.Forms.TextBox
		Me.TextBox12 = New System.Windows.Forms.TextBox
		Me.TextBox13 = New System.Windows.Forms.TextBox
		Me.TextBox14 = New System.Windows.Forms.TextBox
		Me.TextBox15 = New System.Windows.Forms.TextBox
		Me.TextBox16 = New System.Windows.Forms.TextBox
		Me.TextBox17 = New System.Windows.Forms.TextBox
		Me.TextBox18 = New System.Windows.Forms.TextBox
		Me.TextBox19 = New System.Windows.Forms.TextBox
		Me.TextBox20 = New System.Windows.Forms.TextBox
		Me.TextBox21 = New System.Windows.Forms.TextBox
		Me.TextBox22 = New System.Windows.Forms.TextBox
		Me.TextBox23 = New System.Windows.Forms.TextBox
		Me.TextBox24 = New System.Windows.Forms.TextBox
		Me.TextBox25 = New System.Windows.Forms.TextBox
		Me.TextBox26 = New System.Windows.Forms.TextBox
		Me.TextBox27 = New System.Windows.Forms.TextBox
		Me.TextBox28 = New System.Windows.Forms.TextBox
		Me.TextBox29 = New System.Windows.Forms.TextBox
		Me.TextBox30 = New System.Windows.Forms.TextBox
		Me.TextBox31 = New System.Windows.Forms.TextBox
		Me.TextBox32 = New System.Windows.Forms.TextBox
		Me.TextBox33 = New System.Windows.Forms.TextBox
		Me.TextBox34 = New System.Windows.Forms.TextBox
		Me.TextBox35 = New System.Windows.Forms.TextBox
		Me.TextBox36 = New System.Windows.Forms.TextBox
		Me.TextBox37 = New System.Windows.Forms.TextBox
		Me.TextBox38 = New System.Windows.Forms.TextBox
		Me.TextBox39 = New System.Windows.Forms.TextBox
		Me.TextBox40 = New System.Windows.Forms.TextBox
		Me.TextBox41 = New System.Windows.Forms.TextBox
		Me.TextBox42 = New System.Windows.Forms.TextBox
		Me.TextBox43 = New System.Windows.Forms.TextBox
		Me.TextBox44 = New System.Windows.Forms.TextBox
		Me.TextBox45 = New System.Windows.Forms.TextBox
		Me.TextBox46 = New System.Windows.Forms.TextBox
		Me.TextBox47 = New System.Windows.Forms.TextBox
		Me.TextBox48 = New System.Windows.Forms.TextBox
		Me.TextBox49 = New System.Windows.Forms.TextBox
		Me.TextBox50 = New System.Windows.Forms.TextBox
		Me.TextBox51 = New System.Windows.Forms.TextBox
		Me.TextBox52 = New System.Windows.Forms.TextBox
		Me.TextBox53 = New System.Windows.Forms.TextBox
		Me.TextBox54 = New System.Windows.Forms.TextBox
		Me.TextBox55 = New System.Windows.Forms.TextBox
		Me.TextBox56 = New System.Windows.Forms.TextBox
		Me.TextBox57 = New System.Windows.Forms.TextBox
		Me.TextBox58 = New System.Windows.Forms.TextBox
		Me.TextBox59 = New System.Windows.Forms.TextBox
		Me.TextBox60 = New System.Windows.Forms.TextBox
		Me.TextBox61 = New System.Windows.Forms.TextBox
		Me.TextBox62 = New System.Windows.Forms.TextBox
		Me.TextBox63 = New System.Windows.Forms.TextBox
		Me.TextBox64 = New System.Windows.Forms.TextBox
		Me.TextBox65 = New System.Windows.Forms.TextBox
		Me.TextBox66 = New System.Windows.Forms.TextBox
		Me.TextBox67 = New System.Windows.Forms.TextBox
		Me.TextBox68 = New System.Windows.Forms.TextBox
		Me.TextBox69 = New System.Windows.Forms.TextBox
		Me.TextBox70 = New System.Windows.Forms.TextBox
		Me.TextBox71 = New System.Windows.Forms.TextBox
		Me.TextBox72 = New System.Windows.Forms.TextBox
		Me.TextBox73 = New System.Windows.Forms.TextBox
		Me.TextBox74 = New System.Windows.Forms.TextBox
		Me.TextBox75 = New System.Windows.Forms.TextBox
		Me.TextBox76 = New System.Windows.Forms.TextBox
		Me.TextBox77 = New System.Windows.Forms.TextBox
		Me.TextBox78 = New System.Windows.Forms.TextBox
		Me.TextBox79 = New System.Windows.Forms.TextBox
		Me.TextBox80 = New System.Windows.Forms.TextBox
		Me.TextBox81 = New System.Windows.Forms.TextBox
		Me.TextBox82 = New System.Windows.Forms.TextBox
		Me.TextBox83 = New System.Windows.Forms.TextBox
		Me.TextBox84 = New System.Windows.Forms.TextBox
		Me.TextBox85 = New System.Windows.Forms.TextBox
		Me.TextBox86 = New System.Windows.Forms.TextBox
		Me.TextBox87 = New System.Windows.Forms.TextBox
		Me.TextBox88 = New System.Windows.Forms.TextBox
		Me.TextBox89 = New System.Windows.Forms.TextBox
		Me.TextBox90 = New System.Windows.Forms.TextBox
		Me.TextBox91 = New System.Windows.Forms.TextBox
		Me.TextBox92 = New System.Windows.Forms.TextBox
		Me.TextBox93 = New System.Windows.Forms.TextBox
		Me.TextBox94 = New System.Windows.Forms.TextBox
		Me.TextBox95 = New System.Windows.Forms.TextBox
		Me.TextBox96 = New System.Windows.Forms.TextBox
		Me.TextBox97 = New System.Windows.Forms.TextBox
		Me.TextBox98 = New System.Windows.Forms.TextBox
		Me.TextBox99 = New System.Windows.Forms.TextBox
		Me.TextBox100 = New System.Windows.Forms.TextBox
		Me.TextBox101 = New System.Windows.Forms.TextBox
		Me.TextBox102 = New System.Windows.Forms.TextBox
		Me.TextBox103 = New System.Windows.Forms.TextBox
		Me.TextBox104 = New System.Windows.Forms.TextBox
		Me.TextBox105 = New System.Windows.Forms.TextBox
		Me.TextBox106 = New System.Windows.Forms.TextBox
		Me.TextBox107 = New System.Windows.Forms.TextBox
		Me.TextBox108 = New System.Windows.Forms.TextBox
		Me.TextBox109 = New System.Windows.Forms.TextBox
		Me.TextBox110 = New System.Windows.Forms.TextBox
		Me.TextBox111 = New System.Windows.Forms.TextBox
		Me.TextBox112 = New System.Windows.Forms.TextBox
		Me.TextBox113 = New System.Windows.Forms.TextBox
		Me.TextBox114 = New System.Windows.Forms.TextBox
		Me.TextBox115 = New System.Windows.Forms.TextBox
		Me.TextBox116 = New System.Windows.Forms.TextBox
		Me.TextBox117 = New System.Windows.Forms.TextBox
		Me.TextBox118 = New System.Windows.Forms.TextBox
		Me.TextBox119 = New System.Windows.Forms.TextBox
		Me.TextBox120 = New System.Windows.Forms.TextBox
		Me.TextBox121 = New System.Windows.Forms.TextBox
		Me.TextBox122 = New System.Windows.Forms.TextBox
		Me.TextBox123 = New System.Windows.Forms.TextBox
		Me.TextBox124 = New System.Windows.Forms.TextBox
		Me.TextBox125 = New System.Windows.Forms.TextBox
		Me.TextBox126 = New System.Windows.Forms.TextBox
		Me.TextBox127 = New System.Windows.Forms.TextBox
		Me.TextBox128 = New System.Windows.Forms.TextBox
		Me.TextBox129 = New System.Windows.Forms.TextBox
		Me.TextBox130 = New System.Windows.Forms.TextBox
		Me.TextBox131 = New System.Windows.Forms.TextBox
		Me.TextBox132 = New System.Windows.Forms.TextBox
		Me.TextBox133 = New System.Windows.Forms.TextBox
		Me.TextBox134 = New System.Windows.Forms.TextBox
		Me.TextBox135 = New System.Windows.Forms.TextBox
		Me.TextBox136 = New System.Windows.Forms.TextBox
		Me.TextBox137 = New System.Windows.Forms.TextBox
		Me.TextBox138 = New System.Windows.Forms.TextBox
		Me.TextBox139 = New System.Windows.Forms.TextBox
		Me.CurrentColorTxt = New System.Windows.Forms.TextBox
		Me.SetCurrentColorCmd = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.TextBox1.BackColor = System.Drawing.Color.AliceBlue
		Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox1.Location = New System.Drawing.Point(8, 8)
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.ReadOnly = True
		Me.TextBox1.Size = New System.Drawing.Size(122, 20)
		Me.TextBox1.TabIndex = 1
		Me.TextBox1.Text = "AliceBlue"
		Me.Controls.Add(Me.TextBox1)
		Me.TextBox2.BackColor = System.Drawing.Color.AntiqueWhite
		Me.TextBox2.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox2.Location = New System.Drawing.Point(8, 32)
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.ReadOnly = True
		Me.TextBox2.Size = New System.Drawing.Size(122, 20)
		Me.TextBox2.TabIndex = 2
		Me.TextBox2.Text = "AntiqueWhite"
		Me.Controls.Add(Me.TextBox2)
		Me.TextBox3.BackColor = System.Drawing.Color.Aqua
		Me.TextBox3.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox3.Location = New System.Drawing.Point(8, 56)
		Me.TextBox3.Name = "TextBox3"
		Me.TextBox3.ReadOnly = True
		Me.TextBox3.Size = New System.Drawing.Size(122, 20)
		Me.TextBox3.TabIndex = 3
		Me.TextBox3.Text = "Aqua"
		Me.Controls.Add(Me.TextBox3)
		Me.TextBox4.BackColor = System.Drawing.Color.Aquamarine
		Me.TextBox4.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox4.Location = New System.Drawing.Point(8, 80)
		Me.TextBox4.Name = "TextBox4"
		Me.TextBox4.ReadOnly = True
		Me.TextBox4.Size = New System.Drawing.Size(122, 20)
		Me.TextBox4.TabIndex = 4
		Me.TextBox4.Text = "Aquamarine"
		Me.Controls.Add(Me.TextBox4)
		Me.TextBox5.BackColor = System.Drawing.Color.Azure
		Me.TextBox5.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox5.Location = New System.Drawing.Point(8, 104)
		Me.TextBox5.Name = "TextBox5"
		Me.TextBox5.ReadOnly = True
		Me.TextBox5.Size = New System.Drawing.Size(122, 20)
		Me.TextBox5.TabIndex = 5
		Me.TextBox5.Text = "Azure"
		Me.Controls.Add(Me.TextBox5)
		Me.TextBox6.BackColor = System.Drawing.Color.Beige
		Me.TextBox6.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox6.Location = New System.Drawing.Point(8, 128)
		Me.TextBox6.Name = "TextBox6"
		Me.TextBox6.ReadOnly = True
		Me.TextBox6.Size = New System.Drawing.Size(122, 20)
		Me.TextBox6.TabIndex = 6
		Me.TextBox6.Text = "Beige"
		Me.Controls.Add(Me.TextBox6)
		Me.TextBox7.BackColor = System.Drawing.Color.Bisque
		Me.TextBox7.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox7.Location = New System.Drawing.Point(8, 152)
		Me.TextBox7.Name = "TextBox7"
		Me.TextBox7.ReadOnly = True
		Me.TextBox7.Size = New System.Drawing.Size(122, 20)
		Me.TextBox7.TabIndex = 7
		Me.TextBox7.Text = "Bisque"
		Me.Controls.Add(Me.TextBox7)
		Me.TextBox8.BackColor = System.Drawing.Color.BlanchedAlmond
		Me.TextBox8.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox8.Location = New System.Drawing.Point(8, 176)
		Me.TextBox8.Name = "TextBox8"
		Me.TextBox8.ReadOnly = True
		Me.TextBox8.Size = New System.Drawing.Size(122, 20)
		Me.TextBox8.TabIndex = 8
		Me.TextBox8.Text = "BlanchedAlmond"
		Me.Controls.Add(Me.TextBox8)
		Me.TextBox9.BackColor = System.Drawing.Color.Blue
		Me.TextBox9.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox9.Location = New System.Drawing.Point(8, 200)
		Me.TextBox9.Name = "TextBox9"
		Me.TextBox9.ReadOnly = True
		Me.TextBox9.Size = New System.Drawing.Size(122, 20)
		Me.TextBox9.TabIndex = 9
		Me.TextBox9.Text = "Blue"
		Me.Controls.Add(Me.TextBox9)
		Me.TextBox10.BackColor = System.Drawing.Color.BlueViolet
		Me.TextBox10.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox10.Location = New System.Drawing.Point(8, 224)
		Me.TextBox10.Name = "TextBox10"
		Me.TextBox10.ReadOnly = True
		Me.TextBox10.Size = New System.Drawing.Size(122, 20)
		Me.TextBox10.TabIndex = 10
		Me.TextBox10.Text = "BlueViolet"
		Me.Controls.Add(Me.TextBox10)
		Me.TextBox11.BackColor = System.Drawing.Color.Brown
		Me.TextBox11.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox11.Location = New System.Drawing.Point(8, 248)
		Me.TextBox11.Name = "TextBox11"
		Me.TextBox11.ReadOnly = True
		Me.TextBox11.Size = New System.Drawing.Size(122, 20)
		Me.TextBox11.TabIndex = 11
		Me.TextBox11.Text = "Brown"
		Me.Controls.Add(Me.TextBox11)
		Me.TextBox12.BackColor = System.Drawing.Color.BurlyWood
		Me.TextBox12.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox12.Location = New System.Drawing.Point(8, 272)
		Me.TextBox12.Name = "TextBox12"
		Me.TextBox12.ReadOnly = True
		Me.TextBox12.Size = New System.Drawing.Size(122, 20)
		Me.TextBox12.TabIndex = 12
		Me.TextBox12.Text = "BurlyWood"
		Me.Controls.Add(Me.TextBox12)
		Me.TextBox13.BackColor = System.Drawing.Color.CadetBlue
		Me.TextBox13.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox13.Location = New System.Drawing.Point(8, 296)
		Me.TextBox13.Name = "TextBox13"
		Me.TextBox13.ReadOnly = True
		Me.TextBox13.Size = New System.Drawing.Size(122, 20)
		Me.TextBox13.TabIndex = 13
		Me.TextBox13.Text = "CadetBlue"
		Me.Controls.Add(Me.TextBox13)
		Me.TextBox14.BackColor = System.Drawing.Color.Chartreuse
		Me.TextBox14.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox14.Location = New System.Drawing.Point(8, 320)
		Me.TextBox14.Name = "TextBox14"
		Me.TextBox14.ReadOnly = True
		Me.TextBox14.Size = New System.Drawing.Size(122, 20)
		Me.TextBox14.TabIndex = 14
		Me.TextBox14.Text = "Chartreuse"
		Me.Controls.Add(Me.TextBox14)
		Me.TextBox15.BackColor = System.Drawing.Color.Chocolate
		Me.TextBox15.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox15.Location = New System.Drawing.Point(8, 344)
		Me.TextBox15.Name = "TextBox15"
		Me.TextBox15.ReadOnly = True
		Me.TextBox15.Size = New System.Drawing.Size(122, 20)
		Me.TextBox15.TabIndex = 15
		Me.TextBox15.Text = "Chocolate"
		Me.Controls.Add(Me.TextBox15)
		Me.TextBox16.BackColor = System.Drawing.Color.Coral
		Me.TextBox16.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox16.Location = New System.Drawing.Point(8, 368)
		Me.TextBox16.Name = "TextBox16"
		Me.TextBox16.ReadOnly = True
		Me.TextBox16.Size = New System.Drawing.Size(122, 20)
		Me.TextBox16.TabIndex = 16
		Me.TextBox16.Text = "Coral"
		Me.Controls.Add(Me.TextBox16)
		Me.TextBox17.BackColor = System.Drawing.Color.CornflowerBlue
		Me.TextBox17.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox17.Location = New System.Drawing.Point(8, 392)
		Me.TextBox17.Name = "TextBox17"
		Me.TextBox17.ReadOnly = True
		Me.TextBox17.Size = New System.Drawing.Size(122, 20)
		Me.TextBox17.TabIndex = 17
		Me.TextBox17.Text = "CornflowerBlue"
		Me.Controls.Add(Me.TextBox17)
		Me.TextBox18.BackColor = System.Drawing.Color.Cornsilk
		Me.TextBox18.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox18.Location = New System.Drawing.Point(8, 416)
		Me.TextBox18.Name = "TextBox18"
		Me.TextBox18.ReadOnly = True
		Me.TextBox18.Size = New System.Drawing.Size(122, 20)
		Me.TextBox18.TabIndex = 18
		Me.TextBox18.Text = "Cornsilk"
		Me.Controls.Add(Me.TextBox18)
		Me.TextBox19.BackColor = System.Drawing.Color.Crimson
		Me.TextBox19.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox19.Location = New System.Drawing.Point(8, 440)
		Me.TextBox19.Name = "TextBox19"
		Me.TextBox19.ReadOnly = True
		Me.TextBox19.Size = New System.Drawing.Size(122, 20)
		Me.TextBox19.TabIndex = 19
		Me.TextBox19.Text = "Crimson"
		Me.Controls.Add(Me.TextBox19)
		Me.TextBox20.BackColor = System.Drawing.Color.Cyan
		Me.TextBox20.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox20.Location = New System.Drawing.Point(8, 464)
		Me.TextBox20.Name = "TextBox20"
		Me.TextBox20.ReadOnly = True
		Me.TextBox20.Size = New System.Drawing.Size(122, 20)
		Me.TextBox20.TabIndex = 20
		Me.TextBox20.Text = "Cyan"
		Me.Controls.Add(Me.TextBox20)
		Me.TextBox21.BackColor = System.Drawing.Color.DarkBlue
		Me.TextBox21.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox21.Location = New System.Drawing.Point(136, 8)
		Me.TextBox21.Name = "TextBox21"
		Me.TextBox21.ReadOnly = True
		Me.TextBox21.Size = New System.Drawing.Size(122, 20)
		Me.TextBox21.TabIndex = 21
		Me.TextBox21.Text = "DarkBlue"
		Me.Controls.Add(Me.TextBox21)
		Me.TextBox22.BackColor = System.Drawing.Color.DarkCyan
		Me.TextBox22.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox22.Location = New System.Drawing.Point(136, 32)
		Me.TextBox22.Name = "TextBox22"
		Me.TextBox22.ReadOnly = True
		Me.TextBox22.Size = New System.Drawing.Size(122, 20)
		Me.TextBox22.TabIndex = 22
		Me.TextBox22.Text = "DarkCyan"
		Me.Controls.Add(Me.TextBox22)
		Me.TextBox23.BackColor = System.Drawing.Color.DarkGoldenrod
		Me.TextBox23.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox23.Location = New System.Drawing.Point(136, 56)
		Me.TextBox23.Name = "TextBox23"
		Me.TextBox23.ReadOnly = True
		Me.TextBox23.Size = New System.Drawing.Size(122, 20)
		Me.TextBox23.TabIndex = 23
		Me.TextBox23.Text = "DarkGoldenrod"
		Me.Controls.Add(Me.TextBox23)
		Me.TextBox24.BackColor = System.Drawing.Color.DarkGray
		Me.TextBox24.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox24.Location = New System.Drawing.Point(136, 80)
		Me.TextBox24.Name = "TextBox24"
		Me.TextBox24.ReadOnly = True
		Me.TextBox24.Size = New System.Drawing.Size(122, 20)
		Me.TextBox24.TabIndex = 24
		Me.TextBox24.Text = "DarkGray"
		Me.Controls.Add(Me.TextBox24)
		Me.TextBox25.BackColor = System.Drawing.Color.DarkGreen
		Me.TextBox25.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox25.Location = New System.Drawing.Point(136, 104)
		Me.TextBox25.Name = "TextBox25"
		Me.TextBox25.ReadOnly = True
		Me.TextBox25.Size = New System.Drawing.Size(122, 20)
		Me.TextBox25.TabIndex = 25
		Me.TextBox25.Text = "DarkGreen"
		Me.Controls.Add(Me.TextBox25)
		Me.TextBox26.BackColor = System.Drawing.Color.DarkKhaki
		Me.TextBox26.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox26.Location = New System.Drawing.Point(136, 128)
		Me.TextBox26.Name = "TextBox26"
		Me.TextBox26.ReadOnly = True
		Me.TextBox26.Size = New System.Drawing.Size(122, 20)
		Me.TextBox26.TabIndex = 26
		Me.TextBox26.Text = "DarkKhaki"
		Me.Controls.Add(Me.TextBox26)
		Me.TextBox27.BackColor = System.Drawing.Color.DarkMagenta
		Me.TextBox27.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox27.Location = New System.Drawing.Point(136, 152)
		Me.TextBox27.Name = "TextBox27"
		Me.TextBox27.ReadOnly = True
		Me.TextBox27.Size = New System.Drawing.Size(122, 20)
		Me.TextBox27.TabIndex = 27
		Me.TextBox27.Text = "DarkMagenta"
		Me.Controls.Add(Me.TextBox27)
		Me.TextBox28.BackColor = System.Drawing.Color.DarkOliveGreen
		Me.TextBox28.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox28.Location = New System.Drawing.Point(136, 176)
		Me.TextBox28.Name = "TextBox28"
		Me.TextBox28.ReadOnly = True
		Me.TextBox28.Size = New System.Drawing.Size(122, 20)
		Me.TextBox28.TabIndex = 28
		Me.TextBox28.Text = "DarkOliveGreen"
		Me.Controls.Add(Me.TextBox28)
		Me.TextBox29.BackColor = System.Drawing.Color.DarkOrange
		Me.TextBox29.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox29.Location = New System.Drawing.Point(136, 200)
		Me.TextBox29.Name = "TextBox29"
		Me.TextBox29.ReadOnly = True
		Me.TextBox29.Size = New System.Drawing.Size(122, 20)
		Me.TextBox29.TabIndex = 29
		Me.TextBox29.Text = "DarkOrange"
		Me.Controls.Add(Me.TextBox29)
		Me.TextBox30.BackColor = System.Drawing.Color.DarkOrchid
		Me.TextBox30.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox30.Location = New System.Drawing.Point(136, 224)
		Me.TextBox30.Name = "TextBox30"
		Me.TextBox30.ReadOnly = True
		Me.TextBox30.Size = New System.Drawing.Size(122, 20)
		Me.TextBox30.TabIndex = 30
		Me.TextBox30.Text = "DarkOrchid"
		Me.Controls.Add(Me.TextBox30)
		Me.TextBox31.BackColor = System.Drawing.Color.DarkRed
		Me.TextBox31.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox31.Location = New System.Drawing.Point(136, 248)
		Me.TextBox31.Name = "TextBox31"
		Me.TextBox31.ReadOnly = True
		Me.TextBox31.Size = New System.Drawing.Size(122, 20)
		Me.TextBox31.TabIndex = 31
		Me.TextBox31.Text = "DarkRed"
		Me.Controls.Add(Me.TextBox31)
		Me.TextBox32.BackColor = System.Drawing.Color.DarkSalmon
		Me.TextBox32.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox32.Location = New System.Drawing.Point(136, 272)
		Me.TextBox32.Name = "TextBox32"
		Me.TextBox32.ReadOnly = True
		Me.TextBox32.Size = New System.Drawing.Size(122, 20)
		Me.TextBox32.TabIndex = 32
		Me.TextBox32.Text = "DarkSalmon"
		Me.Controls.Add(Me.TextBox32)
		Me.TextBox33.BackColor = System.Drawing.Color.DarkSeaGreen
		Me.TextBox33.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox33.Location = New System.Drawing.Point(136, 296)
		Me.TextBox33.Name = "TextBox33"
		Me.TextBox33.ReadOnly = True
		Me.TextBox33.Size = New System.Drawing.Size(122, 20)
		Me.TextBox33.TabIndex = 33
		Me.TextBox33.Text = "DarkSeaGreen"
		Me.Controls.Add(Me.TextBox33)
		Me.TextBox34.BackColor = System.Drawing.Color.DarkSlateBlue
		Me.TextBox34.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox34.Location = New System.Drawing.Point(136, 320)
		Me.TextBox34.Name = "TextBox34"
		Me.TextBox34.ReadOnly = True
		Me.TextBox34.Size = New System.Drawing.Size(122, 20)
		Me.TextBox34.TabIndex = 34
		Me.TextBox34.Text = "DarkSlateBlue"
		Me.Controls.Add(Me.TextBox34)
		Me.TextBox35.BackColor = System.Drawing.Color.DarkSlateGray
		Me.TextBox35.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox35.Location = New System.Drawing.Point(136, 344)
		Me.TextBox35.Name = "TextBox35"
		Me.TextBox35.ReadOnly = True
		Me.TextBox35.Size = New System.Drawing.Size(122, 20)
		Me.TextBox35.TabIndex = 35
		Me.TextBox35.Text = "DarkSlateGray"
		Me.Controls.Add(Me.TextBox35)
		Me.TextBox36.BackColor = System.Drawing.Color.DarkTurquoise
		Me.TextBox36.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox36.Location = New System.Drawing.Point(136, 368)
		Me.TextBox36.Name = "TextBox36"
		Me.TextBox36.ReadOnly = True
		Me.TextBox36.Size = New System.Drawing.Size(122, 20)
		Me.TextBox36.TabIndex = 36
		Me.TextBox36.Text = "DarkTurquoise"
		Me.Controls.Add(Me.TextBox36)
		Me.TextBox37.BackColor = System.Drawing.Color.DarkViolet
		Me.TextBox37.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox37.Location = New System.Drawing.Point(136, 392)
		Me.TextBox37.Name = "TextBox37"
		Me.TextBox37.ReadOnly = True
		Me.TextBox37.Size = New System.Drawing.Size(122, 20)
		Me.TextBox37.TabIndex = 37
		Me.TextBox37.Text = "DarkViolet"
		Me.Controls.Add(Me.TextBox37)
		Me.TextBox38.BackColor = System.Drawing.Color.DeepPink
		Me.TextBox38.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox38.Location = New System.Drawing.Point(136, 416)
		Me.TextBox38.Name = "TextBox38"
		Me.TextBox38.ReadOnly = True
		Me.TextBox38.Size = New System.Drawing.Size(122, 20)
		Me.TextBox38.TabIndex = 38
		Me.TextBox38.Text = "DeepPink"
		Me.Controls.Add(Me.TextBox38)
		Me.TextBox39.BackColor = System.Drawing.Color.DeepSkyBlue
		Me.TextBox39.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox39.Location = New System.Drawing.Point(136, 440)
		Me.TextBox39.Name = "TextBox39"
		Me.TextBox39.ReadOnly = True
		Me.TextBox39.Size = New System.Drawing.Size(122, 20)
		Me.TextBox39.TabIndex = 39
		Me.TextBox39.Text = "DeepSkyBlue"
		Me.Controls.Add(Me.TextBox39)
		Me.TextBox40.BackColor = System.Drawing.Color.DimGray
		Me.TextBox40.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox40.Location = New System.Drawing.Point(136, 464)
		Me.TextBox40.Name = "TextBox40"
		Me.TextBox40.ReadOnly = True
		Me.TextBox40.Size = New System.Drawing.Size(122, 20)
		Me.TextBox40.TabIndex = 40
		Me.TextBox40.Text = "DimGray"
		Me.Controls.Add(Me.TextBox40)
		Me.TextBox41.BackColor = System.Drawing.Color.DodgerBlue
		Me.TextBox41.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox41.Location = New System.Drawing.Point(264, 8)
		Me.TextBox41.Name = "TextBox41"
		Me.TextBox41.ReadOnly = True
		Me.TextBox41.Size = New System.Drawing.Size(122, 20)
		Me.TextBox41.TabIndex = 41
		Me.TextBox41.Text = "DodgerBlue"
		Me.Controls.Add(Me.TextBox41)
		Me.TextBox42.BackColor = System.Drawing.Color.Firebrick
		Me.TextBox42.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox42.Location = New System.Drawing.Point(264, 32)
		Me.TextBox42.Name = "TextBox42"
		Me.TextBox42.ReadOnly = True
		Me.TextBox42.Size = New System.Drawing.Size(122, 20)
		Me.TextBox42.TabIndex = 42
		Me.TextBox42.Text = "Firebrick"
		Me.Controls.Add(Me.TextBox42)
		Me.TextBox43.BackColor = System.Drawing.Color.FloralWhite
		Me.TextBox43.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox43.Location = New System.Drawing.Point(264, 56)
		Me.TextBox43.Name = "TextBox43"
		Me.TextBox43.ReadOnly = True
		Me.TextBox43.Size = New System.Drawing.Size(122, 20)
		Me.TextBox43.TabIndex = 43
		Me.TextBox43.Text = "FloralWhite"
		Me.Controls.Add(Me.TextBox43)
		Me.TextBox44.BackColor = System.Drawing.Color.ForestGreen
		Me.TextBox44.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox44.Location = New System.Drawing.Point(264, 80)
		Me.TextBox44.Name = "TextBox44"
		Me.TextBox44.ReadOnly = True
		Me.TextBox44.Size = New System.Drawing.Size(122, 20)
		Me.TextBox44.TabIndex = 44
		Me.TextBox44.Text = "ForestGreen"
		Me.Controls.Add(Me.TextBox44)
		Me.TextBox45.BackColor = System.Drawing.Color.Fuchsia
		Me.TextBox45.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox45.Location = New System.Drawing.Point(264, 104)
		Me.TextBox45.Name = "TextBox45"
		Me.TextBox45.ReadOnly = True
		Me.TextBox45.Size = New System.Drawing.Size(122, 20)
		Me.TextBox45.TabIndex = 45
		Me.TextBox45.Text = "Fuchsia"
		Me.Controls.Add(Me.TextBox45)
		Me.TextBox46.BackColor = System.Drawing.Color.Gainsboro
		Me.TextBox46.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox46.Location = New System.Drawing.Point(264, 128)
		Me.TextBox46.Name = "TextBox46"
		Me.TextBox46.ReadOnly = True
		Me.TextBox46.Size = New System.Drawing.Size(122, 20)
		Me.TextBox46.TabIndex = 46
		Me.TextBox46.Text = "Gainsboro"
		Me.Controls.Add(Me.TextBox46)
		Me.TextBox47.BackColor = System.Drawing.Color.GhostWhite
		Me.TextBox47.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox47.Location = New System.Drawing.Point(264, 152)
		Me.TextBox47.Name = "TextBox47"
		Me.TextBox47.ReadOnly = True
		Me.TextBox47.Size = New System.Drawing.Size(122, 20)
		Me.TextBox47.TabIndex = 47
		Me.TextBox47.Text = "GhostWhite"
		Me.Controls.Add(Me.TextBox47)
		Me.TextBox48.BackColor = System.Drawing.Color.Gold
		Me.TextBox48.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox48.Location = New System.Drawing.Point(264, 176)
		Me.TextBox48.Name = "TextBox48"
		Me.TextBox48.ReadOnly = True
		Me.TextBox48.Size = New System.Drawing.Size(122, 20)
		Me.TextBox48.TabIndex = 48
		Me.TextBox48.Text = "Gold"
		Me.Controls.Add(Me.TextBox48)
		Me.TextBox49.BackColor = System.Drawing.Color.Goldenrod
		Me.TextBox49.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox49.Location = New System.Drawing.Point(264, 200)
		Me.TextBox49.Name = "TextBox49"
		Me.TextBox49.ReadOnly = True
		Me.TextBox49.Size = New System.Drawing.Size(122, 20)
		Me.TextBox49.TabIndex = 49
		Me.TextBox49.Text = "Goldenrod"
		Me.Controls.Add(Me.TextBox49)
		Me.TextBox50.BackColor = System.Drawing.Color.Gray
		Me.TextBox50.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox50.Location = New System.Drawing.Point(264, 224)
		Me.TextBox50.Name = "TextBox50"
		Me.TextBox50.ReadOnly = True
		Me.TextBox50.Size = New System.Drawing.Size(122, 20)
		Me.TextBox50.TabIndex = 50
		Me.TextBox50.Text = "Gray"
		Me.Controls.Add(Me.TextBox50)
		Me.TextBox51.BackColor = System.Drawing.Color.Green
		Me.TextBox51.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox51.Location = New System.Drawing.Point(264, 248)
		Me.TextBox51.Name = "TextBox51"
		Me.TextBox51.ReadOnly = True
		Me.TextBox51.Size = New System.Drawing.Size(122, 20)
		Me.TextBox51.TabIndex = 51
		Me.TextBox51.Text = "Green"
		Me.Controls.Add(Me.TextBox51)
		Me.TextBox52.BackColor = System.Drawing.Color.GreenYellow
		Me.TextBox52.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox52.Location = New System.Drawing.Point(264, 272)
		Me.TextBox52.Name = "TextBox52"
		Me.TextBox52.ReadOnly = True
		Me.TextBox52.Size = New System.Drawing.Size(122, 20)
		Me.TextBox52.TabIndex = 52
		Me.TextBox52.Text = "GreenYellow"
		Me.Controls.Add(Me.TextBox52)
		Me.TextBox53.BackColor = System.Drawing.Color.Honeydew
		Me.TextBox53.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox53.Location = New System.Drawing.Point(264, 296)
		Me.TextBox53.Name = "TextBox53"
		Me.TextBox53.ReadOnly = True
		Me.TextBox53.Size = New System.Drawing.Size(122, 20)
		Me.TextBox53.TabIndex = 53
		Me.TextBox53.Text = "Honeydew"
		Me.Controls.Add(Me.TextBox53)
		Me.TextBox54.BackColor = System.Drawing.Color.HotPink
		Me.TextBox54.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox54.Location = New System.Drawing.Point(264, 320)
		Me.TextBox54.Name = "TextBox54"
		Me.TextBox54.ReadOnly = True
		Me.TextBox54.Size = New System.Drawing.Size(122, 20)
		Me.TextBox54.TabIndex = 54
		Me.TextBox54.Text = "HotPink"
		Me.Controls.Add(Me.TextBox54)
		Me.TextBox55.BackColor = System.Drawing.Color.IndianRed
		Me.TextBox55.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox55.Location = New System.Drawing.Point(264, 344)
		Me.TextBox55.Name = "TextBox55"
		Me.TextBox55.ReadOnly = True
		Me.TextBox55.Size = New System.Drawing.Size(122, 20)
		Me.TextBox55.TabIndex = 55
		Me.TextBox55.Text = "IndianRed"
		Me.Controls.Add(Me.TextBox55)
		Me.TextBox56.BackColor = System.Drawing.Color.Indigo
		Me.TextBox56.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox56.Location = New System.Drawing.Point(264, 368)
		Me.TextBox56.Name = "TextBox56"
		Me.TextBox56.ReadOnly = True
		Me.TextBox56.Size = New System.Drawing.Size(122, 20)
		Me.TextBox56.TabIndex = 56
		Me.TextBox56.Text = "Indigo"
		Me.Controls.Add(Me.TextBox56)
		Me.TextBox57.BackColor = System.Drawing.Color.Ivory
		Me.TextBox57.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox57.Location = New System.Drawing.Point(264, 392)
		Me.TextBox57.Name = "TextBox57"
		Me.TextBox57.ReadOnly = True
		Me.TextBox57.Size = New System.Drawing.Size(122, 20)
		Me.TextBox57.TabIndex = 57
		Me.TextBox57.Text = "Ivory"
		Me.Controls.Add(Me.TextBox57)
		Me.TextBox58.BackColor = System.Drawing.Color.Khaki
		Me.TextBox58.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox58.Location = New System.Drawing.Point(264, 416)
		Me.TextBox58.Name = "TextBox58"
		Me.TextBox58.ReadOnly = True
		Me.TextBox58.Size = New System.Drawing.Size(122, 20)
		Me.TextBox58.TabIndex = 58
		Me.TextBox58.Text = "Khaki"
		Me.Controls.Add(Me.TextBox58)
		Me.TextBox59.BackColor = System.Drawing.Color.Lavender
		Me.TextBox59.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox59.Location = New System.Drawing.Point(264, 440)
		Me.TextBox59.Name = "TextBox59"
		Me.TextBox59.ReadOnly = True
		Me.TextBox59.Size = New System.Drawing.Size(122, 20)
		Me.TextBox59.TabIndex = 59
		Me.TextBox59.Text = "Lavender"
		Me.Controls.Add(Me.TextBox59)
		Me.TextBox60.BackColor = System.Drawing.Color.LavenderBlush
		Me.TextBox60.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox60.Location = New System.Drawing.Point(264, 464)
		Me.TextBox60.Name = "TextBox60"
		Me.TextBox60.ReadOnly = True
		Me.TextBox60.Size = New System.Drawing.Size(122, 20)
		Me.TextBox60.TabIndex = 60
		Me.TextBox60.Text = "LavenderBlush"
		Me.Controls.Add(Me.TextBox60)
		Me.TextBox61.BackColor = System.Drawing.Color.LawnGreen
		Me.TextBox61.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox61.Location = New System.Drawing.Point(392, 8)
		Me.TextBox61.Name = "TextBox61"
		Me.TextBox61.ReadOnly = True
		Me.TextBox61.Size = New System.Drawing.Size(122, 20)
		Me.TextBox61.TabIndex = 61
		Me.TextBox61.Text = "LawnGreen"
		Me.Controls.Add(Me.TextBox61)
		Me.TextBox62.BackColor = System.Drawing.Color.LemonChiffon
		Me.TextBox62.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox62.Location = New System.Drawing.Point(392, 32)
		Me.TextBox62.Name = "TextBox62"
		Me.TextBox62.ReadOnly = True
		Me.TextBox62.Size = New System.Drawing.Size(122, 20)
		Me.TextBox62.TabIndex = 62
		Me.TextBox62.Text = "LemonChiffon"
		Me.Controls.Add(Me.TextBox62)
		Me.TextBox63.BackColor = System.Drawing.Color.LightBlue
		Me.TextBox63.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox63.Location = New System.Drawing.Point(392, 56)
		Me.TextBox63.Name = "TextBox63"
		Me.TextBox63.ReadOnly = True
		Me.TextBox63.Size = New System.Drawing.Size(122, 20)
		Me.TextBox63.TabIndex = 63
		Me.TextBox63.Text = "LightBlue"
		Me.Controls.Add(Me.TextBox63)
		Me.TextBox64.BackColor = System.Drawing.Color.LightCoral
		Me.TextBox64.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox64.Location = New System.Drawing.Point(392, 80)
		Me.TextBox64.Name = "TextBox64"
		Me.TextBox64.ReadOnly = True
		Me.TextBox64.Size = New System.Drawing.Size(122, 20)
		Me.TextBox64.TabIndex = 64
		Me.TextBox64.Text = "LightCoral"
		Me.Controls.Add(Me.TextBox64)
		Me.TextBox65.BackColor = System.Drawing.Color.LightCyan
		Me.TextBox65.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox65.Location = New System.Drawing.Point(392, 104)
		Me.TextBox65.Name = "TextBox65"
		Me.TextBox65.ReadOnly = True
		Me.TextBox65.Size = New System.Drawing.Size(122, 20)
		Me.TextBox65.TabIndex = 65
		Me.TextBox65.Text = "LightCyan"
		Me.Controls.Add(Me.TextBox65)
		Me.TextBox66.BackColor = System.Drawing.Color.LightGoldenrodYellow
		Me.TextBox66.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox66.Location = New System.Drawing.Point(392, 128)
		Me.TextBox66.Name = "TextBox66"
		Me.TextBox66.ReadOnly = True
		Me.TextBox66.Size = New System.Drawing.Size(122, 20)
		Me.TextBox66.TabIndex = 66
		Me.TextBox66.Text = "LightGoldenrodYellow"
		Me.Controls.Add(Me.TextBox66)
		Me.TextBox67.BackColor = System.Drawing.Color.LightGray
		Me.TextBox67.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox67.Location = New System.Drawing.Point(392, 152)
		Me.TextBox67.Name = "TextBox67"
		Me.TextBox67.ReadOnly = True
		Me.TextBox67.Size = New System.Drawing.Size(122, 20)
		Me.TextBox67.TabIndex = 67
		Me.TextBox67.Text = "LightGray"
		Me.Controls.Add(Me.TextBox67)
		Me.TextBox68.BackColor = System.Drawing.Color.LightGreen
		Me.TextBox68.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox68.Location = New System.Drawing.Point(392, 176)
		Me.TextBox68.Name = "TextBox68"
		Me.TextBox68.ReadOnly = True
		Me.TextBox68.Size = New System.Drawing.Size(122, 20)
		Me.TextBox68.TabIndex = 68
		Me.TextBox68.Text = "LightGreen"
		Me.Controls.Add(Me.TextBox68)
		Me.TextBox69.BackColor = System.Drawing.Color.LightPink
		Me.TextBox69.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox69.Location = New System.Drawing.Point(392, 200)
		Me.TextBox69.Name = "TextBox69"
		Me.TextBox69.ReadOnly = True
		Me.TextBox69.Size = New System.Drawing.Size(122, 20)
		Me.TextBox69.TabIndex = 69
		Me.TextBox69.Text = "LightPink"
		Me.Controls.Add(Me.TextBox69)
		Me.TextBox70.BackColor = System.Drawing.Color.LightSalmon
		Me.TextBox70.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox70.Location = New System.Drawing.Point(392, 224)
		Me.TextBox70.Name = "TextBox70"
		Me.TextBox70.ReadOnly = True
		Me.TextBox70.Size = New System.Drawing.Size(122, 20)
		Me.TextBox70.TabIndex = 70
		Me.TextBox70.Text = "LightSalmon"
		Me.Controls.Add(Me.TextBox70)
		Me.TextBox71.BackColor = System.Drawing.Color.LightSeaGreen
		Me.TextBox71.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox71.Location = New System.Drawing.Point(392, 248)
		Me.TextBox71.Name = "TextBox71"
		Me.TextBox71.ReadOnly = True
		Me.TextBox71.Size = New System.Drawing.Size(122, 20)
		Me.TextBox71.TabIndex = 71
		Me.TextBox71.Text = "LightSeaGreen"
		Me.Controls.Add(Me.TextBox71)
		Me.TextBox72.BackColor = System.Drawing.Color.LightSkyBlue
		Me.TextBox72.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox72.Location = New System.Drawing.Point(392, 272)
		Me.TextBox72.Name = "TextBox72"
		Me.TextBox72.ReadOnly = True
		Me.TextBox72.Size = New System.Drawing.Size(122, 20)
		Me.TextBox72.TabIndex = 72
		Me.TextBox72.Text = "LightSkyBlue"
		Me.Controls.Add(Me.TextBox72)
		Me.TextBox73.BackColor = System.Drawing.Color.LightSlateGray
		Me.TextBox73.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox73.Location = New System.Drawing.Point(392, 296)
		Me.TextBox73.Name = "TextBox73"
		Me.TextBox73.ReadOnly = True
		Me.TextBox73.Size = New System.Drawing.Size(122, 20)
		Me.TextBox73.TabIndex = 73
		Me.TextBox73.Text = "LightSlateGray"
		Me.Controls.Add(Me.TextBox73)
		Me.TextBox74.BackColor = System.Drawing.Color.LightSteelBlue
		Me.TextBox74.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox74.Location = New System.Drawing.Point(392, 320)
		Me.TextBox74.Name = "TextBox74"
		Me.TextBox74.ReadOnly = True
		Me.TextBox74.Size = New System.Drawing.Size(122, 20)
		Me.TextBox74.TabIndex = 74
		Me.TextBox74.Text = "LightSteelBlue"
		Me.Controls.Add(Me.TextBox74)
		Me.TextBox75.BackColor = System.Drawing.Color.LightYellow
		Me.TextBox75.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox75.Location = New System.Drawing.Point(392, 344)
		Me.TextBox75.Name = "TextBox75"
		Me.TextBox75.ReadOnly = True
		Me.TextBox75.Size = New System.Drawing.Size(122, 20)
		Me.TextBox75.TabIndex = 75
		Me.TextBox75.Text = "LightYellow"
		Me.Controls.Add(Me.TextBox75)
		Me.TextBox76.BackColor = System.Drawing.Color.Lime
		Me.TextBox76.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox76.Location = New System.Drawing.Point(392, 368)
		Me.TextBox76.Name = "TextBox76"
		Me.TextBox76.ReadOnly = True
		Me.TextBox76.Size = New System.Drawing.Size(122, 20)
		Me.TextBox76.TabIndex = 76
		Me.TextBox76.Text = "Lime"
		Me.Controls.Add(Me.TextBox76)
		Me.TextBox77.BackColor = System.Drawing.Color.LimeGreen
		Me.TextBox77.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox77.Location = New System.Drawing.Point(392, 392)
		Me.TextBox77.Name = "TextBox77"
		Me.TextBox77.ReadOnly = True
		Me.TextBox77.Size = New System.Drawing.Size(122, 20)
		Me.TextBox77.TabIndex = 77
		Me.TextBox77.Text = "LimeGreen"
		Me.Controls.Add(Me.TextBox77)
		Me.TextBox78.BackColor = System.Drawing.Color.Linen
		Me.TextBox78.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox78.Location = New System.Drawing.Point(392, 416)
		Me.TextBox78.Name = "TextBox78"
		Me.TextBox78.ReadOnly = True
		Me.TextBox78.Size = New System.Drawing.Size(122, 20)
		Me.TextBox78.TabIndex = 78
		Me.TextBox78.Text = "Linen"
		Me.Controls.Add(Me.TextBox78)
		Me.TextBox79.BackColor = System.Drawing.Color.Magenta
		Me.TextBox79.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox79.Location = New System.Drawing.Point(392, 440)
		Me.TextBox79.Name = "TextBox79"
		Me.TextBox79.ReadOnly = True
		Me.TextBox79.Size = New System.Drawing.Size(122, 20)
		Me.TextBox79.TabIndex = 79
		Me.TextBox79.Text = "Magenta"
		Me.Controls.Add(Me.TextBox79)
		Me.TextBox80.BackColor = System.Drawing.Color.Maroon
		Me.TextBox80.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox80.Location = New System.Drawing.Point(392, 464)
		Me.TextBox80.Name = "TextBox80"
		Me.TextBox80.ReadOnly = True
		Me.TextBox80.Size = New System.Drawing.Size(122, 20)
		Me.TextBox80.TabIndex = 80
		Me.TextBox80.Text = "Maroon"
		Me.Controls.Add(Me.TextBox80)
		Me.TextBox81.BackColor = System.Drawing.Color.MediumAquamarine
		Me.TextBox81.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox81.Location = New System.Drawing.Point(520, 8)
		Me.TextBox81.Name = "TextBox81"
		Me.TextBox81.ReadOnly = True
		Me.TextBox81.Size = New System.Drawing.Size(122, 20)
		Me.TextBox81.TabIndex = 81
		Me.TextBox81.Text = "MediumAquamarine"
		Me.Controls.Add(Me.TextBox81)
		Me.TextBox82.BackColor = System.Drawing.Color.MediumBlue
		Me.TextBox82.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox82.Location = New System.Drawing.Point(520, 32)
		Me.TextBox82.Name = "TextBox82"
		Me.TextBox82.ReadOnly = True
		Me.TextBox82.Size = New System.Drawing.Size(122, 20)
		Me.TextBox82.TabIndex = 82
		Me.TextBox82.Text = "MediumBlue"
		Me.Controls.Add(Me.TextBox82)
		Me.TextBox83.BackColor = System.Drawing.Color.MediumOrchid
		Me.TextBox83.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox83.Location = New System.Drawing.Point(520, 56)
		Me.TextBox83.Name = "TextBox83"
		Me.TextBox83.ReadOnly = True
		Me.TextBox83.Size = New System.Drawing.Size(122, 20)
		Me.TextBox83.TabIndex = 83
		Me.TextBox83.Text = "MediumOrchid"
		Me.Controls.Add(Me.TextBox83)
		Me.TextBox84.BackColor = System.Drawing.Color.MediumPurple
		Me.TextBox84.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox84.Location = New System.Drawing.Point(520, 80)
		Me.TextBox84.Name = "TextBox84"
		Me.TextBox84.ReadOnly = True
		Me.TextBox84.Size = New System.Drawing.Size(122, 20)
		Me.TextBox84.TabIndex = 84
		Me.TextBox84.Text = "MediumPurple"
		Me.Controls.Add(Me.TextBox84)
		Me.TextBox85.BackColor = System.Drawing.Color.MediumSeaGreen
		Me.TextBox85.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox85.Location = New System.Drawing.Point(520, 104)
		Me.TextBox85.Name = "TextBox85"
		Me.TextBox85.ReadOnly = True
		Me.TextBox85.Size = New System.Drawing.Size(122, 20)
		Me.TextBox85.TabIndex = 85
		Me.TextBox85.Text = "MediumSeaGreen"
		Me.Controls.Add(Me.TextBox85)
		Me.TextBox86.BackColor = System.Drawing.Color.MediumSlateBlue
		Me.TextBox86.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox86.Location = New System.Drawing.Point(520, 128)
		Me.TextBox86.Name = "TextBox86"
		Me.TextBox86.ReadOnly = True
		Me.TextBox86.Size = New System.Drawing.Size(122, 20)
		Me.TextBox86.TabIndex = 86
		Me.TextBox86.Text = "MediumSlateBlue"
		Me.Controls.Add(Me.TextBox86)
		Me.TextBox87.BackColor = System.Drawing.Color.MediumSpringGreen
		Me.TextBox87.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox87.Location = New System.Drawing.Point(520, 152)
		Me.TextBox87.Name = "TextBox87"
		Me.TextBox87.ReadOnly = True
		Me.TextBox87.Size = New System.Drawing.Size(122, 20)
		Me.TextBox87.TabIndex = 87
		Me.TextBox87.Text = "MediumSpringGreen"
		Me.Controls.Add(Me.TextBox87)
		Me.TextBox88.BackColor = System.Drawing.Color.MediumTurquoise
		Me.TextBox88.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox88.Location = New System.Drawing.Point(520, 176)
		Me.TextBox88.Name = "TextBox88"
		Me.TextBox88.ReadOnly = True
		Me.TextBox88.Size = New System.Drawing.Size(122, 20)
		Me.TextBox88.TabIndex = 88
		Me.TextBox88.Text = "MediumTurquoise"
		Me.Controls.Add(Me.TextBox88)
		Me.TextBox89.BackColor = System.Drawing.Color.MediumVioletRed
		Me.TextBox89.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox89.Location = New System.Drawing.Point(520, 200)
		Me.TextBox89.Name = "TextBox89"
		Me.TextBox89.ReadOnly = True
		Me.TextBox89.Size = New System.Drawing.Size(122, 20)
		Me.TextBox89.TabIndex = 89
		Me.TextBox89.Text = "MediumVioletRed"
		Me.Controls.Add(Me.TextBox89)
		Me.TextBox90.BackColor = System.Drawing.Color.MidnightBlue
		Me.TextBox90.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox90.Location = New System.Drawing.Point(520, 224)
		Me.TextBox90.Name = "TextBox90"
		Me.TextBox90.ReadOnly = True
		Me.TextBox90.Size = New System.Drawing.Size(122, 20)
		Me.TextBox90.TabIndex = 90
		Me.TextBox90.Text = "MidnightBlue"
		Me.Controls.Add(Me.TextBox90)
		Me.TextBox91.BackColor = System.Drawing.Color.MintCream
		Me.TextBox91.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox91.Location = New System.Drawing.Point(520, 248)
		Me.TextBox91.Name = "TextBox91"
		Me.TextBox91.ReadOnly = True
		Me.TextBox91.Size = New System.Drawing.Size(122, 20)
		Me.TextBox91.TabIndex = 91
		Me.TextBox91.Text = "MintCream"
		Me.Controls.Add(Me.TextBox91)
		Me.TextBox92.BackColor = System.Drawing.Color.MistyRose
		Me.TextBox92.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox92.Location = New System.Drawing.Point(520, 272)
		Me.TextBox92.Name = "TextBox92"
		Me.TextBox92.ReadOnly = True
		Me.TextBox92.Size = New System.Drawing.Size(122, 20)
		Me.TextBox92.TabIndex = 92
		Me.TextBox92.Text = "MistyRose"
		Me.Controls.Add(Me.TextBox92)
		Me.TextBox93.BackColor = System.Drawing.Color.Moccasin
		Me.TextBox93.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox93.Location = New System.Drawing.Point(520, 296)
		Me.TextBox93.Name = "TextBox93"
		Me.TextBox93.ReadOnly = True
		Me.TextBox93.Size = New System.Drawing.Size(122, 20)
		Me.TextBox93.TabIndex = 93
		Me.TextBox93.Text = "Moccasin"
		Me.Controls.Add(Me.TextBox93)
		Me.TextBox94.BackColor = System.Drawing.Color.NavajoWhite
		Me.TextBox94.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox94.Location = New System.Drawing.Point(520, 320)
		Me.TextBox94.Name = "TextBox94"
		Me.TextBox94.ReadOnly = True
		Me.TextBox94.Size = New System.Drawing.Size(122, 20)
		Me.TextBox94.TabIndex = 94
		Me.TextBox94.Text = "NavajoWhite"
		Me.Controls.Add(Me.TextBox94)
		Me.TextBox95.BackColor = System.Drawing.Color.Navy
		Me.TextBox95.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox95.Location = New System.Drawing.Point(520, 344)
		Me.TextBox95.Name = "TextBox95"
		Me.TextBox95.ReadOnly = True
		Me.TextBox95.Size = New System.Drawing.Size(122, 20)
		Me.TextBox95.TabIndex = 95
		Me.TextBox95.Text = "Navy"
		Me.Controls.Add(Me.TextBox95)
		Me.TextBox96.BackColor = System.Drawing.Color.OldLace
		Me.TextBox96.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox96.Location = New System.Drawing.Point(520, 368)
		Me.TextBox96.Name = "TextBox96"
		Me.TextBox96.ReadOnly = True
		Me.TextBox96.Size = New System.Drawing.Size(122, 20)
		Me.TextBox96.TabIndex = 96
		Me.TextBox96.Text = "OldLace"
		Me.Controls.Add(Me.TextBox96)
		Me.TextBox97.BackColor = System.Drawing.Color.Olive
		Me.TextBox97.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox97.Location = New System.Drawing.Point(520, 392)
		Me.TextBox97.Name = "TextBox97"
		Me.TextBox97.ReadOnly = True
		Me.TextBox97.Size = New System.Drawing.Size(122, 20)
		Me.TextBox97.TabIndex = 97
		Me.TextBox97.Text = "Olive"
		Me.Controls.Add(Me.TextBox97)
		Me.TextBox98.BackColor = System.Drawing.Color.OliveDrab
		Me.TextBox98.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox98.Location = New System.Drawing.Point(520, 416)
		Me.TextBox98.Name = "TextBox98"
		Me.TextBox98.ReadOnly = True
		Me.TextBox98.Size = New System.Drawing.Size(122, 20)
		Me.TextBox98.TabIndex = 98
		Me.TextBox98.Text = "OliveDrab"
		Me.Controls.Add(Me.TextBox98)
		Me.TextBox99.BackColor = System.Drawing.Color.Orange
		Me.TextBox99.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox99.Location = New System.Drawing.Point(520, 440)
		Me.TextBox99.Name = "TextBox99"
		Me.TextBox99.ReadOnly = True
		Me.TextBox99.Size = New System.Drawing.Size(122, 20)
		Me.TextBox99.TabIndex = 99
		Me.TextBox99.Text = "Orange"
		Me.Controls.Add(Me.TextBox99)
		Me.TextBox100.BackColor = System.Drawing.Color.OrangeRed
		Me.TextBox100.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox100.Location = New System.Drawing.Point(520, 464)
		Me.TextBox100.Name = "TextBox100"
		Me.TextBox100.ReadOnly = True
		Me.TextBox100.Size = New System.Drawing.Size(122, 20)
		Me.TextBox100.TabIndex = 100
		Me.TextBox100.Text = "OrangeRed"
		Me.Controls.Add(Me.TextBox100)
		Me.TextBox101.BackColor = System.Drawing.Color.Orchid
		Me.TextBox101.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox101.Location = New System.Drawing.Point(648, 8)
		Me.TextBox101.Name = "TextBox101"
		Me.TextBox101.ReadOnly = True
		Me.TextBox101.Size = New System.Drawing.Size(122, 20)
		Me.TextBox101.TabIndex = 101
		Me.TextBox101.Text = "Orchid"
		Me.Controls.Add(Me.TextBox101)
		Me.TextBox102.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.TextBox102.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox102.Location = New System.Drawing.Point(648, 32)
		Me.TextBox102.Name = "TextBox102"
		Me.TextBox102.ReadOnly = True
		Me.TextBox102.Size = New System.Drawing.Size(122, 20)
		Me.TextBox102.TabIndex = 102
		Me.TextBox102.Text = "PaleGoldenrod"
		Me.Controls.Add(Me.TextBox102)
		Me.TextBox103.BackColor = System.Drawing.Color.PaleGreen
		Me.TextBox103.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox103.Location = New System.Drawing.Point(648, 56)
		Me.TextBox103.Name = "TextBox103"
		Me.TextBox103.ReadOnly = True
		Me.TextBox103.Size = New System.Drawing.Size(122, 20)
		Me.TextBox103.TabIndex = 103
		Me.TextBox103.Text = "PaleGreen"
		Me.Controls.Add(Me.TextBox103)
		Me.TextBox104.BackColor = System.Drawing.Color.PaleTurquoise
		Me.TextBox104.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox104.Location = New System.Drawing.Point(648, 80)
		Me.TextBox104.Name = "TextBox104"
		Me.TextBox104.ReadOnly = True
		Me.TextBox104.Size = New System.Drawing.Size(122, 20)
		Me.TextBox104.TabIndex = 104
		Me.TextBox104.Text = "PaleTurquoise"
		Me.Controls.Add(Me.TextBox104)
		Me.TextBox105.BackColor = System.Drawing.Color.PaleVioletRed
		Me.TextBox105.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox105.Location = New System.Drawing.Point(648, 104)
		Me.TextBox105.Name = "TextBox105"
		Me.TextBox105.ReadOnly = True
		Me.TextBox105.Size = New System.Drawing.Size(122, 20)
		Me.TextBox105.TabIndex = 105
		Me.TextBox105.Text = "PaleVioletRed"
		Me.Controls.Add(Me.TextBox105)
		Me.TextBox106.BackColor = System.Drawing.Color.PapayaWhip
		Me.TextBox106.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox106.Location = New System.Drawing.Point(648, 128)
		Me.TextBox106.Name = "TextBox106"
		Me.TextBox106.ReadOnly = True
		Me.TextBox106.Size = New System.Drawing.Size(122, 20)
		Me.TextBox106.TabIndex = 106
		Me.TextBox106.Text = "PapayaWhip"
		Me.Controls.Add(Me.TextBox106)
		Me.TextBox107.BackColor = System.Drawing.Color.PeachPuff
		Me.TextBox107.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox107.Location = New System.Drawing.Point(648, 152)
		Me.TextBox107.Name = "TextBox107"
		Me.TextBox107.ReadOnly = True
		Me.TextBox107.Size = New System.Drawing.Size(122, 20)
		Me.TextBox107.TabIndex = 107
		Me.TextBox107.Text = "PeachPuff"
		Me.Controls.Add(Me.TextBox107)
		Me.TextBox108.BackColor = System.Drawing.Color.Peru
		Me.TextBox108.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox108.Location = New System.Drawing.Point(648, 176)
		Me.TextBox108.Name = "TextBox108"
		Me.TextBox108.ReadOnly = True
		Me.TextBox108.Size = New System.Drawing.Size(122, 20)
		Me.TextBox108.TabIndex = 108
		Me.TextBox108.Text = "Peru"
		Me.Controls.Add(Me.TextBox108)
		Me.TextBox109.BackColor = System.Drawing.Color.Pink
		Me.TextBox109.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox109.Location = New System.Drawing.Point(648, 200)
		Me.TextBox109.Name = "TextBox109"
		Me.TextBox109.ReadOnly = True
		Me.TextBox109.Size = New System.Drawing.Size(122, 20)
		Me.TextBox109.TabIndex = 109
		Me.TextBox109.Text = "Pink"
		Me.Controls.Add(Me.TextBox109)
		Me.TextBox110.BackColor = System.Drawing.Color.Plum
		Me.TextBox110.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox110.Location = New System.Drawing.Point(648, 224)
		Me.TextBox110.Name = "TextBox110"
		Me.TextBox110.ReadOnly = True
		Me.TextBox110.Size = New System.Drawing.Size(122, 20)
		Me.TextBox110.TabIndex = 110
		Me.TextBox110.Text = "Plum"
		Me.Controls.Add(Me.TextBox110)
		Me.TextBox111.BackColor = System.Drawing.Color.PowderBlue
		Me.TextBox111.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox111.Location = New System.Drawing.Point(648, 248)
		Me.TextBox111.Name = "TextBox111"
		Me.TextBox111.ReadOnly = True
		Me.TextBox111.Size = New System.Drawing.Size(122, 20)
		Me.TextBox111.TabIndex = 111
		Me.TextBox111.Text = "PowderBlue"
		Me.Controls.Add(Me.TextBox111)
		Me.TextBox112.BackColor = System.Drawing.Color.Purple
		Me.TextBox112.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox112.Location = New System.Drawing.Point(648, 272)
		Me.TextBox112.Name = "TextBox112"
		Me.TextBox112.ReadOnly = True
		Me.TextBox112.Size = New System.Drawing.Size(122, 20)
		Me.TextBox112.TabIndex = 112
		Me.TextBox112.Text = "Purple"
		Me.Controls.Add(Me.TextBox112)
		Me.TextBox113.BackColor = System.Drawing.Color.Red
		Me.TextBox113.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox113.Location = New System.Drawing.Point(648, 296)
		Me.TextBox113.Name = "TextBox113"
		Me.TextBox113.ReadOnly = True
		Me.TextBox113.Size = New System.Drawing.Size(122, 20)
		Me.TextBox113.TabIndex = 113
		Me.TextBox113.Text = "Red"
		Me.Controls.Add(Me.TextBox113)
		Me.TextBox114.BackColor = System.Drawing.Color.RosyBrown
		Me.TextBox114.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox114.Location = New System.Drawing.Point(648, 320)
		Me.TextBox114.Name = "TextBox114"
		Me.TextBox114.ReadOnly = True
		Me.TextBox114.Size = New System.Drawing.Size(122, 20)
		Me.TextBox114.TabIndex = 114
		Me.TextBox114.Text = "RosyBrown"
		Me.Controls.Add(Me.TextBox114)
		Me.TextBox115.BackColor = System.Drawing.Color.RoyalBlue
		Me.TextBox115.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox115.Location = New System.Drawing.Point(648, 344)
		Me.TextBox115.Name = "TextBox115"
		Me.TextBox115.ReadOnly = True
		Me.TextBox115.Size = New System.Drawing.Size(122, 20)
		Me.TextBox115.TabIndex = 115
		Me.TextBox115.Text = "RoyalBlue"
		Me.Controls.Add(Me.TextBox115)
		Me.TextBox116.BackColor = System.Drawing.Color.SaddleBrown
		Me.TextBox116.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox116.Location = New System.Drawing.Point(648, 368)
		Me.TextBox116.Name = "TextBox116"
		Me.TextBox116.ReadOnly = True
		Me.TextBox116.Size = New System.Drawing.Size(122, 20)
		Me.TextBox116.TabIndex = 116
		Me.TextBox116.Text = "SaddleBrown"
		Me.Controls.Add(Me.TextBox116)
		Me.TextBox117.BackColor = System.Drawing.Color.Salmon
		Me.TextBox117.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox117.Location = New System.Drawing.Point(648, 392)
		Me.TextBox117.Name = "TextBox117"
		Me.TextBox117.ReadOnly = True
		Me.TextBox117.Size = New System.Drawing.Size(122, 20)
		Me.TextBox117.TabIndex = 117
		Me.TextBox117.Text = "Salmon"
		Me.Controls.Add(Me.TextBox117)
		Me.TextBox118.BackColor = System.Drawing.Color.SandyBrown
		Me.TextBox118.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox118.Location = New System.Drawing.Point(648, 416)
		Me.TextBox118.Name = "TextBox118"
		Me.TextBox118.ReadOnly = True
		Me.TextBox118.Size = New System.Drawing.Size(122, 20)
		Me.TextBox118.TabIndex = 118
		Me.TextBox118.Text = "SandyBrown"
		Me.Controls.Add(Me.TextBox118)
		Me.TextBox119.BackColor = System.Drawing.Color.SeaGreen
		Me.TextBox119.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox119.Location = New System.Drawing.Point(648, 440)
		Me.TextBox119.Name = "TextBox119"
		Me.TextBox119.ReadOnly = True
		Me.TextBox119.Size = New System.Drawing.Size(122, 20)
		Me.TextBox119.TabIndex = 119
		Me.TextBox119.Text = "SeaGreen"
		Me.Controls.Add(Me.TextBox119)
		Me.TextBox120.BackColor = System.Drawing.Color.SeaShell
		Me.TextBox120.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox120.Location = New System.Drawing.Point(648, 464)
		Me.TextBox120.Name = "TextBox120"
		Me.TextBox120.ReadOnly = True
		Me.TextBox120.Size = New System.Drawing.Size(122, 20)
		Me.TextBox120.TabIndex = 120
		Me.TextBox120.Text = "SeaShell"
		Me.Controls.Add(Me.TextBox120)
		Me.TextBox121.BackColor = System.Drawing.Color.Sienna
		Me.TextBox121.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox121.Location = New System.Drawing.Point(776, 8)
		Me.TextBox121.Name = "TextBox121"
		Me.TextBox121.ReadOnly = True
		Me.TextBox121.Size = New System.Drawing.Size(122, 20)
		Me.TextBox121.TabIndex = 121
		Me.TextBox121.Text = "Sienna"
		Me.Controls.Add(Me.TextBox121)
		Me.TextBox122.BackColor = System.Drawing.Color.Silver
		Me.TextBox122.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox122.Location = New System.Drawing.Point(776, 32)
		Me.TextBox122.Name = "TextBox122"
		Me.TextBox122.ReadOnly = True
		Me.TextBox122.Size = New System.Drawing.Size(122, 20)
		Me.TextBox122.TabIndex = 122
		Me.TextBox122.Text = "Silver"
		Me.Controls.Add(Me.TextBox122)
		Me.TextBox123.BackColor = System.Drawing.Color.SkyBlue
		Me.TextBox123.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox123.Location = New System.Drawing.Point(776, 56)
		Me.TextBox123.Name = "TextBox123"
		Me.TextBox123.ReadOnly = True
		Me.TextBox123.Size = New System.Drawing.Size(122, 20)
		Me.TextBox123.TabIndex = 123
		Me.TextBox123.Text = "SkyBlue"
		Me.Controls.Add(Me.TextBox123)
		Me.TextBox124.BackColor = System.Drawing.Color.SlateBlue
		Me.TextBox124.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox124.Location = New System.Drawing.Point(776, 80)
		Me.TextBox124.Name = "TextBox124"
		Me.TextBox124.ReadOnly = True
		Me.TextBox124.Size = New System.Drawing.Size(122, 20)
		Me.TextBox124.TabIndex = 124
		Me.TextBox124.Text = "SlateBlue"
		Me.Controls.Add(Me.TextBox124)
		Me.TextBox125.BackColor = System.Drawing.Color.SlateGray
		Me.TextBox125.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox125.Location = New System.Drawing.Point(776, 104)
		Me.TextBox125.Name = "TextBox125"
		Me.TextBox125.ReadOnly = True
		Me.TextBox125.Size = New System.Drawing.Size(122, 20)
		Me.TextBox125.TabIndex = 125
		Me.TextBox125.Text = "SlateGray"
		Me.Controls.Add(Me.TextBox125)
		Me.TextBox126.BackColor = System.Drawing.Color.Snow
		Me.TextBox126.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox126.Location = New System.Drawing.Point(776, 128)
		Me.TextBox126.Name = "TextBox126"
		Me.TextBox126.ReadOnly = True
		Me.TextBox126.Size = New System.Drawing.Size(122, 20)
		Me.TextBox126.TabIndex = 126
		Me.TextBox126.Text = "Snow"
		Me.Controls.Add(Me.TextBox126)
		Me.TextBox127.BackColor = System.Drawing.Color.SpringGreen
		Me.TextBox127.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox127.Location = New System.Drawing.Point(776, 152)
		Me.TextBox127.Name = "TextBox127"
		Me.TextBox127.ReadOnly = True
		Me.TextBox127.Size = New System.Drawing.Size(122, 20)
		Me.TextBox127.TabIndex = 127
		Me.TextBox127.Text = "SpringGreen"
		Me.Controls.Add(Me.TextBox127)
		Me.TextBox128.BackColor = System.Drawing.Color.SteelBlue
		Me.TextBox128.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox128.Location = New System.Drawing.Point(776, 176)
		Me.TextBox128.Name = "TextBox128"
		Me.TextBox128.ReadOnly = True
		Me.TextBox128.Size = New System.Drawing.Size(122, 20)
		Me.TextBox128.TabIndex = 128
		Me.TextBox128.Text = "SteelBlue"
		Me.Controls.Add(Me.TextBox128)
		Me.TextBox129.BackColor = System.Drawing.Color.Tan
		Me.TextBox129.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox129.Location = New System.Drawing.Point(776, 200)
		Me.TextBox129.Name = "TextBox129"
		Me.TextBox129.ReadOnly = True
		Me.TextBox129.Size = New System.Drawing.Size(122, 20)
		Me.TextBox129.TabIndex = 129
		Me.TextBox129.Text = "Tan"
		Me.Controls.Add(Me.TextBox129)
		Me.TextBox130.BackColor = System.Drawing.Color.Teal
		Me.TextBox130.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox130.Location = New System.Drawing.Point(776, 224)
		Me.TextBox130.Name = "TextBox130"
		Me.TextBox130.ReadOnly = True
		Me.TextBox130.Size = New System.Drawing.Size(122, 20)
		Me.TextBox130.TabIndex = 130
		Me.TextBox130.Text = "Teal"
		Me.Controls.Add(Me.TextBox130)
		Me.TextBox131.BackColor = System.Drawing.Color.Thistle
		Me.TextBox131.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox131.Location = New System.Drawing.Point(776, 248)
		Me.TextBox131.Name = "TextBox131"
		Me.TextBox131.ReadOnly = True
		Me.TextBox131.Size = New System.Drawing.Size(122, 20)
		Me.TextBox131.TabIndex = 131
		Me.TextBox131.Text = "Thistle"
		Me.Controls.Add(Me.TextBox131)
		Me.TextBox132.BackColor = System.Drawing.Color.Tomato
		Me.TextBox132.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox132.Location = New System.Drawing.Point(776, 272)
		Me.TextBox132.Name = "TextBox132"
		Me.TextBox132.ReadOnly = True
		Me.TextBox132.Size = New System.Drawing.Size(122, 20)
		Me.TextBox132.TabIndex = 132
		Me.TextBox132.Text = "Tomato"
		Me.Controls.Add(Me.TextBox132)
		Me.TextBox133.BackColor = System.Drawing.Color.Turquoise
		Me.TextBox133.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox133.Location = New System.Drawing.Point(776, 296)
		Me.TextBox133.Name = "TextBox133"
		Me.TextBox133.ReadOnly = True
		Me.TextBox133.Size = New System.Drawing.Size(122, 20)
		Me.TextBox133.TabIndex = 133
		Me.TextBox133.Text = "Turquoise"
		Me.Controls.Add(Me.TextBox133)
		Me.TextBox134.BackColor = System.Drawing.Color.Violet
		Me.TextBox134.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox134.Location = New System.Drawing.Point(776, 320)
		Me.TextBox134.Name = "TextBox134"
		Me.TextBox134.ReadOnly = True
		Me.TextBox134.Size = New System.Drawing.Size(122, 20)
		Me.TextBox134.TabIndex = 134
		Me.TextBox134.Text = "Violet"
		Me.Controls.Add(Me.TextBox134)
		Me.TextBox135.BackColor = System.Drawing.Color.Wheat
		Me.TextBox135.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox135.Location = New System.Drawing.Point(776, 344)
		Me.TextBox135.Name = "TextBox135"
		Me.TextBox135.ReadOnly = True
		Me.TextBox135.Size = New System.Drawing.Size(122, 20)
		Me.TextBox135.TabIndex = 135
		Me.TextBox135.Text = "Wheat"
		Me.Controls.Add(Me.TextBox135)
		Me.TextBox136.BackColor = System.Drawing.Color.White
		Me.TextBox136.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox136.Location = New System.Drawing.Point(776, 368)
		Me.TextBox136.Name = "TextBox136"
		Me.TextBox136.ReadOnly = True
		Me.TextBox136.Size = New System.Drawing.Size(122, 20)
		Me.TextBox136.TabIndex = 136
		Me.TextBox136.Text = "White"
		Me.Controls.Add(Me.TextBox136)
		Me.TextBox137.BackColor = System.Drawing.Color.WhiteSmoke
		Me.TextBox137.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox137.Location = New System.Drawing.Point(776, 392)
		Me.TextBox137.Name = "TextBox137"
		Me.TextBox137.ReadOnly = True
		Me.TextBox137.Size = New System.Drawing.Size(122, 20)
		Me.TextBox137.TabIndex = 137
		Me.TextBox137.Text = "WhiteSmoke"
		Me.Controls.Add(Me.TextBox137)
		Me.TextBox138.BackColor = System.Drawing.Color.Yellow
		Me.TextBox138.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox138.Location = New System.Drawing.Point(776, 416)
		Me.TextBox138.Name = "TextBox138"
		Me.TextBox138.ReadOnly = True
		Me.TextBox138.Size = New System.Drawing.Size(122, 20)
		Me.TextBox138.TabIndex = 138
		Me.TextBox138.Text = "Yellow"
		Me.Controls.Add(Me.TextBox138)
		Me.TextBox139.BackColor = System.Drawing.Color.YellowGreen
		Me.TextBox139.Cursor = System.Windows.Forms.Cursors.Hand
		Me.TextBox139.Location = New System.Drawing.Point(776, 440)
		Me.TextBox139.Name = "TextBox139"
		Me.TextBox139.ReadOnly = True
		Me.TextBox139.Size = New System.Drawing.Size(122, 20)
		Me.TextBox139.TabIndex = 139
		Me.TextBox139.Text = "YellowGreen"
		Me.Controls.Add(Me.TextBox139)
		Me.Label1.Location = New System.Drawing.Point(8, 499)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(150, 20)
		Me.Label1.Text = "Current Alternating Color"
		Me.CurrentColorTxt.Location = New System.Drawing.Point(160, 496)
		Me.CurrentColorTxt.Name = "CurrentColorTxt"
		Me.CurrentColorTxt.ReadOnly = True
		Me.CurrentColorTxt.Size = New System.Drawing.Size(200, 20)
		Me.CurrentColorTxt.TabIndex = 140
		Me.SetCurrentColorCmd.Location = New System.Drawing.Point(380, 494)
		Me.SetCurrentColorCmd.Name = "SetCurrentColorCmd"
		Me.SetCurrentColorCmd.Size = New System.Drawing.Size(200, 24)
		Me.SetCurrentColorCmd.TabIndex = 141
		Me.SetCurrentColorCmd.Text = "Save Current Color"
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.CurrentColorTxt)
		Me.Controls.Add(Me.SetCurrentColorCmd)
		Me.ClientSize = New System.Drawing.Size(904, 536)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.Name = "AlternatingBackColorFrm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Alternating Back Color"
		'The handlers written without a Handles clause are attached here.
		AddHandler Me.TextBox1.Click, AddressOf TextBox1_Click
		AddHandler Me.TextBox2.Click, AddressOf TextBox2_Click
		AddHandler Me.TextBox3.Click, AddressOf TextBox3_Click
		AddHandler Me.TextBox4.Click, AddressOf TextBox4_Click
		AddHandler Me.TextBox5.Click, AddressOf TextBox5_Click
		AddHandler Me.TextBox6.Click, AddressOf TextBox6_Click
		AddHandler Me.TextBox7.Click, AddressOf TextBox7_Click
		AddHandler Me.TextBox8.Click, AddressOf TextBox8_Click
		AddHandler Me.TextBox9.Click, AddressOf TextBox9_Click
		AddHandler Me.TextBox10.Click, AddressOf TextBox10_Click
		AddHandler Me.TextBox11.Click, AddressOf TextBox11_Click
		AddHandler Me.TextBox12.Click, AddressOf TextBox12_Click
		AddHandler Me.TextBox13.Click, AddressOf TextBox13_Click
		AddHandler Me.TextBox14.Click, AddressOf TextBox14_Click
		AddHandler Me.TextBox15.Click, AddressOf TextBox15_Click
		AddHandler Me.TextBox16.Click, AddressOf TextBox16_Click
		AddHandler Me.TextBox17.Click, AddressOf TextBox17_Click
		AddHandler Me.TextBox18.Click, AddressOf TextBox18_Click
		AddHandler Me.TextBox19.Click, AddressOf TextBox19_Click
		AddHandler Me.TextBox20.Click, AddressOf TextBox20_Click
		AddHandler Me.TextBox81.Click, AddressOf TextBox81_Click
		AddHandler Me.TextBox82.Click, AddressOf TextBox82_Click
		AddHandler Me.TextBox83.Click, AddressOf TextBox83_Click
		AddHandler Me.TextBox84.Click, AddressOf TextBox84_Click
		AddHandler Me.TextBox85.Click, AddressOf TextBox85_Click
		AddHandler Me.TextBox86.Click, AddressOf TextBox86_Click
		AddHandler Me.TextBox87.Click, AddressOf TextBox87_Click
		AddHandler Me.TextBox88.Click, AddressOf TextBox88_Click
		AddHandler Me.TextBox89.Click, AddressOf TextBox89_Click
		AddHandler Me.TextBox90.Click, AddressOf TextBox90_Click
		AddHandler Me.TextBox91.Click, AddressOf TextBox91_Click
		AddHandler Me.TextBox92.Click, AddressOf TextBox92_Click
		AddHandler Me.TextBox93.Click, AddressOf TextBox93_Click
		AddHandler Me.TextBox94.Click, AddressOf TextBox94_Click
		AddHandler Me.TextBox95.Click, AddressOf TextBox95_Click
		AddHandler Me.TextBox96.Click, AddressOf TextBox96_Click
		AddHandler Me.TextBox97.Click, AddressOf TextBox97_Click
		AddHandler Me.TextBox98.Click, AddressOf TextBox98_Click
		AddHandler Me.TextBox99.Click, AddressOf TextBox99_Click
		AddHandler Me.TextBox100.Click, AddressOf TextBox100_Click
		AddHandler Me.TextBox101.Click, AddressOf TextBox101_Click
		AddHandler Me.TextBox102.Click, AddressOf TextBox102_Click
		AddHandler Me.TextBox103.Click, AddressOf TextBox103_Click
		AddHandler Me.TextBox104.Click, AddressOf TextBox104_Click
		AddHandler Me.TextBox105.Click, AddressOf TextBox105_Click
		AddHandler Me.TextBox106.Click, AddressOf TextBox106_Click
		AddHandler Me.TextBox107.Click, AddressOf TextBox107_Click
		AddHandler Me.TextBox108.Click, AddressOf TextBox108_Click
		AddHandler Me.TextBox109.Click, AddressOf TextBox109_Click
		AddHandler Me.TextBox110.Click, AddressOf TextBox110_Click
		AddHandler Me.TextBox111.Click, AddressOf TextBox111_Click
		AddHandler Me.TextBox112.Click, AddressOf TextBox112_Click
		AddHandler Me.TextBox113.Click, AddressOf TextBox113_Click
		AddHandler Me.TextBox114.Click, AddressOf TextBox114_Click
		AddHandler Me.TextBox115.Click, AddressOf TextBox115_Click
		AddHandler Me.TextBox116.Click, AddressOf TextBox116_Click
		AddHandler Me.TextBox117.Click, AddressOf TextBox117_Click
		AddHandler Me.TextBox118.Click, AddressOf TextBox118_Click
		AddHandler Me.TextBox119.Click, AddressOf TextBox119_Click
		AddHandler Me.TextBox120.Click, AddressOf TextBox120_Click
		AddHandler Me.TextBox121.Click, AddressOf TextBox121_Click
		AddHandler Me.TextBox122.Click, AddressOf TextBox122_Click
		AddHandler Me.TextBox123.Click, AddressOf TextBox123_Click
		AddHandler Me.TextBox124.Click, AddressOf TextBox124_Click
		AddHandler Me.TextBox125.Click, AddressOf TextBox125_Click
		AddHandler Me.TextBox126.Click, AddressOf TextBox126_Click
		AddHandler Me.TextBox127.Click, AddressOf TextBox127_Click
		AddHandler Me.TextBox128.Click, AddressOf TextBox128_Click
		AddHandler Me.TextBox129.Click, AddressOf TextBox129_Click
		AddHandler Me.TextBox130.Click, AddressOf TextBox130_Click
		AddHandler Me.TextBox131.Click, AddressOf TextBox131_Click
		AddHandler Me.TextBox132.Click, AddressOf TextBox132_Click
		AddHandler Me.TextBox133.Click, AddressOf TextBox133_Click
		AddHandler Me.TextBox134.Click, AddressOf TextBox134_Click
		AddHandler Me.TextBox135.Click, AddressOf TextBox135_Click
		AddHandler Me.TextBox136.Click, AddressOf TextBox136_Click
		AddHandler Me.TextBox137.Click, AddressOf TextBox137_Click
		AddHandler Me.TextBox138.Click, AddressOf TextBox138_Click
		AddHandler Me.TextBox139.Click, AddressOf TextBox139_Click
		AddHandler Me.SetCurrentColorCmd.Click, AddressOf SetCurrentColorCmd_Click
		AddHandler MyBase.Load, AddressOf AlternatingBackColorFrm_Load
		AddHandler MyBase.Closed, AddressOf AlternatingBackColorFrm_Closed
		AddHandler MyBase.HelpRequested, AddressOf AlternatingBackColorFrm_HelpRequested
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
End Class
