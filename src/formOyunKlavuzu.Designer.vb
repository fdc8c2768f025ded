<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formOyunKlavuzu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents lblKisayollar1 As System.Windows.Forms.Label
    Friend WithEvents lblKisayollar2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formOyunKlavuzu))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.lblKisayollar1 = New System.Windows.Forms.Label
        Me.lblKisayollar2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(40, 112)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(40, 544)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(40, 400)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(304, 112)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(40, 328)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(304, 400)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 5
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(304, 184)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 6
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(304, 328)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 7
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(40, 256)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 8
        Me.PictureBox9.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(304, 472)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 10
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(304, 256)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 11
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(40, 472)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 12
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(40, 184)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 13
        Me.PictureBox14.TabStop = False
        '
        'lblKisayollar1
        '
        Me.lblKisayollar1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblKisayollar1.Location = New System.Drawing.Point(48, 16)
        Me.lblKisayollar1.Name = "lblKisayollar1"
        Me.lblKisayollar1.Size = New System.Drawing.Size(240, 80)
        Me.lblKisayollar1.TabIndex = 14
        Me.lblKisayollar1.Text = "Label1"
        '
        'lblKisayollar2
        '
        Me.lblKisayollar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblKisayollar2.Location = New System.Drawing.Point(296, 16)
        Me.lblKisayollar2.Name = "lblKisayollar2"
        Me.lblKisayollar2.Size = New System.Drawing.Size(240, 64)
        Me.lblKisayollar2.TabIndex = 15
        Me.lblKisayollar2.Text = "Label1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(120, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 56)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Ana gemi. Korumayı unutmayın!"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(120, 198)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 42)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Aptal düşman gemisi. Hareket kaabiliyeti bile bulunmamakta."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(120, 256)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 52)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Güçlü duvarlar. 4 defa ateş etmekle yok edebilirsiniz. Uzayda karşılaşacağınız ya" & _
            "pılarda genelde bu kullanılır."
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(120, 338)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 54)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Zayıf duvarlar. Basit engellerdir. Aşmanız çok zor olmayacak."
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(120, 416)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 48)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Yeni bir hak daha kazanırsınız. Bu haklar en çok 5 olabilir."
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(120, 488)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 48)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Fazladan bir tane daha lazer silahına kavuşursunuz. En çok 5 tane olabilir."
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(120, 548)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 52)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Özel silah hediyesi. Bu silah zor durumlarda haritadaki tüm nesnelerin %95'ini te" & _
            "mizlemek amacıyla kullanılır."
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(384, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(176, 56)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Zeki düşman gemisi. Gelişmiş yol bulma ve iletişim kaabiliyetleri bulunmakta. Kar" & _
            "şınıza çıktığında size acımayacaktır."
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(384, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(176, 56)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Tahrip gücü yüksek bir bomba. Küçük bir alan da olsa çevresine zarar verebilmekte" & _
            "dir. Engelleri aşmakta kullanabilirsiniz."
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(384, 264)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 56)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Duvarların tahrip edilmiş zayıflatılmış halleri bu şekilde görünecektir."
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(384, 336)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(176, 64)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Savunma kaleleri. 4 farklı yöne ve farklı sıklıklarla ateş edebilen bu savunma ya" & _
            "pıları sizi engellemek yada başka nesneleri korumak amacıyla karşınıza çıkacakla" & _
            "r."
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(384, 424)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(176, 40)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Tahrip olmuş geminizi 25 birim tamir eder."
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(384, 488)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(176, 48)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Lazer silahlarının tahrip gücünü artırır. En çok 5 birim olabilir."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lblKisayollar1)
        Me.Panel1.Controls.Add(Me.lblKisayollar2)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 96)
        Me.Panel1.TabIndex = 29
        '
        'formOyunKlavuzu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(568, 622)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(576, 656)
        Me.MinimumSize = New System.Drawing.Size(576, 656)
        Me.Name = "formOyunKlavuzu"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Oyun Klavuzu"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
