Imports CsGL.OpenGL

Imports System.Math
Imports System.Windows.Forms
Imports System.Media


Partial Public Class formUzay_Yolu
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formUzay_Yolu))
        Me.OpenGLPenceresi = New CsGL.OpenGL.OpenGLControl
        Me.AnaMenu = New System.Windows.Forms.MainMenu
        Me.MenuOyun = New System.Windows.Forms.MenuItem
        Me.MenuYeniOyun = New System.Windows.Forms.MenuItem
        Me.MenuDuraklatDevam = New System.Windows.Forms.MenuItem
        Me.MenuAyirac1 = New System.Windows.Forms.MenuItem
        Me.MenuOyunuKaydet = New System.Windows.Forms.MenuItem
        Me.MenuOyunuYukle = New System.Windows.Forms.MenuItem
        Me.MenuAyirac2 = New System.Windows.Forms.MenuItem
        Me.MenuCikis = New System.Windows.Forms.MenuItem
        Me.MenuYardim = New System.Windows.Forms.MenuItem
        Me.MenuPuanlar = New System.Windows.Forms.MenuItem
        Me.MenuOyunKlavuzu = New System.Windows.Forms.MenuItem
        Me.MenuHakkinda = New System.Windows.Forms.MenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblPuan = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ProgressBarLazer = New System.Windows.Forms.ProgressBar
        Me.Label6 = New System.Windows.Forms.Label
        Me.ProgressBarCan = New System.Windows.Forms.ProgressBar
        Me.Label7 = New System.Windows.Forms.Label
        Me.dlgOyunuYukle = New System.Windows.Forms.OpenFileDialog
        Me.dlgOyunuKaydet = New System.Windows.Forms.SaveFileDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblAnaYazi2 = New System.Windows.Forms.Label
        Me.lblAnaYazi1 = New System.Windows.Forms.Label
        Me.btnOyunDevam = New System.Windows.Forms.Button
        Me.lblPuanlarYazi = New System.Windows.Forms.Label
        Me.lblSayanPuan = New System.Windows.Forms.Label
        Me.PictureBoxHak1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxHak5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxHak4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxHak3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxHak2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTahripGucu10 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTahripGucu9 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTahripGucu8 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTahripGucu7 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTahripGucu6 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTahripGucu5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTahripGucu4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTahripGucu3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTahripGucu2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxTahripGucu1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLazerSayisi5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLazerSayisi4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLazerSayisi3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLazerSayisi2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLazerSayisi1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxOzelSilah3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxOzelSilah2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxOzelSilah1 = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenGLPenceresi
        '
        Me.OpenGLPenceresi.Location = New System.Drawing.Point(0, 0)
        Me.OpenGLPenceresi.Name = "OpenGLPenceresi"
        Me.OpenGLPenceresi.Size = New System.Drawing.Size(500, 600)
        Me.OpenGLPenceresi.TabIndex = 0
        Me.OpenGLPenceresi.Text = "OpenGL Penceresi"
        Me.OpenGLPenceresi.Visible = False
        '
        'AnaMenu
        '
        Me.AnaMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuOyun, Me.MenuYardim})
        '
        'MenuOyun
        '
        Me.MenuOyun.Index = 0
        Me.MenuOyun.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuYeniOyun, Me.MenuDuraklatDevam, Me.MenuAyirac1, Me.MenuOyunuKaydet, Me.MenuOyunuYukle, Me.MenuAyirac2, Me.MenuCikis})
        Me.MenuOyun.Text = "Oyun"
        '
        'MenuYeniOyun
        '
        Me.MenuYeniOyun.Index = 0
        Me.MenuYeniOyun.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.MenuYeniOyun.Text = "Yeni Oyun"
        '
        'MenuDuraklatDevam
        '
        Me.MenuDuraklatDevam.Index = 1
        Me.MenuDuraklatDevam.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.MenuDuraklatDevam.Text = "Duraklat/Devam"
        '
        'MenuAyirac1
        '
        Me.MenuAyirac1.Index = 2
        Me.MenuAyirac1.Text = "-"
        '
        'MenuOyunuKaydet
        '
        Me.MenuOyunuKaydet.Index = 3
        Me.MenuOyunuKaydet.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.MenuOyunuKaydet.Text = "Oyunu Kaydet"
        '
        'MenuOyunuYukle
        '
        Me.MenuOyunuYukle.Index = 4
        Me.MenuOyunuYukle.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.MenuOyunuYukle.Text = "Oyunu Yükle"
        '
        'MenuAyirac2
        '
        Me.MenuAyirac2.Index = 5
        Me.MenuAyirac2.Text = "-"
        '
        'MenuCikis
        '
        Me.MenuCikis.Index = 6
        Me.MenuCikis.Text = "Çıkış"
        '
        'MenuYardim
        '
        Me.MenuYardim.Index = 1
        Me.MenuYardim.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuPuanlar, Me.MenuOyunKlavuzu, Me.MenuHakkinda})
        Me.MenuYardim.Text = "Yardım"
        '
        'MenuPuanlar
        '
        Me.MenuPuanlar.Index = 0
        Me.MenuPuanlar.Text = "Puanlar"
        '
        'MenuOyunKlavuzu
        '
        Me.MenuOyunKlavuzu.Index = 1
        Me.MenuOyunKlavuzu.Text = "Oyun Klavuzu"
        '
        'MenuHakkinda
        '
        Me.MenuHakkinda.Index = 2
        Me.MenuHakkinda.Text = "Hakkında"
        '
        'Timer1
        '
        Me.Timer1.Interval = 40
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 616)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Hak :"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 696)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Can :"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 640)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Puan :"
        '
        'lblPuan
        '
        Me.lblPuan.Location = New System.Drawing.Point(48, 640)
        Me.lblPuan.Name = "lblPuan"
        Me.lblPuan.Size = New System.Drawing.Size(64, 16)
        Me.lblPuan.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(144, 640)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Tahrip Gücü :"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(152, 616)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Lazer Sayısı :"
        '
        'ProgressBarLazer
        '
        Me.ProgressBarLazer.Location = New System.Drawing.Point(72, 664)
        Me.ProgressBarLazer.Name = "ProgressBarLazer"
        Me.ProgressBarLazer.Size = New System.Drawing.Size(400, 16)
        Me.ProgressBarLazer.TabIndex = 11
        Me.ProgressBarLazer.Value = 2
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 664)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Lazer Isısı :"
        '
        'ProgressBarCan
        '
        Me.ProgressBarCan.Location = New System.Drawing.Point(72, 696)
        Me.ProgressBarCan.Name = "ProgressBarCan"
        Me.ProgressBarCan.Size = New System.Drawing.Size(400, 16)
        Me.ProgressBarCan.TabIndex = 13
        Me.ProgressBarCan.Value = 100
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(338, 616)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Özel Silah :"
        '
        'dlgOyunuYukle
        '
        Me.dlgOyunuYukle.DefaultExt = "*.sav"
        Me.dlgOyunuYukle.Filter = "Oyun Kayıtları (*.sav)|*.sav|Tüm Dosyalar (*.*)|*.*"
        Me.dlgOyunuYukle.InitialDirectory = ".\save\"
        Me.dlgOyunuYukle.Title = "Oyunu Yükle"
        '
        'dlgOyunuKaydet
        '
        Me.dlgOyunuKaydet.CreatePrompt = True
        Me.dlgOyunuKaydet.DefaultExt = "*.sav"
        Me.dlgOyunuKaydet.FileName = "Oyun1"
        Me.dlgOyunuKaydet.Filter = "Oyun Kayıtları (*.sav)|*.sav|Tüm Dosyalar (*.*)|*.*"
        Me.dlgOyunuKaydet.InitialDirectory = ".\save\"
        Me.dlgOyunuKaydet.Title = "Oyunu Kaydet"
        Me.dlgOyunuKaydet.ValidateNames = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.lblAnaYazi2)
        Me.Panel1.Controls.Add(Me.lblAnaYazi1)
        Me.Panel1.Controls.Add(Me.btnOyunDevam)
        Me.Panel1.Controls.Add(Me.lblPuanlarYazi)
        Me.Panel1.Controls.Add(Me.lblSayanPuan)
        Me.Panel1.Location = New System.Drawing.Point(16, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(464, 536)
        Me.Panel1.TabIndex = 16
        '
        'lblAnaYazi2
        '
        Me.lblAnaYazi2.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.lblAnaYazi2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAnaYazi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblAnaYazi2.Location = New System.Drawing.Point(0, 280)
        Me.lblAnaYazi2.Name = "lblAnaYazi2"
        Me.lblAnaYazi2.Size = New System.Drawing.Size(464, 256)
        Me.lblAnaYazi2.TabIndex = 4
        Me.lblAnaYazi2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAnaYazi1
        '
        Me.lblAnaYazi1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.lblAnaYazi1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAnaYazi1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblAnaYazi1.Location = New System.Drawing.Point(0, 0)
        Me.lblAnaYazi1.Name = "lblAnaYazi1"
        Me.lblAnaYazi1.Size = New System.Drawing.Size(464, 272)
        Me.lblAnaYazi1.TabIndex = 3
        Me.lblAnaYazi1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOyunDevam
        '
        Me.btnOyunDevam.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btnOyunDevam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOyunDevam.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnOyunDevam.ForeColor = System.Drawing.Color.Black
        Me.btnOyunDevam.Location = New System.Drawing.Point(80, 248)
        Me.btnOyunDevam.Name = "btnOyunDevam"
        Me.btnOyunDevam.Size = New System.Drawing.Size(304, 48)
        Me.btnOyunDevam.TabIndex = 2
        Me.btnOyunDevam.Text = "Devam >>"
        Me.btnOyunDevam.Visible = False
        '
        'lblPuanlarYazi
        '
        Me.lblPuanlarYazi.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.lblPuanlarYazi.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuanlarYazi.Location = New System.Drawing.Point(16, 128)
        Me.lblPuanlarYazi.Name = "lblPuanlarYazi"
        Me.lblPuanlarYazi.Size = New System.Drawing.Size(232, 40)
        Me.lblPuanlarYazi.TabIndex = 1
        Me.lblPuanlarYazi.Text = "Topladığınız Puanlar :"
        Me.lblPuanlarYazi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPuanlarYazi.Visible = False
        '
        'lblSayanPuan
        '
        Me.lblSayanPuan.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.lblSayanPuan.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblSayanPuan.Location = New System.Drawing.Point(256, 128)
        Me.lblSayanPuan.Name = "lblSayanPuan"
        Me.lblSayanPuan.Size = New System.Drawing.Size(192, 40)
        Me.lblSayanPuan.TabIndex = 0
        Me.lblSayanPuan.Text = "10250"
        Me.lblSayanPuan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSayanPuan.Visible = False
        '
        'PictureBoxHak1
        '
        Me.PictureBoxHak1.Location = New System.Drawing.Point(48, 616)
        Me.PictureBoxHak1.Name = "PictureBoxHak1"
        Me.PictureBoxHak1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxHak1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxHak1.TabIndex = 17
        Me.PictureBoxHak1.TabStop = False
        '
        'PictureBoxHak5
        '
        Me.PictureBoxHak5.Location = New System.Drawing.Point(128, 616)
        Me.PictureBoxHak5.Name = "PictureBoxHak5"
        Me.PictureBoxHak5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxHak5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxHak5.TabIndex = 18
        Me.PictureBoxHak5.TabStop = False
        '
        'PictureBoxHak4
        '
        Me.PictureBoxHak4.Location = New System.Drawing.Point(108, 616)
        Me.PictureBoxHak4.Name = "PictureBoxHak4"
        Me.PictureBoxHak4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxHak4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxHak4.TabIndex = 19
        Me.PictureBoxHak4.TabStop = False
        '
        'PictureBoxHak3
        '
        Me.PictureBoxHak3.Location = New System.Drawing.Point(88, 616)
        Me.PictureBoxHak3.Name = "PictureBoxHak3"
        Me.PictureBoxHak3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxHak3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxHak3.TabIndex = 20
        Me.PictureBoxHak3.TabStop = False
        '
        'PictureBoxHak2
        '
        Me.PictureBoxHak2.Location = New System.Drawing.Point(68, 616)
        Me.PictureBoxHak2.Name = "PictureBoxHak2"
        Me.PictureBoxHak2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxHak2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxHak2.TabIndex = 21
        Me.PictureBoxHak2.TabStop = False
        '
        'PictureBoxTahripGucu10
        '
        Me.PictureBoxTahripGucu10.Location = New System.Drawing.Point(404, 640)
        Me.PictureBoxTahripGucu10.Name = "PictureBoxTahripGucu10"
        Me.PictureBoxTahripGucu10.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxTahripGucu10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTahripGucu10.TabIndex = 22
        Me.PictureBoxTahripGucu10.TabStop = False
        '
        'PictureBoxTahripGucu9
        '
        Me.PictureBoxTahripGucu9.Location = New System.Drawing.Point(384, 640)
        Me.PictureBoxTahripGucu9.Name = "PictureBoxTahripGucu9"
        Me.PictureBoxTahripGucu9.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxTahripGucu9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTahripGucu9.TabIndex = 23
        Me.PictureBoxTahripGucu9.TabStop = False
        '
        'PictureBoxTahripGucu8
        '
        Me.PictureBoxTahripGucu8.Location = New System.Drawing.Point(364, 640)
        Me.PictureBoxTahripGucu8.Name = "PictureBoxTahripGucu8"
        Me.PictureBoxTahripGucu8.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxTahripGucu8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTahripGucu8.TabIndex = 24
        Me.PictureBoxTahripGucu8.TabStop = False
        '
        'PictureBoxTahripGucu7
        '
        Me.PictureBoxTahripGucu7.Location = New System.Drawing.Point(344, 640)
        Me.PictureBoxTahripGucu7.Name = "PictureBoxTahripGucu7"
        Me.PictureBoxTahripGucu7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxTahripGucu7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTahripGucu7.TabIndex = 25
        Me.PictureBoxTahripGucu7.TabStop = False
        '
        'PictureBoxTahripGucu6
        '
        Me.PictureBoxTahripGucu6.Location = New System.Drawing.Point(324, 640)
        Me.PictureBoxTahripGucu6.Name = "PictureBoxTahripGucu6"
        Me.PictureBoxTahripGucu6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxTahripGucu6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTahripGucu6.TabIndex = 26
        Me.PictureBoxTahripGucu6.TabStop = False
        '
        'PictureBoxTahripGucu5
        '
        Me.PictureBoxTahripGucu5.Location = New System.Drawing.Point(304, 640)
        Me.PictureBoxTahripGucu5.Name = "PictureBoxTahripGucu5"
        Me.PictureBoxTahripGucu5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxTahripGucu5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTahripGucu5.TabIndex = 27
        Me.PictureBoxTahripGucu5.TabStop = False
        '
        'PictureBoxTahripGucu4
        '
        Me.PictureBoxTahripGucu4.Location = New System.Drawing.Point(284, 640)
        Me.PictureBoxTahripGucu4.Name = "PictureBoxTahripGucu4"
        Me.PictureBoxTahripGucu4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxTahripGucu4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTahripGucu4.TabIndex = 28
        Me.PictureBoxTahripGucu4.TabStop = False
        '
        'PictureBoxTahripGucu3
        '
        Me.PictureBoxTahripGucu3.Location = New System.Drawing.Point(264, 640)
        Me.PictureBoxTahripGucu3.Name = "PictureBoxTahripGucu3"
        Me.PictureBoxTahripGucu3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxTahripGucu3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTahripGucu3.TabIndex = 29
        Me.PictureBoxTahripGucu3.TabStop = False
        '
        'PictureBoxTahripGucu2
        '
        Me.PictureBoxTahripGucu2.Location = New System.Drawing.Point(244, 640)
        Me.PictureBoxTahripGucu2.Name = "PictureBoxTahripGucu2"
        Me.PictureBoxTahripGucu2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxTahripGucu2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTahripGucu2.TabIndex = 30
        Me.PictureBoxTahripGucu2.TabStop = False
        '
        'PictureBoxTahripGucu1
        '
        Me.PictureBoxTahripGucu1.Location = New System.Drawing.Point(224, 640)
        Me.PictureBoxTahripGucu1.Name = "PictureBoxTahripGucu1"
        Me.PictureBoxTahripGucu1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxTahripGucu1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxTahripGucu1.TabIndex = 31
        Me.PictureBoxTahripGucu1.TabStop = False
        '
        'PictureBoxLazerSayisi5
        '
        Me.PictureBoxLazerSayisi5.Location = New System.Drawing.Point(304, 616)
        Me.PictureBoxLazerSayisi5.Name = "PictureBoxLazerSayisi5"
        Me.PictureBoxLazerSayisi5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxLazerSayisi5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLazerSayisi5.TabIndex = 32
        Me.PictureBoxLazerSayisi5.TabStop = False
        '
        'PictureBoxLazerSayisi4
        '
        Me.PictureBoxLazerSayisi4.Location = New System.Drawing.Point(284, 616)
        Me.PictureBoxLazerSayisi4.Name = "PictureBoxLazerSayisi4"
        Me.PictureBoxLazerSayisi4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxLazerSayisi4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLazerSayisi4.TabIndex = 33
        Me.PictureBoxLazerSayisi4.TabStop = False
        '
        'PictureBoxLazerSayisi3
        '
        Me.PictureBoxLazerSayisi3.Location = New System.Drawing.Point(264, 616)
        Me.PictureBoxLazerSayisi3.Name = "PictureBoxLazerSayisi3"
        Me.PictureBoxLazerSayisi3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxLazerSayisi3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLazerSayisi3.TabIndex = 34
        Me.PictureBoxLazerSayisi3.TabStop = False
        '
        'PictureBoxLazerSayisi2
        '
        Me.PictureBoxLazerSayisi2.Location = New System.Drawing.Point(244, 616)
        Me.PictureBoxLazerSayisi2.Name = "PictureBoxLazerSayisi2"
        Me.PictureBoxLazerSayisi2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxLazerSayisi2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLazerSayisi2.TabIndex = 35
        Me.PictureBoxLazerSayisi2.TabStop = False
        '
        'PictureBoxLazerSayisi1
        '
        Me.PictureBoxLazerSayisi1.Location = New System.Drawing.Point(224, 616)
        Me.PictureBoxLazerSayisi1.Name = "PictureBoxLazerSayisi1"
        Me.PictureBoxLazerSayisi1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxLazerSayisi1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxLazerSayisi1.TabIndex = 36
        Me.PictureBoxLazerSayisi1.TabStop = False
        '
        'PictureBoxOzelSilah3
        '
        Me.PictureBoxOzelSilah3.Location = New System.Drawing.Point(448, 616)
        Me.PictureBoxOzelSilah3.Name = "PictureBoxOzelSilah3"
        Me.PictureBoxOzelSilah3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOzelSilah3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxOzelSilah3.TabIndex = 37
        Me.PictureBoxOzelSilah3.TabStop = False
        '
        'PictureBoxOzelSilah2
        '
        Me.PictureBoxOzelSilah2.Location = New System.Drawing.Point(428, 616)
        Me.PictureBoxOzelSilah2.Name = "PictureBoxOzelSilah2"
        Me.PictureBoxOzelSilah2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOzelSilah2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxOzelSilah2.TabIndex = 38
        Me.PictureBoxOzelSilah2.TabStop = False
        '
        'PictureBoxOzelSilah1
        '
        Me.PictureBoxOzelSilah1.Location = New System.Drawing.Point(408, 616)
        Me.PictureBoxOzelSilah1.Name = "PictureBoxOzelSilah1"
        Me.PictureBoxOzelSilah1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOzelSilah1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxOzelSilah1.TabIndex = 39
        Me.PictureBoxOzelSilah1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Location = New System.Drawing.Point(0, 599)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(500, 3)
        Me.Panel2.TabIndex = 40
        '
        'formUzay_Yolu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(500, 750)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PictureBoxLazerSayisi1)
        Me.Controls.Add(Me.PictureBoxTahripGucu1)
        Me.Controls.Add(Me.PictureBoxOzelSilah1)
        Me.Controls.Add(Me.PictureBoxOzelSilah2)
        Me.Controls.Add(Me.PictureBoxOzelSilah3)
        Me.Controls.Add(Me.PictureBoxLazerSayisi2)
        Me.Controls.Add(Me.PictureBoxLazerSayisi3)
        Me.Controls.Add(Me.PictureBoxLazerSayisi4)
        Me.Controls.Add(Me.PictureBoxLazerSayisi5)
        Me.Controls.Add(Me.PictureBoxTahripGucu2)
        Me.Controls.Add(Me.PictureBoxTahripGucu3)
        Me.Controls.Add(Me.PictureBoxTahripGucu4)
        Me.Controls.Add(Me.PictureBoxTahripGucu5)
        Me.Controls.Add(Me.PictureBoxTahripGucu6)
        Me.Controls.Add(Me.PictureBoxTahripGucu7)
        Me.Controls.Add(Me.PictureBoxTahripGucu8)
        Me.Controls.Add(Me.PictureBoxTahripGucu9)
        Me.Controls.Add(Me.PictureBoxTahripGucu10)
        Me.Controls.Add(Me.PictureBoxHak2)
        Me.Controls.Add(Me.PictureBoxHak3)
        Me.Controls.Add(Me.PictureBoxHak4)
        Me.Controls.Add(Me.PictureBoxHak5)
        Me.Controls.Add(Me.PictureBoxHak1)
        Me.Controls.Add(Me.OpenGLPenceresi)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ProgressBarCan)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ProgressBarLazer)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblPuan)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(508, 784)
        Me.Menu = Me.AnaMenu
        Me.MinimumSize = New System.Drawing.Size(508, 784)
        Me.Name = "formUzay_Yolu"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Uzay Yolu"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
