<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formOyunPuanlar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblPuan_isim1 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_isim2 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_isim3 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_isim4 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_isim5 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_isim8 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_isim9 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_isim6 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_isim7 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_puan1 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_isim10 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_puan9 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_puan10 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_puan8 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_puan7 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_puan6 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_puan5 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_puan4 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_puan3 As System.Windows.Forms.Label
    Friend WithEvents lblPuan_puan2 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formOyunPuanlar))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblPuan_puan2 = New System.Windows.Forms.Label
        Me.lblPuan_puan3 = New System.Windows.Forms.Label
        Me.lblPuan_puan4 = New System.Windows.Forms.Label
        Me.lblPuan_puan5 = New System.Windows.Forms.Label
        Me.lblPuan_puan6 = New System.Windows.Forms.Label
        Me.lblPuan_puan7 = New System.Windows.Forms.Label
        Me.lblPuan_puan8 = New System.Windows.Forms.Label
        Me.lblPuan_puan10 = New System.Windows.Forms.Label
        Me.lblPuan_puan9 = New System.Windows.Forms.Label
        Me.lblPuan_isim10 = New System.Windows.Forms.Label
        Me.lblPuan_puan1 = New System.Windows.Forms.Label
        Me.lblPuan_isim7 = New System.Windows.Forms.Label
        Me.lblPuan_isim6 = New System.Windows.Forms.Label
        Me.lblPuan_isim9 = New System.Windows.Forms.Label
        Me.lblPuan_isim8 = New System.Windows.Forms.Label
        Me.lblPuan_isim5 = New System.Windows.Forms.Label
        Me.lblPuan_isim4 = New System.Windows.Forms.Label
        Me.lblPuan_isim3 = New System.Windows.Forms.Label
        Me.lblPuan_isim2 = New System.Windows.Forms.Label
        Me.lblPuan_isim1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Blue
        Me.Panel1.Controls.Add(Me.lblPuan_puan2)
        Me.Panel1.Controls.Add(Me.lblPuan_puan3)
        Me.Panel1.Controls.Add(Me.lblPuan_puan4)
        Me.Panel1.Controls.Add(Me.lblPuan_puan5)
        Me.Panel1.Controls.Add(Me.lblPuan_puan6)
        Me.Panel1.Controls.Add(Me.lblPuan_puan7)
        Me.Panel1.Controls.Add(Me.lblPuan_puan8)
        Me.Panel1.Controls.Add(Me.lblPuan_puan10)
        Me.Panel1.Controls.Add(Me.lblPuan_puan9)
        Me.Panel1.Controls.Add(Me.lblPuan_isim10)
        Me.Panel1.Controls.Add(Me.lblPuan_puan1)
        Me.Panel1.Controls.Add(Me.lblPuan_isim7)
        Me.Panel1.Controls.Add(Me.lblPuan_isim6)
        Me.Panel1.Controls.Add(Me.lblPuan_isim9)
        Me.Panel1.Controls.Add(Me.lblPuan_isim8)
        Me.Panel1.Controls.Add(Me.lblPuan_isim5)
        Me.Panel1.Controls.Add(Me.lblPuan_isim4)
        Me.Panel1.Controls.Add(Me.lblPuan_isim3)
        Me.Panel1.Controls.Add(Me.lblPuan_isim2)
        Me.Panel1.Controls.Add(Me.lblPuan_isim1)
        Me.Panel1.Location = New System.Drawing.Point(2, 64)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(508, 524)
        Me.Panel1.TabIndex = 0
        '
        'lblPuan_puan2
        '
        Me.lblPuan_puan2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_puan2.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_puan2.Location = New System.Drawing.Point(256, 72)
        Me.lblPuan_puan2.Name = "lblPuan_puan2"
        Me.lblPuan_puan2.Size = New System.Drawing.Size(210, 32)
        Me.lblPuan_puan2.TabIndex = 21
        Me.lblPuan_puan2.Text = "Label1"
        Me.lblPuan_puan2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_puan3
        '
        Me.lblPuan_puan3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_puan3.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_puan3.Location = New System.Drawing.Point(256, 120)
        Me.lblPuan_puan3.Name = "lblPuan_puan3"
        Me.lblPuan_puan3.Size = New System.Drawing.Size(210, 32)
        Me.lblPuan_puan3.TabIndex = 20
        Me.lblPuan_puan3.Text = "Label1"
        Me.lblPuan_puan3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_puan4
        '
        Me.lblPuan_puan4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_puan4.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_puan4.Location = New System.Drawing.Point(256, 168)
        Me.lblPuan_puan4.Name = "lblPuan_puan4"
        Me.lblPuan_puan4.Size = New System.Drawing.Size(210, 32)
        Me.lblPuan_puan4.TabIndex = 19
        Me.lblPuan_puan4.Text = "Label1"
        Me.lblPuan_puan4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_puan5
        '
        Me.lblPuan_puan5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_puan5.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_puan5.Location = New System.Drawing.Point(256, 216)
        Me.lblPuan_puan5.Name = "lblPuan_puan5"
        Me.lblPuan_puan5.Size = New System.Drawing.Size(210, 32)
        Me.lblPuan_puan5.TabIndex = 18
        Me.lblPuan_puan5.Text = "Label1"
        Me.lblPuan_puan5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_puan6
        '
        Me.lblPuan_puan6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_puan6.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_puan6.Location = New System.Drawing.Point(256, 264)
        Me.lblPuan_puan6.Name = "lblPuan_puan6"
        Me.lblPuan_puan6.Size = New System.Drawing.Size(210, 32)
        Me.lblPuan_puan6.TabIndex = 17
        Me.lblPuan_puan6.Text = "Label1"
        Me.lblPuan_puan6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_puan7
        '
        Me.lblPuan_puan7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_puan7.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_puan7.Location = New System.Drawing.Point(256, 312)
        Me.lblPuan_puan7.Name = "lblPuan_puan7"
        Me.lblPuan_puan7.Size = New System.Drawing.Size(210, 32)
        Me.lblPuan_puan7.TabIndex = 16
        Me.lblPuan_puan7.Text = "Label1"
        Me.lblPuan_puan7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_puan8
        '
        Me.lblPuan_puan8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_puan8.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_puan8.Location = New System.Drawing.Point(256, 360)
        Me.lblPuan_puan8.Name = "lblPuan_puan8"
        Me.lblPuan_puan8.Size = New System.Drawing.Size(210, 32)
        Me.lblPuan_puan8.TabIndex = 15
        Me.lblPuan_puan8.Text = "Label1"
        Me.lblPuan_puan8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_puan10
        '
        Me.lblPuan_puan10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_puan10.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_puan10.Location = New System.Drawing.Point(256, 456)
        Me.lblPuan_puan10.Name = "lblPuan_puan10"
        Me.lblPuan_puan10.Size = New System.Drawing.Size(210, 32)
        Me.lblPuan_puan10.TabIndex = 14
        Me.lblPuan_puan10.Text = "Label1"
        Me.lblPuan_puan10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_puan9
        '
        Me.lblPuan_puan9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_puan9.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_puan9.Location = New System.Drawing.Point(256, 408)
        Me.lblPuan_puan9.Name = "lblPuan_puan9"
        Me.lblPuan_puan9.Size = New System.Drawing.Size(210, 32)
        Me.lblPuan_puan9.TabIndex = 13
        Me.lblPuan_puan9.Text = "Label1"
        Me.lblPuan_puan9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_isim10
        '
        Me.lblPuan_isim10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_isim10.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_isim10.Location = New System.Drawing.Point(8, 456)
        Me.lblPuan_isim10.Name = "lblPuan_isim10"
        Me.lblPuan_isim10.Size = New System.Drawing.Size(232, 32)
        Me.lblPuan_isim10.TabIndex = 12
        Me.lblPuan_isim10.Text = "Label1"
        Me.lblPuan_isim10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_puan1
        '
        Me.lblPuan_puan1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_puan1.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_puan1.Location = New System.Drawing.Point(256, 24)
        Me.lblPuan_puan1.Name = "lblPuan_puan1"
        Me.lblPuan_puan1.Size = New System.Drawing.Size(210, 32)
        Me.lblPuan_puan1.TabIndex = 11
        Me.lblPuan_puan1.Text = "Label1"
        Me.lblPuan_puan1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_isim7
        '
        Me.lblPuan_isim7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_isim7.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_isim7.Location = New System.Drawing.Point(8, 312)
        Me.lblPuan_isim7.Name = "lblPuan_isim7"
        Me.lblPuan_isim7.Size = New System.Drawing.Size(232, 32)
        Me.lblPuan_isim7.TabIndex = 9
        Me.lblPuan_isim7.Text = "Label1"
        Me.lblPuan_isim7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_isim6
        '
        Me.lblPuan_isim6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_isim6.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_isim6.Location = New System.Drawing.Point(8, 264)
        Me.lblPuan_isim6.Name = "lblPuan_isim6"
        Me.lblPuan_isim6.Size = New System.Drawing.Size(232, 32)
        Me.lblPuan_isim6.TabIndex = 8
        Me.lblPuan_isim6.Text = "Label1"
        Me.lblPuan_isim6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_isim9
        '
        Me.lblPuan_isim9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_isim9.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_isim9.Location = New System.Drawing.Point(8, 408)
        Me.lblPuan_isim9.Name = "lblPuan_isim9"
        Me.lblPuan_isim9.Size = New System.Drawing.Size(232, 32)
        Me.lblPuan_isim9.TabIndex = 7
        Me.lblPuan_isim9.Text = "Label1"
        Me.lblPuan_isim9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_isim8
        '
        Me.lblPuan_isim8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_isim8.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_isim8.Location = New System.Drawing.Point(8, 360)
        Me.lblPuan_isim8.Name = "lblPuan_isim8"
        Me.lblPuan_isim8.Size = New System.Drawing.Size(232, 32)
        Me.lblPuan_isim8.TabIndex = 6
        Me.lblPuan_isim8.Text = "Label1"
        Me.lblPuan_isim8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_isim5
        '
        Me.lblPuan_isim5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_isim5.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_isim5.Location = New System.Drawing.Point(8, 216)
        Me.lblPuan_isim5.Name = "lblPuan_isim5"
        Me.lblPuan_isim5.Size = New System.Drawing.Size(232, 32)
        Me.lblPuan_isim5.TabIndex = 5
        Me.lblPuan_isim5.Text = "Label1"
        Me.lblPuan_isim5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_isim4
        '
        Me.lblPuan_isim4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_isim4.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_isim4.Location = New System.Drawing.Point(8, 168)
        Me.lblPuan_isim4.Name = "lblPuan_isim4"
        Me.lblPuan_isim4.Size = New System.Drawing.Size(232, 32)
        Me.lblPuan_isim4.TabIndex = 4
        Me.lblPuan_isim4.Text = "Label1"
        Me.lblPuan_isim4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_isim3
        '
        Me.lblPuan_isim3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_isim3.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_isim3.Location = New System.Drawing.Point(8, 120)
        Me.lblPuan_isim3.Name = "lblPuan_isim3"
        Me.lblPuan_isim3.Size = New System.Drawing.Size(232, 32)
        Me.lblPuan_isim3.TabIndex = 3
        Me.lblPuan_isim3.Text = "Label1"
        Me.lblPuan_isim3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_isim2
        '
        Me.lblPuan_isim2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_isim2.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_isim2.Location = New System.Drawing.Point(8, 72)
        Me.lblPuan_isim2.Name = "lblPuan_isim2"
        Me.lblPuan_isim2.Size = New System.Drawing.Size(232, 32)
        Me.lblPuan_isim2.TabIndex = 2
        Me.lblPuan_isim2.Text = "Label1"
        Me.lblPuan_isim2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPuan_isim1
        '
        Me.lblPuan_isim1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan_isim1.ForeColor = System.Drawing.Color.Yellow
        Me.lblPuan_isim1.Location = New System.Drawing.Point(8, 24)
        Me.lblPuan_isim1.Name = "lblPuan_isim1"
        Me.lblPuan_isim1.Size = New System.Drawing.Size(232, 32)
        Me.lblPuan_isim1.TabIndex = 1
        Me.lblPuan_isim1.Text = "Label1"
        Me.lblPuan_isim1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(424, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "En yüksek 10 puan aşağıda listelenmiştir."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'formOyunPuanlar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(512, 590)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(520, 624)
        Me.MinimumSize = New System.Drawing.Size(520, 624)
        Me.Name = "formOyunPuanlar"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "En yüksek 10 puan"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
