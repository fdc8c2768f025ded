' Menu and form event handlers for the main game window: starting, pausing, saving, loading and
' advancing levels, plus the help, score and about dialogs. Timer1.Enabled serves as the "game
' running" flag, and boolsonuc holds its previous value while a modal dialog is open so the game
' resumes only if it was running. Starting a level resets the shared game fields, reads a 400×20
' byte map from map/N.hrt next to the executable, enables 2D textures and then starts the timer.
' The save and load handlers must write and read the same fields, in the same order and with the
' same sizes, or every later value in the file shifts.
Imports CsGL.OpenGL
Imports System.IO
Imports System.Reflection

Partial Public Class formUzay_Yolu
    Inherits System.Windows.Forms.Form

#Region "Kontroller:"
#End Region

#Region "Değişken/Dizi Tanımlamaları"
#Region "Sayısal Değerler:"
#End Region
#Region "Diziler:"
#End Region
#Region "Boole ifadeler:"
#End Region
#End Region

#Region "Değişkenler (Form Aktarımları):"

#End Region

#Region "Ana Form (OpenGL Form) Menü İşlemleri:"
    Private Sub MenuCikis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCikis.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A game counts as in progress when the timer runs or saving is enabled. In that case the
    ''' player must confirm before everything is reset and level 1 is loaded.
    ''' </summary>
    Private Sub MenuYeniOyun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuYeniOyun.Click
        'Formlarımızı oyuna göre şekillendirelim:
        lblAnaYazi1.Hide()
        lblAnaYazi2.Hide()
        Panel1.BackColor = Color.Silver
        btnOyunDevam.Show()
        lblSayanPuan.Show()
        lblPuanlarYazi.Show()
        OpenGLPenceresi.Show()


        ' boolsonuc is captured before the timer is stopped, so a "No" answer can put the game
        ' back exactly as it was.
        If Timer1.Enabled = True Or MenuOyunuKaydet.Enabled = True Then
            boolsonuc = Timer1.Enabled
            Timer1.Enabled = False
            'Eğer Timer1 veya MenuOyunKaydet aktifse:
            If MessageBox.Show("Bu oyunu kaydetmeden çıkmak istediğinize emin misiniz?", "Yeni Oyun?", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then

                ' Answering No restarts the timer only if the game was running before.
                Timer1.Enabled = boolsonuc
                Exit Sub

            Else
                'Önemli değerleri sıfırla:
                base = 0
                alt_base = 0
                mod2 = 0
                ' ReDim with -1 as the upper bound leaves zero entries in that dimension. Each
                ' array is cleared together with its counter, because the save and load loops
                ' trust the counter as the entry count.
                ReDim mermiler(2, -1)
                mermisayac = 0
                ReDim zeki_gemi(1, -1)
                zekigemi_sayac = 0
                ReDim yapay_zeka_yardim(1, -1)
                yapayzekayardim_sayac = 0
                ReDim patlama(2, -1)
                patlama_sayac = 0
                atesgucu = 1
                atessayisi = 1
                lazer_sicaklik = 0
                hak = 3
                can = 100
                puan = 0
                harita_kirmizi = 0
                mod_ates = 0
                suregecti = True
                ucak_x = 100
                ucak_kuyruk = 0
                ozel_silah = 1
                ozel_silah_koordinat = 0
                Keyboard.tus_sag = False
                Keyboard.tus_sol = False
                Keyboard.tus_ates = False
                Keyboard.tus_ozel = False
            End If
        Else
            'Önemli değerleri sıfırla:
            base = 0
            alt_base = 0
            mod2 = 0
            ReDim mermiler(2, -1)
            mermisayac = 0
            ReDim zeki_gemi(1, -1)
            zekigemi_sayac = 0
            ReDim yapay_zeka_yardim(1, -1)
            yapayzekayardim_sayac = 0
            ReDim patlama(2, -1)
            patlama_sayac = 0
            atesgucu = 1
            atessayisi = 1
            lazer_sicaklik = 0
            hak = 3
            can = 100
            puan = 0
            harita_kirmizi = 0
            mod_ates = 0
            suregecti = True
            ucak_x = 100
            ucak_kuyruk = 0
            ozel_silah = 1
            ozel_silah_koordinat = 0
            Keyboard.tus_sag = False
            Keyboard.tus_sol = False
            Keyboard.tus_ates = False
            Keyboard.tus_ozel = False

        End If
        ' The level number must be 1 here, because level advancing and saving both build on it.
        bolum_no = 1


        Dim binread As BinaryReader
        Dim yol As String
        '---------------+
        'OYUN BAŞLIYOR: |
        '---------------+

        'Haritayı yükle:
        yol = System.Reflection.Assembly.GetExecutingAssembly().Location
        ' Keeps the executable's folder up to and including the last backslash, so map files
        ' resolve next to the exe rather than the working directory. A path without a backslash
        ' (Mono) gives "", so there they resolve against the working directory.
        yol = Mid(yol, 1, InStrRev(yol, "\"))

        ' If the map is missing, the state is already reset but the timer and menus stay off, so
        ' the game does not start.
        If Not (System.IO.File.Exists(yol & "map/1.hrt")) Then
            MessageBox.Show("map/1.hrt harita dosyası bulunamadı!")
        Else

            binread = New BinaryReader(File.OpenRead(yol & "map/1.hrt"))
            ' 400 rows × 20 columns = 8000 bytes are read in row-major order. A shorter file makes
            ' ReadByte throw before Close is reached.
            For i = 0 To 399
                For j = 0 To 19
                    harita(i, j) = binread.ReadByte
                Next
            Next
            binread.Close()

            'OpenGL'in 2D dokuları aktif edişi (GL_TEXTURE_2D):
            OpenGL.glEnable(GL.GL_TEXTURE_2D)
            'Timer'i aktif et:
            Timer1.Enabled = True

            'Menüleri kullanılır yap:
            MenuDuraklatDevam.Enabled = True
            MenuOyunuKaydet.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Pause and resume by toggling the timer, which drives the game loop.
    ''' </summary>
    Private Sub MenuDuraklatDevam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDuraklatDevam.Click
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
        Else
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub MenuOyunuKaydet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuOyunuKaydet.Click
        'Önce Timer'i duraklat:
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
            boolsonuc = True
        Else
            boolsonuc = False
        End If

        If dlgOyunuKaydet.ShowDialog = DialogResult.OK Then

            Dim binwrite As BinaryWriter
            Dim kayit_uzunlugu As Short
            ' The file name is the chosen name plus the last four characters of DefaultExt. The
            ' FileOk handler checks this same composed path, so the overwrite prompt matches the
            ' file that is actually opened.
            binwrite = New BinaryWriter(File.OpenWrite(dlgOyunuKaydet.FileName & Strings.Right(dlgOyunuKaydet.DefaultExt, 4)))

            'Kayıt uzunluğunu ayarla:
            kayit_uzunlugu = 8038 + zekigemi_sayac * 2 + yapayzekayardim_sayac * 2 + patlama_sayac * 3 + mermisayac * 3

            'İlk kısım: Dosya tipi göstergesi ve imza:
            binwrite.Write("EK")

            'İkinci kısım: Değerler:
            binwrite.Write(kayit_uzunlugu)
            ' The loader reads each of these 13 values back with ReadByte, in exactly this order.
            binwrite.Write(ucak_x)
            binwrite.Write(ucak_kuyruk)
            binwrite.Write(ozel_silah_koordinat)
            binwrite.Write(hak)
            binwrite.Write(can)
            binwrite.Write(ozel_silah)
            binwrite.Write(alt_base)
            binwrite.Write(mod2)
            binwrite.Write(harita_kirmizi)
            binwrite.Write(atesgucu)
            binwrite.Write(atessayisi)
            binwrite.Write(lazer_sicaklik)
            binwrite.Write(mod_ates)

            'Harita Byte dizisi:
            For i = 0 To 399
                For j = 0 To 19
                    binwrite.Write(harita(i, j))
                Next
            Next

            ' Read back as Int16, Int32 and Boolean in that order.
            binwrite.Write(base)
            binwrite.Write(puan)
            binwrite.Write(suregecti)

            'Basılan tuşları kayıt altına al:
            binwrite.Write(Keyboard.tus_sag)
            binwrite.Write(Keyboard.tus_sol)
            binwrite.Write(Keyboard.tus_ates)
            binwrite.Write(Keyboard.tus_ozel)

            'Dizileri kaydet:
            binwrite.Write(zekigemi_sayac)
            binwrite.Write(yapayzekayardim_sayac)
            binwrite.Write(patlama_sayac)
            binwrite.Write(mermisayac)
            ' Entries are written column by column within each entry (index 0, 1, then 2),
            ' matching the loader's per-entry reads.
            If zekigemi_sayac <> 0 Then
                For i = 0 To zekigemi_sayac - 1
                    binwrite.Write(zeki_gemi(0, i))
                    binwrite.Write(zeki_gemi(1, i))
                Next
            End If
            If yapayzekayardim_sayac <> 0 Then
                For i = 0 To yapayzekayardim_sayac - 1
                    binwrite.Write(yapay_zeka_yardim(0, i))
                    binwrite.Write(yapay_zeka_yardim(1, i))
                Next
            End If
            If patlama_sayac <> 0 Then
                For i = 0 To patlama_sayac - 1
                    binwrite.Write(patlama(0, i))
                    binwrite.Write(patlama(1, i))
                    binwrite.Write(patlama(2, i))
                Next
            End If
            If mermisayac <> 0 Then
                For i = 0 To mermisayac - 1
                    binwrite.Write(mermiler(0, i))
                    binwrite.Write(mermiler(1, i))
                    binwrite.Write(mermiler(2, i))
                Next
            End If
            ' The level number goes last; the loader reads it only if the position is still below
            ' the stored length.
            binwrite.Write(bolum_no)

            'Kaydet ve çık.
            binwrite.Flush()
            binwrite.Close()
        End If

        ' Resume only if the game was running when the save began, whether or not the dialog was
        ' cancelled.
        If boolsonuc = True Then Timer1.Enabled = True

        MenuDuraklatDevam.Enabled = True

    End Sub

    ''' <summary>
    ''' Loading pauses the game the same way as saving, then restores every field the save handler
    ''' wrote.
    ''' </summary>
    Private Sub MenuOyunuYukle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuOyunuYukle.Click
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
            boolsonuc = True
        Else
            boolsonuc = False
        End If
        If dlgOyunuYukle.ShowDialog = DialogResult.OK Then
            Dim binread As BinaryReader
            binread = New BinaryReader(File.OpenRead(dlgOyunuYukle.FileName))
            ' Skips the one-byte length prefix that BinaryWriter placed before "EK", so ReadChar
            ' starts on 'E'.
            binread.BaseStream.Seek(1, SeekOrigin.Begin) 'First char. jump

            ' And (not AndAlso) always reads both characters. Either way the reader then sits on
            ' the Short written as kayit_uzunlugu.
            If binread.ReadChar = "E" And binread.ReadChar = "K" Then
                Dim kayit_uzunlugu As Short
                'OK
                kayit_uzunlugu = binread.ReadInt16

                ' The order must match the writes in MenuOyunuKaydet_Click exactly. One field out
                ' of place shifts every later read.
                ucak_x = binread.ReadByte
                ucak_kuyruk = binread.ReadByte
                ozel_silah_koordinat = binread.ReadByte
                hak = binread.ReadByte
                can = binread.ReadByte
                ozel_silah = binread.ReadByte
                alt_base = binread.ReadByte
                mod2 = binread.ReadByte
                harita_kirmizi = binread.ReadByte
                atesgucu = binread.ReadByte
                atessayisi = binread.ReadByte
                lazer_sicaklik = binread.ReadByte
                mod_ates = binread.ReadByte


                'Harita dizisini al:
                For i = 0 To 399
                    For j = 0 To 19
                        harita(i, j) = binread.ReadByte
                    Next
                Next

                'Diğer değerleri al:
                base = binread.ReadInt16
                puan = binread.ReadInt32
                suregecti = binread.ReadBoolean

                'Basılan tuşları geri yükle:
                Keyboard.tus_sag = binread.ReadBoolean
                Keyboard.tus_sol = binread.ReadBoolean
                Keyboard.tus_ates = binread.ReadBoolean
                Keyboard.tus_ozel = binread.ReadBoolean

                'Dizileri yükle!:
                zekigemi_sayac = binread.ReadInt16
                yapayzekayardim_sayac = binread.ReadInt16
                patlama_sayac = binread.ReadInt16
                mermisayac = binread.ReadInt16
                If zekigemi_sayac <> 0 Then
                    ReDim zeki_gemi(1, zekigemi_sayac - 1)
                    For i = 0 To zekigemi_sayac - 1
                        zeki_gemi(0, i) = binread.ReadByte
                        zeki_gemi(1, i) = binread.ReadByte

                    Next
                End If

                If yapayzekayardim_sayac <> 0 Then
                    ReDim yapay_zeka_yardim(1, yapayzekayardim_sayac - 1)
                    For i = 0 To yapayzekayardim_sayac - 1
                        yapay_zeka_yardim(0, i) = binread.ReadByte
                        yapay_zeka_yardim(1, i) = binread.ReadByte
                    Next
                End If

                If patlama_sayac <> 0 Then
                    ReDim patlama(2, patlama_sayac - 1)
                    For i = 0 To patlama_sayac - 1
                        patlama(0, i) = binread.ReadByte
                        patlama(1, i) = binread.ReadByte
                        patlama(2, i) = binread.ReadByte
                    Next
                End If

                If mermisayac <> 0 Then
                    ReDim mermiler(2, mermisayac - 1)
                    For i = 0 To mermisayac - 1
                        mermiler(0, i) = binread.ReadByte
                        mermiler(1, i) = binread.ReadByte
                        mermiler(2, i) = binread.ReadByte
                    Next
                End If
                ' kayit_uzunlugu is the length the save was written with. Saves made before the level
                ' number was written end after the arrays.
                If binread.BaseStream.Position < kayit_uzunlugu Then bolum_no = binread.ReadByte

            Else
                MessageBox.Show("İmza onaylanmadığı için kaydettiğiniz ayarlar yüklenemedi!", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
                binread.Close()
                If boolsonuc = True Then Timer1.Enabled = True
                Exit Sub
            End If
            ' A successful load shows the game view and always starts the timer, even if the game
            ' was paused before loading.
            binread.Close()

            'Formlarımızı oyuna göre şekillendirelim:
            lblAnaYazi1.Hide()
            lblAnaYazi2.Hide()
            Panel1.BackColor = Color.Silver
            btnOyunDevam.Show()
            lblSayanPuan.Show()
            lblPuanlarYazi.Show()
            OpenGLPenceresi.Show()

            'OpenGL'in 2D dokuları aktif edişi (GL_TEXTURE_2D):
            OpenGL.glEnable(GL.GL_TEXTURE_2D)
            MenuOyunuKaydet.Enabled = True
            Timer1.Enabled = True
            MenuDuraklatDevam.Enabled = True
        End If
        ' Reached also when the dialog was cancelled; restores the running state recorded at the
        ' start.
        If boolsonuc = True Then
            Timer1.Enabled = True
            MenuDuraklatDevam.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' A modal dialog blocks the form, so the timer is stopped while it is open and restarted only
    ''' if it was running.
    ''' </summary>
    Private Sub MenuPuanlar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPuanlar.Click
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
            Dim frm As New formOyunPuanlar
            frm.ShowDialog()
            Timer1.Enabled = True
        Else
            Dim frm As New formOyunPuanlar
            frm.ShowDialog()
        End If
    End Sub

    Private Sub MenuOyunKlavuzu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOyunKlavuzu.Click
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
            Dim frm As New formOyunKlavuzu
            frm.ShowDialog()
            Timer1.Enabled = True
        Else
            Dim frm As New formOyunKlavuzu
            frm.ShowDialog()
        End If
    End Sub

    Private Sub MenuHakkinda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHakkinda.Click
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
            Dim frm As New formOyunHakkında
            frm.ShowDialog()
            Timer1.Enabled = True
        Else
            Dim frm As New formOyunHakkında
            frm.ShowDialog()
        End If
    End Sub
#End Region

#Region "Form Olayları:"
    ''' <summary>
    ''' The keyboard hook is installed only while this window has focus. It is removed on
    ''' Deactivate, so keys pressed in other windows do not reach the game.
    ''' </summary>
    Private Sub Uzay_Yolu_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Keyboard.HookKeyboard()
    End Sub

    Private Sub Uzay_Yolu_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Keyboard.UnhookKeyboard()
    End Sub

    ''' <summary>
    ''' Confirmation is asked only once a game has started (saving is enabled). Before that the form
    ''' closes without a prompt.
    ''' </summary>
    Private Sub Uzay_Yolu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If MenuOyunuKaydet.Enabled = True Then
            If Timer1.Enabled = True Then
                Timer1.Enabled = False
                boolsonuc = True
            Else
                boolsonuc = False
            End If
            If MessageBox.Show("Bu oyundan çıkmak istediğinize emin misiniz?", "Oyundan çıkış", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                ' Cancelling the event keeps the form open.
                e.Cancel = True

            End If
            ' The timer is restored either way; after a "Yes" answer the form closes anyway.
            If boolsonuc = True Then Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs before the save dialog closes. Setting e.Cancel keeps the dialog open, so the save
    ''' handler never sees OK for a refused overwrite.
    ''' </summary>
    Private Sub dlgOyunuKaydet_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgOyunuKaydet.FileOk
        If System.IO.File.Exists(dlgOyunuKaydet.FileName & Strings.Right(dlgOyunuKaydet.DefaultExt, 4)) Then
            If MessageBox.Show("Dosya üzerine yazılsın mı?", "Dosya Kaydet", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub
#End Region

#Region "Diğer Emirler:"
    ''' <summary>
    ''' Advances to the next level. Unlike a new game, this keeps the score, weapon power, shot
    ''' count and special weapon, and it raises lives to at least 3 without lowering a higher count.
    ''' </summary>
    Private Sub btnOyunDevam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOyunDevam.Click
        'Önemli değerleri sıfırla:
        base = 0
        alt_base = 0
        mod2 = 0
        ReDim mermiler(2, -1)
        mermisayac = 0
        ReDim zeki_gemi(1, -1)
        zekigemi_sayac = 0
        ReDim yapay_zeka_yardim(1, -1)
        yapayzekayardim_sayac = 0
        ReDim patlama(2, -1)
        patlama_sayac = 0
        lazer_sicaklik = 0
        If hak < 3 Then hak = 3
        can = 100
        harita_kirmizi = 0
        mod_ates = 0
        suregecti = True
        ucak_x = 100
        ucak_kuyruk = 0
        ozel_silah_koordinat = 0


        Keyboard.tus_sag = False
        Keyboard.tus_sol = False
        Keyboard.tus_ates = False
        Keyboard.tus_ozel = False

        ' Level 6 is the last. Reaching this button at level 6 records the score instead of
        ' loading another map, and bolum_no stays at 6.
        If bolum_no = 6 Then
            ProgressBarCan.Value = 0


            MessageBox.Show("Tüm bölümleri başarı ile tamamladınız", "Tebrikler", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Call skor_ekle()

            OpenGLPenceresi.Show()
            Exit Sub

        End If

        ' The number is incremented before the file check, so after level 2 this loads map/3.hrt.
        ' If that file is missing, the number is still 3 and the timer stays off.
        bolum_no += 1

        'OYUN BAŞLIYOR:
        'Haritayı yükle:
        Dim binread As BinaryReader
        Dim yol As String
        yol = System.Reflection.Assembly.GetExecutingAssembly().Location
        ' Same executable-folder prefix as in the new-game handler.
        yol = Mid(yol, 1, InStrRev(yol, "\"))
        If Not (System.IO.File.Exists(yol & "map/" & bolum_no & ".hrt")) Then
            MessageBox.Show(yol & "map/" & bolum_no & ".hrt harita dosyası bulunamadı!")

        Else
            binread = New BinaryReader(File.OpenRead(yol & "map/" & bolum_no & ".hrt"))
            For i = 0 To 399
                For j = 0 To 19
                    harita(i, j) = binread.ReadByte
                Next
            Next
            binread.Close()

            'Bölüm sonu bonus puanı:
            puan += ((hak + ozel_silah + 1) * 1000 + (atesgucu + atessayisi) * 100)

            OpenGLPenceresi.Show()

            'Timer'i aktif et:
            Timer1.Enabled = True

            'Menüleri kullanılır yap:
            MenuDuraklatDevam.Enabled = True
        End If
    End Sub

    'Form Üzerine Çift Tık:
    Private Sub formUzay_Yolu_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        ' Works only while the game is running; a paused game ignores the double-click.
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
            Dim bolum_secme As Int32
            ' Val returns 0 for non-numeric text, so an invalid entry falls outside the accepted
            ' range.
            bolum_secme = Val(InputBox("Bölüm içindeki konumunuzu giriniz:" & vbNewLine & vbNewLine & "0-375 arası olacak", "Bölüm ilerleme hilesi"))
            ' Only 1 through 374 are accepted, because both bounds are strict. An entry of 0 or
            ' 375 leaves base unchanged even though the prompt shows 0-375.
            If bolum_secme > 0 And bolum_secme < 375 Then
                base = bolum_secme
            End If
            Timer1.Enabled = True
        End If
    End Sub
#End Region

End Class
