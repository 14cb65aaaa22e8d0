Namespace Namespace_1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.InfluenceTheme1 = New InfluenceTheme()
        Me.StrafeTabControl1 = New StrafeTabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.InfluenceButton1 = New InfluenceButton()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.InfluenceButton2 = New InfluenceButton()
        Me.InfluenceButton3 = New InfluenceButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.InfluenceButton4 = New InfluenceButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.InfluenceButton5 = New InfluenceButton()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.InfluenceButton9 = New InfluenceButton()
        Me.InfluenceButton8 = New InfluenceButton()
        Me.InfluenceButton7 = New InfluenceButton()
        Me.InfluenceButton6 = New InfluenceButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.InfluenceTheme1.SuspendLayout()
        Me.StrafeTabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InfluenceTheme1
        '
        Me.InfluenceTheme1.ExitOnClose = False
        Me.InfluenceTheme1.Controls.Add(Me.StrafeTabControl1)
        Me.InfluenceTheme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfluenceTheme1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.InfluenceTheme1.Location = New System.Drawing.Point(0, 0)
        Me.InfluenceTheme1.ShowMinimize = False
        Me.InfluenceTheme1.Name = "InfluenceTheme1"
        Me.InfluenceTheme1.Size = New System.Drawing.Size(723, 426)
        Me.InfluenceTheme1.TabIndex = 0
        Me.InfluenceTheme1.Text = "Talsatia ScreenShare v1.2"
        '
        'StrafeTabControl1
        '
        Me.StrafeTabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.StrafeTabControl1.Controls.Add(Me.TabPage1)
        Me.StrafeTabControl1.Controls.Add(Me.TabPage2)
        Me.StrafeTabControl1.Controls.Add(Me.TabPage3)
        Me.StrafeTabControl1.Controls.Add(Me.TabPage4)
        Me.StrafeTabControl1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.StrafeTabControl1.ItemSize = New System.Drawing.Size(40, 180)
        Me.StrafeTabControl1.Location = New System.Drawing.Point(0, 25)
        Me.StrafeTabControl1.Multiline = True
        Me.StrafeTabControl1.Name = "StrafeTabControl1"
        Me.StrafeTabControl1.HoverIndex = -1
        Me.StrafeTabControl1.SelectedIndex = 0
        Me.StrafeTabControl1.Size = New System.Drawing.Size(723, 401)
        Me.StrafeTabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.StrafeTabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.InfluenceButton1)
        Me.TabPage1.Controls.Add(Me.PictureBox4)
        Me.TabPage1.Controls.Add(Me.PictureBox3)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.InfluenceButton2)
        Me.TabPage1.Controls.Add(Me.InfluenceButton3)
        Me.TabPage1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TabPage1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.TabPage1.Location = New System.Drawing.Point(184, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(535, 393)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        '
        'InfluenceButton1
        '
        Me.InfluenceButton1.BackColor = System.Drawing.Color.Transparent
        Me.InfluenceButton1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.InfluenceButton1.Location = New System.Drawing.Point(118, 308)
        Me.InfluenceButton1.Name = "InfluenceButton1"
        Me.InfluenceButton1.Size = New System.Drawing.Size(75, 21)
        Me.InfluenceButton1.TabIndex = 9
        Me.InfluenceButton1.Text = "  Discord"
        Me.InfluenceButton1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(347, 258)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(75, 44)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 8
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(232, 258)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(75, 44)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(118, 258)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(75, 44)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(189, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Logiciel de vérification v1.2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(419, 376)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Powered by Talsatia"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(118, 49)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 163)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'InfluenceButton2
        '
        Me.InfluenceButton2.BackColor = System.Drawing.Color.Transparent
        Me.InfluenceButton2.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.InfluenceButton2.Location = New System.Drawing.Point(232, 308)
        Me.InfluenceButton2.Name = "InfluenceButton2"
        Me.InfluenceButton2.Size = New System.Drawing.Size(75, 21)
        Me.InfluenceButton2.TabIndex = 10
        Me.InfluenceButton2.Text = "     Site"
        Me.InfluenceButton2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'InfluenceButton3
        '
        Me.InfluenceButton3.BackColor = System.Drawing.Color.Transparent
        Me.InfluenceButton3.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.InfluenceButton3.Location = New System.Drawing.Point(347, 308)
        Me.InfluenceButton3.Name = "InfluenceButton3"
        Me.InfluenceButton3.Size = New System.Drawing.Size(75, 21)
        Me.InfluenceButton3.TabIndex = 11
        Me.InfluenceButton3.Text = "Teamspeak"
        Me.InfluenceButton3.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.PictureBox7)
        Me.TabPage2.Controls.Add(Me.PictureBox6)
        Me.TabPage2.Controls.Add(Me.PictureBox5)
        Me.TabPage2.Controls.Add(Me.InfluenceButton4)
        Me.TabPage2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TabPage2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.TabPage2.Location = New System.Drawing.Point(184, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(535, 393)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Javaw"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(419, 376)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Powered by Talsatia"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(185, 204)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(26, 25)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 3
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(324, 204)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(26, 25)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 2
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = Global.My.Resources.Resources.okay1
        Me.PictureBox5.Location = New System.Drawing.Point(149, 35)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(232, 163)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 1
        Me.PictureBox5.TabStop = False
        '
        'InfluenceButton4
        '
        Me.InfluenceButton4.BackColor = System.Drawing.Color.Transparent
        Me.InfluenceButton4.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.InfluenceButton4.Location = New System.Drawing.Point(217, 204)
        Me.InfluenceButton4.Name = "InfluenceButton4"
        Me.InfluenceButton4.Size = New System.Drawing.Size(101, 25)
        Me.InfluenceButton4.TabIndex = 0
        Me.InfluenceButton4.Text = "       Javaw"
        Me.InfluenceButton4.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.PictureBox10)
        Me.TabPage3.Controls.Add(Me.PictureBox9)
        Me.TabPage3.Controls.Add(Me.InfluenceButton5)
        Me.TabPage3.Controls.Add(Me.PictureBox8)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TabPage3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.TabPage3.Location = New System.Drawing.Point(184, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(535, 393)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Explorer"
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(324, 204)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(26, 25)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.TabIndex = 6
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(185, 204)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(26, 25)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 5
        Me.PictureBox9.TabStop = False
        '
        'InfluenceButton5
        '
        Me.InfluenceButton5.BackColor = System.Drawing.Color.Transparent
        Me.InfluenceButton5.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.InfluenceButton5.Location = New System.Drawing.Point(217, 204)
        Me.InfluenceButton5.Name = "InfluenceButton5"
        Me.InfluenceButton5.Size = New System.Drawing.Size(101, 25)
        Me.InfluenceButton5.TabIndex = 4
        Me.InfluenceButton5.Text = "     Explorer"
        Me.InfluenceButton5.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = Global.My.Resources.Resources.okay1
        Me.PictureBox8.Location = New System.Drawing.Point(149, 35)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(232, 163)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 3
        Me.PictureBox8.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(419, 376)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 17)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Powered by Talsatia"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.PictureBox11)
        Me.TabPage4.Controls.Add(Me.InfluenceButton9)
        Me.TabPage4.Controls.Add(Me.InfluenceButton8)
        Me.TabPage4.Controls.Add(Me.InfluenceButton7)
        Me.TabPage4.Controls.Add(Me.InfluenceButton6)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TabPage4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.TabPage4.Location = New System.Drawing.Point(184, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(535, 393)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Credits"
        '
        'InfluenceButton9
        '
        Me.InfluenceButton9.BackColor = System.Drawing.Color.Transparent
        Me.InfluenceButton9.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.InfluenceButton9.Location = New System.Drawing.Point(6, 186)
        Me.InfluenceButton9.Name = "InfluenceButton9"
        Me.InfluenceButton9.Size = New System.Drawing.Size(133, 21)
        Me.InfluenceButton9.TabIndex = 10
        Me.InfluenceButton9.Text = "   Talsatia Discord"
        Me.InfluenceButton9.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'InfluenceButton8
        '
        Me.InfluenceButton8.BackColor = System.Drawing.Color.Transparent
        Me.InfluenceButton8.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.InfluenceButton8.Location = New System.Drawing.Point(6, 267)
        Me.InfluenceButton8.Name = "InfluenceButton8"
        Me.InfluenceButton8.Size = New System.Drawing.Size(133, 21)
        Me.InfluenceButton8.TabIndex = 9
        Me.InfluenceButton8.Text = "Pritavik Discord"
        Me.InfluenceButton8.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'InfluenceButton7
        '
        Me.InfluenceButton7.BackColor = System.Drawing.Color.Transparent
        Me.InfluenceButton7.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.InfluenceButton7.Location = New System.Drawing.Point(6, 240)
        Me.InfluenceButton7.Name = "InfluenceButton7"
        Me.InfluenceButton7.Size = New System.Drawing.Size(133, 21)
        Me.InfluenceButton7.TabIndex = 8
        Me.InfluenceButton7.Text = "  Seltetra Discord"
        Me.InfluenceButton7.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'InfluenceButton6
        '
        Me.InfluenceButton6.BackColor = System.Drawing.Color.Transparent
        Me.InfluenceButton6.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.InfluenceButton6.Location = New System.Drawing.Point(6, 213)
        Me.InfluenceButton6.Name = "InfluenceButton6"
        Me.InfluenceButton6.Size = New System.Drawing.Size(133, 21)
        Me.InfluenceButton6.TabIndex = 7
        Me.InfluenceButton6.Text = "   Garritro Discord"
        Me.InfluenceButton6.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(6, 125)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(220, 17)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Et merci au site Icones8 pour les icones !"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(6, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(206, 17)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Merci à Seltetra pour le BetaTesting"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(227, 17)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Avec les anciens themes de Pritavik"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(6, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(348, 17)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Avec les anciens codes de Garritro | Modérateur+ BradaDor"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(391, 17)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Logiciel entierement développé par Talsatia | Modérateur BradaDor"
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(183, 155)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(352, 239)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 11
        Me.PictureBox11.TabStop = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(723, 426)
        Me.Controls.Add(Me.InfluenceTheme1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Main"
        Me.Text = "Talsatia ScreenShare v1.2"
        Me.InfluenceTheme1.ResumeLayout(False)
        Me.StrafeTabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InfluenceTheme1 As InfluenceTheme
    Friend WithEvents StrafeTabControl1 As StrafeTabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents InfluenceButton1 As InfluenceButton
    Friend WithEvents InfluenceButton3 As InfluenceButton
    Friend WithEvents InfluenceButton2 As InfluenceButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents InfluenceButton4 As InfluenceButton
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents InfluenceButton5 As InfluenceButton
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents InfluenceButton8 As InfluenceButton
    Friend WithEvents InfluenceButton7 As InfluenceButton
    Friend WithEvents InfluenceButton6 As InfluenceButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents InfluenceButton9 As InfluenceButton
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox

End Class
End Namespace
