<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Datei = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Statusmeldungen = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Doku20 = New System.Windows.Forms.CheckBox()
        Me.Doku19 = New System.Windows.Forms.CheckBox()
        Me.Doku18 = New System.Windows.Forms.CheckBox()
        Me.Doku17 = New System.Windows.Forms.CheckBox()
        Me.Doku16 = New System.Windows.Forms.CheckBox()
        Me.Doku15 = New System.Windows.Forms.CheckBox()
        Me.Doku14 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Doku13 = New System.Windows.Forms.CheckBox()
        Me.Doku12 = New System.Windows.Forms.CheckBox()
        Me.Doku11 = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Doku10 = New System.Windows.Forms.CheckBox()
        Me.Doku9 = New System.Windows.Forms.CheckBox()
        Me.Doku8 = New System.Windows.Forms.CheckBox()
        Me.Doku7 = New System.Windows.Forms.CheckBox()
        Me.Doku6 = New System.Windows.Forms.CheckBox()
        Me.Doku5 = New System.Windows.Forms.CheckBox()
        Me.Doku4 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Doku3 = New System.Windows.Forms.CheckBox()
        Me.Doku2 = New System.Windows.Forms.CheckBox()
        Me.Doku1 = New System.Windows.Forms.CheckBox()
        Me.weblinks = New System.Windows.Forms.CheckBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(209, 151)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(606, 22)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "C:\EPLAN\Data\Dokumente\Draronia"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.YellowGreen
        Me.Button1.Location = New System.Drawing.Point(16, 151)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(187, 27)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "2. Verzeichnis mit den Dokumenten auswählen / Choose your directory"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(483, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Ihr Dokumentenverzeichnis wie bei $(MD_DOCUMENTS) hinterlegt"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.YellowGreen
        Me.Button2.Location = New System.Drawing.Point(16, 275)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(187, 41)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "4. Wohin sollen die Dokumente kopiert werden"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(1150, 195)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(262, 42)
        Me.TextBox4.TabIndex = 7
        Me.TextBox4.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(922, 161)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(481, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Die Dateien mit diesen Dateinameninhalten welche kopiert werden:"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(1112, 314)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Ergebniss"
        Me.Label3.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(902, 449)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox5.Size = New System.Drawing.Size(530, 50)
        Me.TextBox5.TabIndex = 7
        Me.TextBox5.Visible = False
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(208, 276)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(607, 22)
        Me.TextBox6.TabIndex = 10
        Me.TextBox6.Text = "C:\EPLAN\Data\Projekte\Draronia\Herstellerdokumente"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(221, 20)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Name der Access  Datenbank"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.YellowGreen
        Me.Button3.Location = New System.Drawing.Point(16, 78)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(187, 35)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "1. Welche Datenbank ?"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(209, 78)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(606, 22)
        Me.TextBox2.TabIndex = 11
        Me.TextBox2.Text = "C:\EPLAN\Data\Artikel\Draronia\Lernvideos.mdb"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 181)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 20)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Name der Liste"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.YellowGreen
        Me.Button4.Location = New System.Drawing.Point(16, 204)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(187, 34)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "3. Name der Liste"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(209, 204)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(606, 22)
        Me.TextBox3.TabIndex = 14
        Me.TextBox3.Tag = ""
        Me.TextBox3.Text = "C:\EPLAN\Data\Projekte\Draronia\Herstellerdokumente\Artikelsummen_Herstellerdo" & _
            "ku.txt"
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(926, 111)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(475, 37)
        Me.Button5.TabIndex = 17
        Me.Button5.Text = "Dokumente ermitteln"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(902, 249)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(530, 58)
        Me.Button6.TabIndex = 18
        Me.Button6.Text = "Dokumente kopieren"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(926, 195)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(218, 42)
        Me.DataGridView1.TabIndex = 20
        Me.DataGridView1.Visible = False
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(902, 351)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(530, 83)
        Me.DataGridView2.TabIndex = 22
        Me.DataGridView2.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 252)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 20)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Zielverzeichnis"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Button10)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(874, 355)
        Me.Panel1.TabIndex = 24
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(819, 273)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(41, 41)
        Me.Button10.TabIndex = 1
        Me.Button10.Text = "open"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(173, 25)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Voreinstellungen"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Datei})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(870, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Datei
        '
        Me.Datei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.Datei.Name = "Datei"
        Me.Datei.Size = New System.Drawing.Size(46, 20)
        Me.Datei.Text = "Datei"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.BeendenToolStripMenuItem.Text = "beenden"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(1001, 12)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(354, 42)
        Me.Button7.TabIndex = 25
        Me.Button7.Text = "Artikeldaten einlesen"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(1001, 60)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox8.Size = New System.Drawing.Size(354, 44)
        Me.TextBox8.TabIndex = 26
        Me.TextBox8.Visible = False
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(909, 522)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(523, 55)
        Me.Button8.TabIndex = 27
        Me.Button8.Text = "Dateien kopieren"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(902, 589)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox7.Size = New System.Drawing.Size(530, 67)
        Me.TextBox7.TabIndex = 28
        Me.TextBox7.Visible = False
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(562, 388)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(290, 76)
        Me.Button9.TabIndex = 29
        Me.Button9.Text = "Herstellerdokumente und Weblinks kopieren"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Statusmeldungen
        '
        Me.Statusmeldungen.Location = New System.Drawing.Point(562, 470)
        Me.Statusmeldungen.Multiline = True
        Me.Statusmeldungen.Name = "Statusmeldungen"
        Me.Statusmeldungen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Statusmeldungen.Size = New System.Drawing.Size(290, 175)
        Me.Statusmeldungen.TabIndex = 30
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SkyBlue
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Doku20)
        Me.Panel2.Controls.Add(Me.Doku19)
        Me.Panel2.Controls.Add(Me.Doku18)
        Me.Panel2.Controls.Add(Me.Doku17)
        Me.Panel2.Controls.Add(Me.Doku16)
        Me.Panel2.Controls.Add(Me.Doku15)
        Me.Panel2.Controls.Add(Me.Doku14)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Doku13)
        Me.Panel2.Controls.Add(Me.Doku12)
        Me.Panel2.Controls.Add(Me.Doku11)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Doku10)
        Me.Panel2.Controls.Add(Me.Doku9)
        Me.Panel2.Controls.Add(Me.Doku8)
        Me.Panel2.Controls.Add(Me.Doku7)
        Me.Panel2.Controls.Add(Me.Doku6)
        Me.Panel2.Controls.Add(Me.Doku5)
        Me.Panel2.Controls.Add(Me.Doku4)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Doku3)
        Me.Panel2.Controls.Add(Me.Doku2)
        Me.Panel2.Controls.Add(Me.Doku1)
        Me.Panel2.Controls.Add(Me.weblinks)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 355)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(532, 303)
        Me.Panel2.TabIndex = 31
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Enabled = False
        Me.Label18.Location = New System.Drawing.Point(397, 254)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "ATEX"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Enabled = False
        Me.Label19.Location = New System.Drawing.Point(397, 231)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 13)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "ROHS"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Enabled = False
        Me.Label20.Location = New System.Drawing.Point(397, 208)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 13)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "CCC-Zertifikat"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Enabled = False
        Me.Label21.Location = New System.Drawing.Point(397, 186)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 13)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "UL-Zertifikat"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Enabled = False
        Me.Label22.Location = New System.Drawing.Point(397, 163)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 13)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "EC-Conformity"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Enabled = False
        Me.Label23.Location = New System.Drawing.Point(397, 140)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(127, 13)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "EU-Konformitätserklärung"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Enabled = False
        Me.Label24.Location = New System.Drawing.Point(397, 116)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 13)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "Reserve"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Enabled = False
        Me.Label25.Location = New System.Drawing.Point(397, 94)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(47, 13)
        Me.Label25.TabIndex = 33
        Me.Label25.Text = "Reserve"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Enabled = False
        Me.Label26.Location = New System.Drawing.Point(397, 69)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(103, 13)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "Betriebsanleitung en"
        '
        'Doku20
        '
        Me.Doku20.AutoSize = True
        Me.Doku20.Checked = True
        Me.Doku20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku20.Enabled = False
        Me.Doku20.Location = New System.Drawing.Point(263, 254)
        Me.Doku20.Name = "Doku20"
        Me.Doku20.Size = New System.Drawing.Size(134, 17)
        Me.Doku20.TabIndex = 31
        Me.Doku20.Text = "Dokumente -> Zeile 20"
        Me.Doku20.UseVisualStyleBackColor = True
        '
        'Doku19
        '
        Me.Doku19.AutoSize = True
        Me.Doku19.Checked = True
        Me.Doku19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku19.Enabled = False
        Me.Doku19.Location = New System.Drawing.Point(263, 231)
        Me.Doku19.Name = "Doku19"
        Me.Doku19.Size = New System.Drawing.Size(134, 17)
        Me.Doku19.TabIndex = 30
        Me.Doku19.Text = "Dokumente -> Zeile 19"
        Me.Doku19.UseVisualStyleBackColor = True
        '
        'Doku18
        '
        Me.Doku18.AutoSize = True
        Me.Doku18.Checked = True
        Me.Doku18.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku18.Enabled = False
        Me.Doku18.Location = New System.Drawing.Point(263, 208)
        Me.Doku18.Name = "Doku18"
        Me.Doku18.Size = New System.Drawing.Size(134, 17)
        Me.Doku18.TabIndex = 29
        Me.Doku18.Text = "Dokumente -> Zeile 18"
        Me.Doku18.UseVisualStyleBackColor = True
        '
        'Doku17
        '
        Me.Doku17.AutoSize = True
        Me.Doku17.Checked = True
        Me.Doku17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku17.Enabled = False
        Me.Doku17.Location = New System.Drawing.Point(263, 185)
        Me.Doku17.Name = "Doku17"
        Me.Doku17.Size = New System.Drawing.Size(134, 17)
        Me.Doku17.TabIndex = 28
        Me.Doku17.Text = "Dokumente -> Zeile 17"
        Me.Doku17.UseVisualStyleBackColor = True
        '
        'Doku16
        '
        Me.Doku16.AutoSize = True
        Me.Doku16.Checked = True
        Me.Doku16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku16.Enabled = False
        Me.Doku16.Location = New System.Drawing.Point(263, 162)
        Me.Doku16.Name = "Doku16"
        Me.Doku16.Size = New System.Drawing.Size(134, 17)
        Me.Doku16.TabIndex = 27
        Me.Doku16.Text = "Dokumente -> Zeile 16"
        Me.Doku16.UseVisualStyleBackColor = True
        '
        'Doku15
        '
        Me.Doku15.AutoSize = True
        Me.Doku15.Checked = True
        Me.Doku15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku15.Enabled = False
        Me.Doku15.Location = New System.Drawing.Point(263, 139)
        Me.Doku15.Name = "Doku15"
        Me.Doku15.Size = New System.Drawing.Size(134, 17)
        Me.Doku15.TabIndex = 26
        Me.Doku15.Text = "Dokumente -> Zeile 15"
        Me.Doku15.UseVisualStyleBackColor = True
        '
        'Doku14
        '
        Me.Doku14.AutoSize = True
        Me.Doku14.Checked = True
        Me.Doku14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku14.Enabled = False
        Me.Doku14.Location = New System.Drawing.Point(263, 116)
        Me.Doku14.Name = "Doku14"
        Me.Doku14.Size = New System.Drawing.Size(134, 17)
        Me.Doku14.TabIndex = 25
        Me.Doku14.Text = "Dokumente -> Zeile 14"
        Me.Doku14.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Enabled = False
        Me.Label27.Location = New System.Drawing.Point(397, 45)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 13)
        Me.Label27.TabIndex = 24
        Me.Label27.Text = "Installationsanleitung en"
        '
        'Doku13
        '
        Me.Doku13.AutoSize = True
        Me.Doku13.Checked = True
        Me.Doku13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku13.Enabled = False
        Me.Doku13.Location = New System.Drawing.Point(263, 92)
        Me.Doku13.Name = "Doku13"
        Me.Doku13.Size = New System.Drawing.Size(134, 17)
        Me.Doku13.TabIndex = 23
        Me.Doku13.Text = "Dokumente -> Zeile 13"
        Me.Doku13.UseVisualStyleBackColor = True
        '
        'Doku12
        '
        Me.Doku12.AutoSize = True
        Me.Doku12.Checked = True
        Me.Doku12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku12.Enabled = False
        Me.Doku12.Location = New System.Drawing.Point(263, 69)
        Me.Doku12.Name = "Doku12"
        Me.Doku12.Size = New System.Drawing.Size(134, 17)
        Me.Doku12.TabIndex = 22
        Me.Doku12.Text = "Dokumente -> Zeile 12"
        Me.Doku12.UseVisualStyleBackColor = True
        '
        'Doku11
        '
        Me.Doku11.AutoSize = True
        Me.Doku11.Checked = True
        Me.Doku11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku11.Enabled = False
        Me.Doku11.Location = New System.Drawing.Point(263, 44)
        Me.Doku11.Name = "Doku11"
        Me.Doku11.Size = New System.Drawing.Size(134, 17)
        Me.Doku11.TabIndex = 21
        Me.Doku11.Text = "Dokumente -> Zeile 11"
        Me.Doku11.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Enabled = False
        Me.Label17.Location = New System.Drawing.Point(151, 255)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(107, 13)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Montageanleitung en"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Enabled = False
        Me.Label16.Location = New System.Drawing.Point(151, 232)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(108, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Programmieranleitung"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Enabled = False
        Me.Label15.Location = New System.Drawing.Point(151, 209)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Betriebsanleitung"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Enabled = False
        Me.Label14.Location = New System.Drawing.Point(151, 187)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(105, 13)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Installationsanleitung"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Enabled = False
        Me.Label13.Location = New System.Drawing.Point(151, 164)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Montageanleitung"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Enabled = False
        Me.Label12.Location = New System.Drawing.Point(151, 141)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 13)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Datenblatt en"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Enabled = False
        Me.Label11.Location = New System.Drawing.Point(151, 117)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Datenblatt de"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Location = New System.Drawing.Point(151, 95)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Weblink 3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Location = New System.Drawing.Point(151, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Weblink 2"
        '
        'Doku10
        '
        Me.Doku10.AutoSize = True
        Me.Doku10.Checked = True
        Me.Doku10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku10.Enabled = False
        Me.Doku10.Location = New System.Drawing.Point(17, 255)
        Me.Doku10.Name = "Doku10"
        Me.Doku10.Size = New System.Drawing.Size(134, 17)
        Me.Doku10.TabIndex = 11
        Me.Doku10.Text = "Dokumente -> Zeile 10"
        Me.Doku10.UseVisualStyleBackColor = True
        '
        'Doku9
        '
        Me.Doku9.AutoSize = True
        Me.Doku9.Checked = True
        Me.Doku9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku9.Enabled = False
        Me.Doku9.Location = New System.Drawing.Point(17, 232)
        Me.Doku9.Name = "Doku9"
        Me.Doku9.Size = New System.Drawing.Size(128, 17)
        Me.Doku9.TabIndex = 10
        Me.Doku9.Text = "Dokumente -> Zeile 9"
        Me.Doku9.UseVisualStyleBackColor = True
        '
        'Doku8
        '
        Me.Doku8.AutoSize = True
        Me.Doku8.Checked = True
        Me.Doku8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku8.Enabled = False
        Me.Doku8.Location = New System.Drawing.Point(17, 209)
        Me.Doku8.Name = "Doku8"
        Me.Doku8.Size = New System.Drawing.Size(128, 17)
        Me.Doku8.TabIndex = 9
        Me.Doku8.Text = "Dokumente -> Zeile 8"
        Me.Doku8.UseVisualStyleBackColor = True
        '
        'Doku7
        '
        Me.Doku7.AutoSize = True
        Me.Doku7.Checked = True
        Me.Doku7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku7.Enabled = False
        Me.Doku7.Location = New System.Drawing.Point(17, 186)
        Me.Doku7.Name = "Doku7"
        Me.Doku7.Size = New System.Drawing.Size(128, 17)
        Me.Doku7.TabIndex = 8
        Me.Doku7.Text = "Dokumente -> Zeile 7"
        Me.Doku7.UseVisualStyleBackColor = True
        '
        'Doku6
        '
        Me.Doku6.AutoSize = True
        Me.Doku6.Checked = True
        Me.Doku6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku6.Enabled = False
        Me.Doku6.Location = New System.Drawing.Point(17, 163)
        Me.Doku6.Name = "Doku6"
        Me.Doku6.Size = New System.Drawing.Size(128, 17)
        Me.Doku6.TabIndex = 7
        Me.Doku6.Text = "Dokumente -> Zeile 6"
        Me.Doku6.UseVisualStyleBackColor = True
        '
        'Doku5
        '
        Me.Doku5.AutoSize = True
        Me.Doku5.Checked = True
        Me.Doku5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku5.Enabled = False
        Me.Doku5.Location = New System.Drawing.Point(17, 140)
        Me.Doku5.Name = "Doku5"
        Me.Doku5.Size = New System.Drawing.Size(128, 17)
        Me.Doku5.TabIndex = 6
        Me.Doku5.Text = "Dokumente -> Zeile 5"
        Me.Doku5.UseVisualStyleBackColor = True
        '
        'Doku4
        '
        Me.Doku4.AutoSize = True
        Me.Doku4.Checked = True
        Me.Doku4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku4.Enabled = False
        Me.Doku4.Location = New System.Drawing.Point(17, 117)
        Me.Doku4.Name = "Doku4"
        Me.Doku4.Size = New System.Drawing.Size(128, 17)
        Me.Doku4.TabIndex = 5
        Me.Doku4.Text = "Dokumente -> Zeile 4"
        Me.Doku4.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Location = New System.Drawing.Point(151, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Weblink 1"
        '
        'Doku3
        '
        Me.Doku3.AutoSize = True
        Me.Doku3.Checked = True
        Me.Doku3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku3.Enabled = False
        Me.Doku3.Location = New System.Drawing.Point(17, 93)
        Me.Doku3.Name = "Doku3"
        Me.Doku3.Size = New System.Drawing.Size(128, 17)
        Me.Doku3.TabIndex = 3
        Me.Doku3.Text = "Dokumente -> Zeile 3"
        Me.Doku3.UseVisualStyleBackColor = True
        '
        'Doku2
        '
        Me.Doku2.AutoSize = True
        Me.Doku2.Checked = True
        Me.Doku2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku2.Enabled = False
        Me.Doku2.Location = New System.Drawing.Point(17, 70)
        Me.Doku2.Name = "Doku2"
        Me.Doku2.Size = New System.Drawing.Size(128, 17)
        Me.Doku2.TabIndex = 2
        Me.Doku2.Text = "Dokumente -> Zeile 2"
        Me.Doku2.UseVisualStyleBackColor = True
        '
        'Doku1
        '
        Me.Doku1.AutoSize = True
        Me.Doku1.Checked = True
        Me.Doku1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Doku1.Enabled = False
        Me.Doku1.Location = New System.Drawing.Point(17, 45)
        Me.Doku1.Name = "Doku1"
        Me.Doku1.Size = New System.Drawing.Size(128, 17)
        Me.Doku1.TabIndex = 1
        Me.Doku1.Text = "Dokumente -> Zeile 1"
        Me.Doku1.UseVisualStyleBackColor = True
        '
        'weblinks
        '
        Me.weblinks.AutoSize = True
        Me.weblinks.Checked = True
        Me.weblinks.CheckState = System.Windows.Forms.CheckState.Checked
        Me.weblinks.Enabled = False
        Me.weblinks.Location = New System.Drawing.Point(16, 22)
        Me.weblinks.Name = "weblinks"
        Me.weblinks.Size = New System.Drawing.Size(70, 17)
        Me.weblinks.TabIndex = 0
        Me.weblinks.Text = "Weblinks"
        Me.weblinks.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(874, 658)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Statusmeldungen)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "midatra dokucopy für EPLAN® Electric P8  mit Access Datenbank für bis zu 20 " & _
            "Artikel in dieser Testversion"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Statusmeldungen As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Datei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Doku4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Doku3 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku2 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku1 As System.Windows.Forms.CheckBox
    Friend WithEvents weblinks As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Doku10 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku9 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku8 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku7 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku6 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Doku20 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku19 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku18 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku17 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku16 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku15 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku14 As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Doku13 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku12 As System.Windows.Forms.CheckBox
    Friend WithEvents Doku11 As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label

End Class
