' Sets up a game form and holds the helpers that change its shared game state. At load it loads 74
' OpenGL textures, checks that the six level maps exist and loads the bonus icon images. The other
' helpers do four jobs: removing items from the byte arrays of ships, helpers, bullets and
' explosions; adding a bullet fired by a turret; applying a pickup; and handling a collision. The
' removal and firing helpers read or change the class-wide fields i, j, k and m, so they only make
' sense when called from loops that use those fields. A collision with no lives left stops the
' timer and calls skor_ekle, which keeps a table of at most ten scores in puanlar.xml.
Option Strict Off
Option Explicit On 
Imports System.IO
Imports CsGL.OpenGL
Partial Public Class formUzay_Yolu
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared loop fields. Callers set i (grid row), j (grid column) and m (direction) before
    ''' calling kale_ates_et. The removal helpers use k as their own counter and step i back.
    ''' skor_ekle reuses i and j, so a caller's values are lost after that call.
    ''' </summary>
    Public i, j, k, m As Integer
    ''' <summary>
    ''' Each array stores one item per column and one property per row, because ReDim Preserve can
    ''' only resize the last dimension. Here row 0 is x, row 1 is y and row 2 is the direction. The
    ''' values must fit in a Byte (0 to 255).
    ''' </summary>
    Public mermiler(,) As Byte
    Public zeki_gemi(,) As Byte
    Public yapay_zeka_yardim(,) As Byte
    Public patlama(,) As Byte
    ''' <summary>
    ''' Written into harita_kirmizi on every collision in nesneye_çarpmak.
    ''' </summary>
    Public Const harita_kirmizilik_suresi As Integer = 12
    ''' <summary>
    ''' Set to True by skor_ekle when a name is too long, so the name prompt repeats.
    ''' </summary>
    Public boolsonuc As Boolean
#Region "Windows Form Tasarımcısı tarafından oluşturuldu"
	Friend WithEvents MenuDuraklatDevam As MenuItem
	Friend WithEvents MenuOyunuKaydet As MenuItem
	Friend WithEvents Timer1 As Timer
	Friend WithEvents ProgressBarCan As ProgressBar
	Friend WithEvents lblAnaYazi1 As Label
	Friend WithEvents lblAnaYazi2 As Label
	Friend WithEvents PictureBoxHak1 As PictureBox
	Friend WithEvents PictureBoxHak5 As PictureBox
	Friend WithEvents PictureBoxHak4 As PictureBox
	Friend WithEvents PictureBoxHak3 As PictureBox
	Friend WithEvents PictureBoxHak2 As PictureBox
	Friend WithEvents PictureBoxTahripGucu10 As PictureBox
	Friend WithEvents PictureBoxTahripGucu9 As PictureBox
	Friend WithEvents PictureBoxTahripGucu8 As PictureBox
	Friend WithEvents PictureBoxTahripGucu7 As PictureBox
	Friend WithEvents PictureBoxTahripGucu6 As PictureBox
	Friend WithEvents PictureBoxTahripGucu5 As PictureBox
	Friend WithEvents PictureBoxTahripGucu4 As PictureBox
	Friend WithEvents PictureBoxTahripGucu3 As PictureBox
	Friend WithEvents PictureBoxTahripGucu2 As PictureBox
	Friend WithEvents PictureBoxTahripGucu1 As PictureBox
	Friend WithEvents PictureBoxLazerSayisi5 As PictureBox
	Friend WithEvents PictureBoxLazerSayisi4 As PictureBox
	Friend WithEvents PictureBoxLazerSayisi3 As PictureBox
	Friend WithEvents PictureBoxLazerSayisi2 As PictureBox
	Friend WithEvents PictureBoxLazerSayisi1 As PictureBox
	Friend WithEvents PictureBoxOzelSilah3 As PictureBox
	Friend WithEvents PictureBoxOzelSilah2 As PictureBox
	Friend WithEvents PictureBoxOzelSilah1 As PictureBox
#End Region
    Private Sub Uzay_Yolu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblAnaYazi1.Text = "Uzay Yolu oyununa hoşgeldiniz." & vbCrLf & vbCrLf & "Başlamak için F2'yi yada menüyü kullanabilirsiniz"
        lblAnaYazi2.Text = "Oyun hakkında daha ayrıntılı bilgi için Yardım menüsünü kullanabilirsiniz."
        Dim Failed As Boolean = False
        ' No game runs yet, so closing on a missing file below does not ask the exit question.
        MenuDuraklatDevam.Enabled = False
        MenuOyunuKaydet.Enabled = False
        'Rectangle oluşturma
        Dim rect As New Rectangle(0, 0, 64, 64)
        'Kaplamalar oluşturuluyor...
        GL.glGenTextures(74, kaplama)
        '*******************************DEPOLAMĞa girme (gömme)*******************************
        For i = 0 To 73
            ' The first missing file or wrongly sized image stops the loop and sets Failed, so any
            ' texture after it is left without image data.
            If System.IO.File.Exists("data/" & kaplama_isimler(i)) = True Then
                Dim textureimage As New Bitmap("data/" & kaplama_isimler(i))
                ' Only 64x64 images are accepted, matching rect. Each row is then 64*3 = 192
                ' bytes, a multiple of 4, which fits OpenGL's default row alignment.
                If textureimage.Width = 64 And textureimage.Height = 64 Then
                    ' Rotate180FlipX is a vertical flip. Bitmap rows start at the top, but OpenGL
                    ' texture rows start at the bottom.
                    textureimage.RotateFlip(RotateFlipType.Rotate180FlipX)
                    ' Locking as 24bpp RGB gives pixels in blue, green, red byte order, which is
                    ' why the upload below uses GL_BGR_EXT.
                    Dim bmpData As System.Drawing.Imaging.BitmapData = textureimage.LockBits(rect, System.Drawing.Imaging.ImageLockMode.ReadOnly, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
                    GL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(i))
                    '*********Ayarlar yapılıyor***********
                    GL.glTexParameteri(GL.GL_TEXTURE_2D, GL.GL_TEXTURE_MIN_FILTER, GL.GL_LINEAR)
                    GL.glTexParameteri(GL.GL_TEXTURE_2D, GL.GL_TEXTURE_MAG_FILTER, GL.GL_LINEAR)
                    GL.glTexImage2D(GL.GL_TEXTURE_2D, 0, GL.GL_RGB8, textureimage.Width, textureimage.Height, 0, GL.GL_BGR_EXT, GL.GL_UNSIGNED_BYTE, bmpData.Scan0)
                    textureimage.UnlockBits(bmpData)
                Else
                    MessageBox.Show("Resim boyutları uyuşmuyor" + vbCrLf + "Uygulamadan Çıkılıyor !!!")
                    Failed = True
                    textureimage.Dispose()
                    Exit For
                End If
                textureimage.Dispose()
            Else
                MessageBox.Show("data/" + kaplama_isimler(i) + " dosyası bulunamadı!")
                Failed = True
                Exit For
            End If
        Next
        ' Close does not return from this method, so the map check and the image loading below
        ' still run after a failure.
        If Failed = True Then
            Me.Close()
        End If
        For i = 0 To 5
            ' Six level maps are expected, map/1.hrt to map/6.hrt. These and the textures are
            ' looked up relative to the working folder, while the bonus icons below are looked up
            ' next to the executable where its path has backslashes (Windows), else in the working
            ' folder.
            If System.IO.File.Exists("map/" & i + 1 & ".hrt") = False Then
                MessageBox.Show("map/" & i + 1 & ".hrt harita dosyası bulunamadı!")
                Failed = True
                Exit For
            End If
        Next
        If Failed = True Then
            Me.Close()
        End If
        Dim yol As String
        yol = System.Reflection.Assembly.GetExecutingAssembly.Location
        ' Keeps the folder with its trailing backslash, so "...\x.exe" becomes "...\" and file
        ' names can be appended directly. A path without a backslash (Mono) gives "", the working
        ' folder.
        yol = Mid(yol, 1, InStrRev(yol, "\"))
        ' Index n holds the box for the (n+1)th life, laser count, power level or special weapon.
        ' The array sizes 5, 5, 10 and 3 equal the caps that hediye_al enforces.
        ResimHak(0) = PictureBoxHak1
        ResimHak(1) = PictureBoxHak2
        ResimHak(2) = PictureBoxHak3
        ResimHak(3) = PictureBoxHak4
        ResimHak(4) = PictureBoxHak5
        ResimLazerSayisi(0) = PictureBoxLazerSayisi1
        ResimLazerSayisi(1) = PictureBoxLazerSayisi2
        ResimLazerSayisi(2) = PictureBoxLazerSayisi3
        ResimLazerSayisi(3) = PictureBoxLazerSayisi4
        ResimLazerSayisi(4) = PictureBoxLazerSayisi5
        ResimTahripGucu(0) = PictureBoxTahripGucu1
        ResimTahripGucu(1) = PictureBoxTahripGucu2
        ResimTahripGucu(2) = PictureBoxTahripGucu3
        ResimTahripGucu(3) = PictureBoxTahripGucu4
        ResimTahripGucu(4) = PictureBoxTahripGucu5
        ResimTahripGucu(5) = PictureBoxTahripGucu6
        ResimTahripGucu(6) = PictureBoxTahripGucu7
        ResimTahripGucu(7) = PictureBoxTahripGucu8
        ResimTahripGucu(8) = PictureBoxTahripGucu9
        ResimTahripGucu(9) = PictureBoxTahripGucu10
        ResimOzelSilah(0) = PictureBoxOzelSilah1
        ResimOzelSilah(1) = PictureBoxOzelSilah2
        ResimOzelSilah(2) = PictureBoxOzelSilah3
        ' Each bonus has a normal icon and an effect icon; the effect icon's file name ends in
        ' "-". Any missing file shows an error and calls Application.Exit.
        If System.IO.File.Exists(yol & "data/hediyeler-can.bmp") = True Then
            ResimHakNormal = Image.FromFile(yol & "data/hediyeler-can.bmp")
        Else
            MessageBox.Show(yol & "data/hediyeler-can.bmp dosyası bulunamadı", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End If
        If System.IO.File.Exists(yol & "data/hediyeler-can-.bmp") = True Then
            ResimHakEfektli = Image.FromFile(yol & "data/hediyeler-can-.bmp")
        Else
            MessageBox.Show(yol & "data/hediyeler-can-.bmp dosyası bulunamadı", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End If
        If System.IO.File.Exists(yol & "data/hediyeler-lazer.bmp") = True Then
            ResimLazerSayisiNormal = Image.FromFile(yol & "data/hediyeler-lazer.bmp")
        Else
            MessageBox.Show(yol & "data/hediyeler-lazer.bmp dosyası bulunamadı", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End If
        If System.IO.File.Exists(yol & "data/hediyeler-lazer-.bmp") = True Then
            ResimLazerSayisiEfektli = Image.FromFile(yol & "data/hediyeler-lazer-.bmp")
        Else
            MessageBox.Show(yol & "data/hediyeler-lazer-.bmp dosyası bulunamadı", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End If
        If System.IO.File.Exists(yol & "data/hediyeler-lazer-guc.bmp") = True Then
            ResimTahripGucuNormal = Image.FromFile(yol & "data/hediyeler-lazer-guc.bmp")
        Else
            MessageBox.Show(yol & "data/hediyeler-lazer-guc.bmp dosyası bulunamadı", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End If
        If System.IO.File.Exists(yol & "data/hediyeler-lazer-guc-.bmp") = True Then
            ResimTahripGucuEfektli = Image.FromFile(yol & "data/hediyeler-lazer-guc-.bmp")
        Else
            MessageBox.Show(yol & "data/hediyeler-lazer-guc-.bmp dosyası bulunamadı", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End If
        If System.IO.File.Exists(yol & "data/hediyeler-silah.bmp") = True Then
            ResimOzelSilahNormal = Image.FromFile(yol & "data/hediyeler-silah.bmp")
        Else
            MessageBox.Show(yol & "data/hediyeler-silah.bmp dosyası bulunamadı", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End If
        If System.IO.File.Exists(yol & "data/hediyeler-silah-.bmp") = True Then
            ResimOzelSilahEfektli = Image.FromFile(yol & "data/hediyeler-silah-.bmp")
        Else
            MessageBox.Show(yol & "data/hediyeler-silah-.bmp dosyası bulunamadı", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Closes the gap by shifting later columns one place left, then shrinks the array. Example:
    ''' with 4 ships, removing 1 copies 2 to 1 and 3 to 2, and the count becomes 3. With one ship
    ''' left the copy loop does not run and the array ends with no columns.
    ''' </summary>
    Private Sub zeki_gemi_sil(ByVal sayac As Short)
        For k = sayac To zekigemi_sayac - 2
            zeki_gemi(0, k) = zeki_gemi(0, k + 1)
            zeki_gemi(1, k) = zeki_gemi(1, k + 1)
        Next
        zekigemi_sayac = zekigemi_sayac - 1
        ReDim Preserve zeki_gemi(1, zekigemi_sayac - 1)
        ' Callers loop with the shared field i. Stepping it back makes their next pass look at the
        ' item that has just moved into the removed slot, so removing index 0 leaves it at -1.
        i = i - 1
    End Sub
    ''' <summary>
    ''' Same removal as zeki_gemi_sil, applied to the two-row helper array and its counter.
    ''' </summary>
    Private Sub yapay_zeka_yardim_sil(ByVal sayac As Short)
        For k = sayac To yapayzekayardim_sayac - 2
            yapay_zeka_yardim(0, k) = yapay_zeka_yardim(0, k + 1)
            yapay_zeka_yardim(1, k) = yapay_zeka_yardim(1, k + 1)
        Next
        yapayzekayardim_sayac = yapayzekayardim_sayac - 1
        ReDim Preserve yapay_zeka_yardim(1, yapayzekayardim_sayac - 1)
        i = i - 1
    End Sub
    ''' <summary>
    ''' Same removal for bullets; all three rows (x, y, direction) are shifted together.
    ''' </summary>
    Private Sub mermi_sil(ByVal sayac As Short)
        For k = sayac To mermisayac - 2
            mermiler(0, k) = mermiler(0, k + 1)
            mermiler(1, k) = mermiler(1, k + 1)
            mermiler(2, k) = mermiler(2, k + 1)
        Next
        mermisayac = mermisayac - 1
        ReDim Preserve mermiler(2, mermisayac - 1)
        i = i - 1
    End Sub
    ''' <summary>
    ''' Same removal for explosions, again with three rows per item.
    ''' </summary>
    Private Sub patlama_sil(ByVal sayac As Short)
        For k = sayac To patlama_sayac - 2
            patlama(0, k) = patlama(0, k + 1)
            patlama(1, k) = patlama(1, k + 1)
            patlama(2, k) = patlama(2, k + 1)
        Next
        patlama_sayac = patlama_sayac - 1
        ReDim Preserve patlama(2, patlama_sayac - 1)
        i = i - 1
    End Sub
    ''' <summary>
    ''' Adds one bullet for the turret at grid cell (i, j) facing m, 10 pixels per cell, moved
    ''' vertically by alt_base - mod2. The array grows first, and the slot is dropped again if the
    ''' shot is refused. Example with alt_base - mod2 = 0, i = 3, j = 5: m = 1 gives (65, 26), and m
    ''' = 0 gives (55, 35).
    ''' </summary>
    Private Sub kale_ates_et()
        mermisayac = mermisayac + 1
        ReDim Preserve mermiler(2, mermisayac - 1)
        If m = 0 Then
            If i >= 19 Then
                mermisayac = mermisayac - 1
                ReDim Preserve mermiler(2, mermisayac - 1)
                Exit Sub
            Else
                mermiler(0, mermisayac - 1) = ((j + 2) * 10) - 15
                mermiler(1, mermisayac - 1) = (i * 10) + alt_base - mod2 + 5
            End If
        ElseIf m = 1 Then
            mermiler(0, mermisayac - 1) = (j * 10) + 15
            mermiler(1, mermisayac - 1) = (i * 10) + alt_base - mod2 - 4
        ElseIf m = 2 Then
            ' Refuses an upward shot whose y would be negative, since a negative value cannot be
            ' stored in the Byte array.
            If i * 10 + alt_base - mod2 - 14 < 0 Then
                mermisayac = mermisayac - 1
                ReDim Preserve mermiler(2, mermisayac - 1)
                Exit Sub
            Else
                mermiler(0, mermisayac - 1) = ((j + 2) * 10) - 14
                mermiler(1, mermisayac - 1) = (i * 10) + alt_base - mod2 - 14
            End If
        Else
            mermiler(0, mermisayac - 1) = (j * 10) - 5
            mermiler(1, mermisayac - 1) = (i * 10) + alt_base - mod2 - 5
        End If
        ' Row 2 keeps the direction, so code that moves bullets can tell which way each one
        ' travels.
        mermiler(2, mermisayac - 1) = m
    End Sub
    ''' <summary>
    ''' hediye_no 0 means nothing was collected. Any other value earns 100 points, even when the
    ''' stat is already at its cap, and hediye_no is then cleared so the pickup is applied only
    ''' once.
    ''' </summary>
    Private Sub hediye_al()
        If hediye_no = 0 Then
            Exit Sub
        Else
            puan += 100
            If hediye_no = 1 Then
                ' Each stat grows by its step unless it already equals its cap: health 100 (step
                ' 25), lives 5, fire power 10, laser count 5, special weapon 3.
                If can <> 100 Then can += 25
            ElseIf hediye_no = 2 Then
                If hak <> 5 Then hak += 1
            ElseIf hediye_no = 3 Then
                If atesgucu <> 10 Then atesgucu += 1
            ElseIf hediye_no = 4 Then
                If atessayisi <> 5 Then atessayisi += 1
            ElseIf hediye_no = 5 Then
                If ozel_silah <> 3 Then ozel_silah += 1
            End If
            hediye_no = 0
        End If
    End Sub
    '-------------Nesne'lerle uzay gemisinin çarpışması--------------
    Public Function nesneye_çarpmak() As Boolean
        harita_kirmizi = harita_kirmizilik_suresi
        If puan > 1000 Then
            puan -= 1000
        Else
            puan = 0
        End If
        If hak <> 0 Then
            hak -= 1
            Return False
        Else
            can = 0
            ProgressBarCan.Value = 0
            MenuDuraklatDevam.Enabled = False
            MenuOyunuKaydet.Enabled = False
            ' The timer is stopped before the message box is shown. A Windows Forms timer keeps
            ' firing while a modal dialog runs, so this keeps game ticks from running behind the
            ' box.
            Timer1.Enabled = False
            MessageBox.Show("Bölümde tüm haklarınızı bitirdiniz. Oyun bitti!")
            skor_ekle()
            Return True
        End If
    End Function
    ''' <summary>
    ''' A score of 0 is never recorded. Names over 19 characters are asked for again. An empty
    ''' answer, which is also what InputBox returns on Cancel, is stored as "Belirtilmedi".
    ''' </summary>
    Public Sub skor_ekle()
        If puan = 0 Then
            Exit Sub
        Else
            boolsonuc = False
            Dim isim As String
            Do
                isim = InputBox("Lütfen oyuncu ismini giriniz." & vbCrLf & vbCrLf & "Daha sonra isminiz ve puanınız en iyiler bölümüne eklenecektir.", "Puanları Giriniz")
                If Len(isim) > 19 Then
                    MessageBox.Show("Lütfen çok uzun bir isim girmeyiniz!" & vbCrLf & "İsimler en çok 19 karakter olabilmektedir!", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    boolsonuc = True
                ElseIf Len(isim) = 0 Then
                    isim = "Belirtilmedi"
                    GoTo sonraaaa
                Else
                    boolsonuc = False
                End If
            Loop Until boolsonuc = False
' The score file sits in the same folder as the executable, using the same folder logic as the
' load step.
sonraaaa:   Dim yol As String
            yol = System.Reflection.Assembly.GetExecutingAssembly.Location
            yol = Mid(yol, 1, InStrRev(yol, "\"))
            yol &= "puanlar.xml"
            ' On the first score, the file is written by hand with one entry and the name escaped
            ' for XML; the score table form is not shown in this case.
            If IO.File.Exists(yol) = False Then
                Dim yaz As New StreamWriter(File.Open(yol, FileMode.Create))
                yaz.WriteLine("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " standalone=" & Chr(34) & "yes" & Chr(34) & "?>")
                yaz.WriteLine("<Puanlar>")
                yaz.WriteLine("  <Kayıt>")
                yaz.WriteLine("    <isim>" & System.Security.SecurityElement.Escape(isim) & "</isim>")
                yaz.WriteLine("    <puan>" & puan & "</puan>")
                yaz.WriteLine("  </Kayıt>")
                yaz.WriteLine("</Puanlar>")
                yaz.Flush()
                yaz.Close()
            Else
                Dim puanlar(1, 10) As String, sayac As Byte
                Dim DataSet As New DataSet
                ' ReadXml infers one table of Kayıt rows whose isim and puan columns are read as
                ' text.
                DataSet.ReadXml(yol)
                sayac = DataSet.Tables(0).Rows.Count
                ' These loops use the shared fields i and j as counters.
                For i = 0 To sayac - 1
                    puanlar(0, i) = DataSet.Tables(0).Rows(i).Item("isim")
                    puanlar(1, i) = DataSet.Tables(0).Rows(i).Item("puan")
                Next i
                ' Inserts the new score above the first entry it strictly beats and shifts the
                ' rest down. Example: with 500, 300, 100 and a new score of 400, slot 1 is beaten,
                ' so 300 and 100 move down and the list becomes 500, 400, 300, 100. When the list
                ' is full, the old tenth entry is pushed out.
                For i = 0 To sayac - 1
                    If puan > puanlar(1, i) Then
                        For j = 9 To i + 1 Step -1
                            puanlar(0, j) = puanlar(0, j - 1)
                            puanlar(1, j) = puanlar(1, j - 1)
                        Next
                        puanlar(0, i) = isim
                        puanlar(1, i) = puan
                        If sayac <> 10 Then
                            sayac += 1
                        End If
                        GoTo sonaraz
                    ElseIf sayac <> 10 And i = sayac - 1 Then
                        puanlar(0, i + 1) = isim
                        puanlar(1, i + 1) = puan
                        sayac += 1
                        GoTo sonaraz
                    End If
                Next i
' Rebuilds the file with the same element names as the hand-written version (Puanlar, Kayıt, isim,
' puan), so a later ReadXml sees the same shape. The score table form is then shown as a dialog.
sonaraz:        'burası isimleri ayarlamak içindir.
                'ad alanındaki unsurların değerlerini ayarlıyoruz
                Dim oDataSet As New DataSet
                Dim oDataTable As New DataTable
                Dim oDataRow As DataRow
                oDataSet.DataSetName = "Puanlar"
                oDataTable.TableName = "Kayıt"
                oDataTable.Columns.Add(New DataColumn("isim", GetType(System.String)))
                oDataTable.Columns.Add(New DataColumn("puan", GetType(System.String)))
                oDataSet.Tables.Add(oDataTable)
                For i = 0 To sayac - 1
                    oDataRow = oDataSet.Tables(0).NewRow
                    oDataRow(0) = puanlar(0, i)
                    oDataRow(1) = puanlar(1, i)
                    oDataSet.Tables(0).Rows.Add(oDataRow)
                Next i
                oDataSet.WriteXml(yol)
                Dim sonuc As New formOyunPuanlar
                sonuc.ShowDialog()
            End If
        End If
    End Sub
End Class
