' Runs one frame of a vertically scrolling shooter on each Timer1 tick. It reads the key flags,
' moves and fires lasers, steers enemy ships and resolves every collision and score change. It
' then advances the scroll counters and draws the map, effects, enemies, the player ship and the
' lasers as OpenGL immediate-mode quads, and finally refreshes the HUD. State is held outside the
' method: the tile grid harita is read from row [base] upward, while lasers, enemies, helper
' markers and explosions are 2-D arrays whose column count tracks a matching counter through ReDim
' Preserve. Positions use a 0–200 unit space, mapped onto OpenGL's −1..1 by (v − 100) / 100. mod2
' alternates so that half-speed work, including the scroll itself, happens every other tick; the
' simulation therefore has to run before the scroll step and the drawing after it.
Imports CsGL.OpenGL
Imports VB = Microsoft.VisualBasic

Partial Public Class formUzay_Yolu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every early Exit Sub below skips all of the drawing and the HUD update at the end of the
    ''' method. These exits are level end, game over, and nesneye_çarpmak returning True.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Colour and depth are cleared every tick because each element is redrawn from state, not
        ' patched onto the previous frame.
        OpenGL.glClearColor(0.0F, 0.0F, 0.1F, 0.5F)             'Arkaplan rengi
        OpenGL.glClear(GL.GL_COLOR_BUFFER_BIT Or GL.GL_DEPTH_BUFFER_BIT)                                   'Arkaplan rengini üst üste çiz
        ' [base] is the map row at the bottom of the view and grows by one every 20 ticks. Past
        ' 374 the level is over. The timer and pause menu are switched off before the modal
        ' message box, so no game tick runs while the dialog is open or while the score counts up.
        If [base] > 374 Then
            MenuDuraklatDevam.Enabled = False
            Timer1.Enabled = False
            Me.lblSayanPuan.Text = "0"
            Me.btnOyunDevam.Enabled = False
            Me.OpenGLPenceresi.Hide()
            MessageBox.Show("Bölümü başarı ile tamamlandı!", "Bölüm Sonu", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' With a zero score the count-up is skipped and the label is simply set to 0.
            If puan <> 0 Then
                ' Counts the label up from 0 in steps of 100. DoEvents and a 1 ms sleep let each
                ' value get painted. A score of 50000 takes 501 iterations.
                For i = 0 To puan Step 100
                    ' Dots are inserted as thousands separators. i \ 1000 and i \ 1000000 choose
                    ' how many groups there are, and VB.Right(…, 3) takes the last three
                    ' characters of the number's text, which keeps inner zeros. For example, 1005
                    ' becomes 1.005 and 1234567 becomes 1.234.567.
                    If i \ 1000 = 0 Then
                        Me.lblSayanPuan.Text = i
                    ElseIf i \ 1000000 = 0 Then
                        Me.lblSayanPuan.Text = i \ 1000 & "." & VB.Right(i, 3)
                    Else
                        Me.lblSayanPuan.Text = i \ 1000000 & "." & VB.Right(i \ 1000, 3) & "." & VB.Right(i, 3)
                    End If
                    Application.DoEvents()
                    Threading.Thread.Sleep(1)
                Next
                ' The loop stops at the last multiple of 100 not above puan, so the exact score is
                ' shown afterwards. Example: with puan = 1250 the loop ends on 1200 and this shows
                ' 1.250.
                i = puan
                If i \ 1000 = 0 Then
                    Me.lblSayanPuan.Text = i
                ElseIf i \ 1000000 = 0 Then
                    Me.lblSayanPuan.Text = i \ 1000 & "." & VB.Right(i, 3)
                Else
                    Me.lblSayanPuan.Text = i \ 1000000 & "." & VB.Right(i \ 1000, 3) & "." & VB.Right(i, 3)
                End If
            Else
                Me.lblSayanPuan.Text = "0"
            End If
            ' The continue button is re-enabled only after the count-up ends, so clicks pumped by
            ' DoEvents during the animation cannot reach it.
            Me.btnOyunDevam.Enabled = True
            Exit Sub                                            'Sub'dan çık
        End If
        ' Right wins when both arrow flags are set. The ship moves 3 units a tick and is clamped
        ' to 0..190 so its 10-unit sprite stays inside the 0..200 field. For example, from 189,
        ' 189 + 3 = 192 is clamped to 190.
        If Keyboard.tus_sag = True Then                         'Sağ ok tuşuna basılmışsa
            If ucak_x + 3 > 190 Then                            'Dışarı çıkma kontrolü
                ucak_x = 190
            Else
                ucak_x += 3
            End If
        ElseIf Keyboard.tus_sol = True Then                     'Sol ok tuşuna basılmışsa
            ' From 0, 1 or 2 the ship snaps to 0 instead of going negative.
            If ucak_x < 3 Then                                  'Dışarı çıkma kontrolü
                ucak_x = 0
            Else
                ucak_x -= 3
            End If
        End If
        ' Moves every laser one step. In mermiler, row 0 is x, row 1 is y, and row 2 is a type
        ' code: its ones digit picks the direction and its tens digit is a power level. j is 0 on
        ' mod2 = 1 ticks (the ones on which the map scrolls) and 1 otherwise. So upward lasers
        ' move 5 or 4 units and downward ones 5 or 6.
        If mermisayac <> 0 Then                                 'Ekranda lazer varsa
            If mod2 = 1 Then                                    'Lazerin artış miktarı  mod2=0 için 1 olup, biri 0 için
                j = 0
            Else
                j = 1
            End If
            ' The For bound is fixed when the loop starts. After lasers are removed, the i <
            ' mermisayac guard keeps the loop from reading columns past the live count.
            For i = 0 To mermisayac - 1                         'Lazerleri ilerlet
                If i < mermisayac Then                          'Hata aldırmamak için sağlama
                    ' Ones digit 0 raises y, carrying the laser toward the top of the view; player
                    ' shots use this direction. It is dropped once y exceeds 195 + j, which is 196
                    ' on a non-scroll tick.
                    If mermiler(2, i) Mod 10 = 0 Then               'Sağa doğru lazer isi
                        If mermiler(1, i) > 195 + j Then            'Ekran dışına çıktıysa
                            ' mermi_sil steps i back one, so Next comes back to this index, where
                            ' the following laser now stands.
                            mermi_sil(i)                            'Lazeri sil
                        Else                                        'Ekran dışına çıkmadıysa
                            mermiler(1, i) += 5 - j                     'Koordinatını artır
                        End If
                    ElseIf mermiler(2, i) Mod 10 = 1 Then           'Yukarıya doğru lazer isi
                        If mermiler(1, i) = 1 Then                  'Ekran dışına çıktıysa
                            mermi_sil(i)                            'Lazeri sil
                        ElseIf mermiler(0, i) > 195 Then
                            mermi_sil(i)
                        Else                                        'Ekran dışı kontrol
                            mermiler(0, i) += 5                     'Koordinatını artır
                            mermiler(1, i) -= j
                        End If
                    ElseIf mermiler(2, i) Mod 10 = 2 Then           'Sola doğru lazer ışını
                        If mermiler(1, i) < 5 + j Then              'Ekran dışı kontrol
                            mermi_sil(i)                            'Lazeri sil
                        Else
                            mermiler(1, i) -= 5 + j                     'Koordinatını azalt
                        End If
                    Else                                            'Aşağıya doğru lazer ışını
                        If mermiler(1, i) = 1 Then                  'Ekran dışı kontrol
                            mermi_sil(i)                            'Sil
                        ElseIf mermiler(0, i) < 5 Then
                            mermi_sil(i)
                        Else
                            mermiler(0, i) -= 5
                            mermiler(1, i) -= j                     'Koordinatını azalt
                        End If
                    End If
                End If
            Next
        End If
        ' Fire cooldown. A shot clears suregecti, then mod_ates counts ticks and re-arms firing on
        ' the sixth, so a held fire key shoots at most once every 6 ticks. Both statements after
        ' the inner Then belong to that inner single-line If.
        If suregecti = False Then mod_ates += 1 : If mod_ates = 6 Then suregecti = True : mod_ates = 0 'Hile yapılmasını engelle
        ' Heat drops by 1 only on mod2 = 1 ticks, so 1 per 2 ticks, and never below 2. Each shot
        ' adds 10, and no shot is fired once heat reaches 90. Firing every 6 ticks therefore nets
        ' +7 per shot until it stalls, at 99 at most.
        If mod2 = 1 And lazer_sicaklik > 2 Then lazer_sicaklik -= 1         'Lazeri soğutması gerek sürekli olarak
        If Keyboard.tus_ates = True And suregecti = True Then           'Ateş Tuşu Kontrolü
            If lazer_sicaklik < 90 Then
                lazer_sicaklik += 10
                suregecti = False                                       'Hile yapılmasını engelle
                ' atessayisi sets how many parallel lasers spawn. Each laser adds a column through
                ' ReDim Preserve, which can only resize the last dimension, hence the (2, n)
                ' shape. Each starts at y = 20, the ship's top edge, just outside the ship's own
                ' hit band 10 < y < 20. The type (atesgucu − 1) × 10 puts the power in the tens
                ' digit with direction 0; for example, atesgucu 3 gives type 20.
                If atessayisi = 1 Then                                  'Ateşleme sayısı tabancadan farksa
                    mermisayac += 1                                     'Lazer animasyon koordinat dizisini büyüt
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    mermiler(0, mermisayac - 1) = ucak_x + 5            'Mermiyi oluştur, orta noktadan
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                ElseIf atessayisi = 2 Then      'Orta altta dikey 2 lazer
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    ' Two lasers at ucak_x + 3 and + 7, symmetric about the ship's centre at
                    ' ucak_x + 5.
                    mermiler(0, mermisayac - 1) = ucak_x + 3
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    mermiler(0, mermisayac - 1) = ucak_x + 7
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                ElseIf atessayisi = 3 Then          'Orta uçta dikey 3 lazer
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    ' Three lasers at ucak_x + 2, + 5 and + 8.
                    mermiler(0, mermisayac - 1) = ucak_x + 2
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    mermiler(0, mermisayac - 1) = ucak_x + 5
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    mermiler(0, mermisayac - 1) = ucak_x + 8
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                ElseIf atessayisi = 4 Then          'Orta altta dikey 4 lazer
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    ' Four lasers at ucak_x + 2, + 4, + 6 and + 8.
                    mermiler(0, mermisayac - 1) = ucak_x + 2
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    mermiler(0, mermisayac - 1) = ucak_x + 4
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    mermiler(0, mermisayac - 1) = ucak_x + 6
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    mermiler(0, mermisayac - 1) = ucak_x + 8
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                Else                                'Orta altta yan yana 5 lazer
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    mermiler(0, mermisayac - 1) = ucak_x + 1
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    mermiler(0, mermisayac - 1) = ucak_x + 3
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    mermiler(0, mermisayac - 1) = ucak_x + 5
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    mermiler(0, mermisayac - 1) = ucak_x + 7
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                    mermisayac += 1
                    ReDim Preserve mermiler(2, mermisayac - 1)
                    mermiler(0, mermisayac - 1) = ucak_x + 9
                    mermiler(1, mermisayac - 1) = 20
                    mermiler(2, mermisayac - 1) = (atesgucu - 1) * 10
                End If
            End If
        End If
        ' The special weapon needs a charge in ozel_silah and no sweep already running, which is
        ' when ozel_silah_koordinat is 0. Clearing tus_ozel makes a held key fire only once.
        ' Setting the coordinate to 20 starts a sweep that the drawing section moves up the
        ' screen.
        If Keyboard.tus_ozel = True Then                         'Özel ateş tuşu kontrolü
            If ozel_silah <> 0 And ozel_silah_koordinat = 0 Then    'Özel silah kullanılmamışsa
                ozel_silah -= 1
                Keyboard.tus_ozel = False                           'Birden fazla kullanılmasına engelle
                ozel_silah_koordinat = 20                           'Kullanıldığını belirt
            End If
        End If
        ' Steers each enemy. First it picks the nearest helper marker, by squared distance under
        ' an 80000 ceiling. The enemy then walks toward that helper or, if none qualifies, homes
        ' in on the player's x. Each branch that makes an enemy wait still subtracts 1 from y on
        ' mod2 = 1 ticks. That matches the scroll pace, so a waiting ship keeps its place relative
        ' to the map.
        If zekigemi_sayac <> 0 Then                               'Ekranda rakip uçak varsa
            For i = 0 To zekigemi_sayac - 1                     'Rakip uçakları hızlandır
                mesafe = 80000                                  'Bu boolsonuc yardimci ile sınanır. İlgili uçak bulunursa yardim_index çalışır.
                boolsonuc = False
                If yapayzekayardim_sayac <> 0 Then              'Yapay Zeka Yardının Yerini Bul
                    For j = 0 To yapayzekayardim_sayac - 1
                        ' Only helpers with a smaller y than the enemy, that is ahead of it on its
                        ' way down, are candidates. boolsonuc records whether any was found, and
                        ' yapayzekayardim_index holds the closest.
                        If zeki_gemi(1, i) > yapay_zeka_yardim(1, j) Then
                            m = zeki_gemi(0, i)     'aradeger uçak üzerinde tut
                            m -= yapay_zeka_yardim(0, j)
                            k = yapay_zeka_yardim(1, j)
                            k -= zeki_gemi(1, i)
                            ' k becomes dx² + dy². For example, an enemy at (60, 150) and a helper
                            ' at (40, 100) give 20² + 50² = 2900, which replaces mesafe if
                            ' smaller.
                            k = k ^ 2 + m ^ 2 'Bulduğu değeri en yakın ise açığa çıkar
                            If mesafe > k Then
                                mesafe = k
                                yapayzekayardim_index = j          'En yakın ise aç
                                boolsonuc = True
                            End If
                        End If
                    Next
                End If
                If boolsonuc = True Then                        'Yapay Zeka 1 Uçak Üzerinde Yardımı Varsa
                    ' Same column: the code scans the helper's map column for cells between the
                    ' helper and the enemy that would block a straight descent. Empty cells and
                    ' cells 10–19, which the drawing loop runs down to empty, do not block.
                    If zeki_gemi(0, i) = yapay_zeka_yardim(0, yapayzekayardim_index) Then 'Yardım Edeceği Uçak ile Yapay_Zeka_Yardım Edecek Uçak Aynı Doğrultuda İse ve Yardım_index Uçağın Altındaysa Ulaşabileceği Yoldaki Engellere Bak
                        ' The scan length is the enemy's y rounded down to a multiple of 10, minus
                        ' the helper's y. For example, enemy y 157 over helper y 100 gives k = 50,
                        ' so the 5 rows above the helper's row are checked. boolsonuc2 ends True
                        ' only if the scan stops at a blocking cell.
                        k = zeki_gemi(1, i) - zeki_gemi(1, i) Mod 10 - yapay_zeka_yardim(1, yapayzekayardim_index)
                        boolsonuc2 = False                      'Yardımıyla Ulaşabiemeyeceği Yerde Varsa True Değeri Alacak
                        For j = 10 To k Step 10
                            If harita(([base] + yapay_zeka_yardim(1, yapayzekayardim_index) \ 10) + (j \ 10), (yapay_zeka_yardim(0, yapayzekayardim_index) \ 10)) = 0 Then 'Boşluk İse Atla
                                boolsonuc2 = False
                            ElseIf harita(([base] + yapay_zeka_yardim(1, yapayzekayardim_index) \ 10) + (j \ 10), (yapay_zeka_yardim(0, yapayzekayardim_index) \ 10)) \ 10 <> 1 Then
                                boolsonuc2 = True               'Boşluk ve Hediye Kutusu Dışında Eleman Varsa Hata Ver, Gideceği Yönde Engel Var
                                Exit For
                            End If
                        Next
                        ' Blocked path: the ship holds its map position. It shoots a downward
                        ' laser unless another enemy sits in the same column between it and the
                        ' helper.
                        If boolsonuc2 = True Then               'Arasında Engel Varsa, Yine Siti Yap. Önündeki Uçağa Yapıştır.
                            If mod2 = 1 Then zeki_gemi(1, i) -= 1 'Hız Normali 2 Katla
                            boolsonuc3 = False
                            For j = 0 To zekigemi_sayac - 1     'Önündeki Uçağın, Altındaki Uçağı Engelleyip Engellemediğine Bak.
                                If zeki_gemi(0, j) = zeki_gemi(0, i) Then
                                    If zeki_gemi(1, j) < zeki_gemi(1, i) And zeki_gemi(1, j) > yapay_zeka_yardim(1, yapayzekayardim_index) Then
                                        boolsonuc3 = True
                                        Exit For
                                    End If
                                End If
                            Next
                            If boolsonuc3 = True Then       'Önünde Uçak Bulunuyorsa İşlem Yapma
                            Else
                                ' Firing needs y > 10, so the shot starts above y 5. The shot
                                ' appears at x + 6, y − 5, just below the ship, so the strict
                                ' enemy-box test further down never counts the ship's own laser
                                ' against it.
                                If zeki_gemi(1, i) > 10 Then
                                    mermisayac += 1             'Mermi Koordinat Sayacını Artır
                                    ReDim Preserve mermiler(2, mermisayac - 1)  'Dizi Yeniden Boyutlandır
                                    mermiler(0, mermisayac - 1) = zeki_gemi(0, i) + 6
                                    mermiler(1, mermisayac - 1) = zeki_gemi(1, i) - 5
                                    mermiler(2, mermisayac - 1) = 2
                                End If
                            End If
                        Else                                    'Arasında Engel Yoksa, Yine Siti Yap. Kendi Kafasına Göre Yap.
                            ' Open path: if another enemy overlaps this one from just below,
                            ' within 10 units on both axes, this one waits. Otherwise it descends
                            ' 1 unit.
                            boolsonuc3 = False
                            For j = 0 To zekigemi_sayac - 1   'Yanında Uçak Var Mı? Engel Yap
                                If zeki_gemi(1, j) < zeki_gemi(1, i) And zeki_gemi(1, j) + 10 > zeki_gemi(1, i) Then
                                    If zeki_gemi(0, j) < zeki_gemi(0, i) + 10 And zeki_gemi(0, j) + 10 > zeki_gemi(0, i) Then
                                        boolsonuc3 = True
                                        Exit For
                                    End If
                                End If
                            Next
                            If boolsonuc3 = True Then         'Yanında Uçak Varsa İşlem Yapma
                                If mod2 = 1 Then zeki_gemi(1, i) -= 1
                            Else
                                zeki_gemi(1, i) -= 1                'Yanında Uçak Yoksa Bir Aşağı İn.
                                ' When the ship's centre x + 5 lies over the player's 10-unit
                                ' span, it fires only if two things hold. The map cells from row 3
                                ' (just above the rows 1–2 the player occupies) up to below its
                                ' own row must be empty in that column. No other enemy may sit in
                                ' that column between y 20 and its own y.
                                If ucak_x < zeki_gemi(0, i) + 5 And ucak_x + 10 > zeki_gemi(0, i) + 5 Then
                                    boolsonuc3 = False      'Uçağın x koordinatı aynı ise altında engel varmı, varsa daha aşağı in.
                                    For j = 3 To zeki_gemi(1, i) \ 10 - 1
                                        If harita([base] + j, (zeki_gemi(0, i) + 5) \ 10) <> 0 Then
                                            boolsonuc3 = True
                                            Exit For
                                        End If
                                    Next
                                    If boolsonuc3 = False Then  'Eğer uçak ile mevcut uçak arasında boşluk varsa, mevcut uçak lazer olsun.
                                        boolsonuc3 = False
                                        For j = 0 To zekigemi_sayac - 1
                                            If zeki_gemi(0, j) < zeki_gemi(0, i) + 5 And zeki_gemi(0, j) + 10 > zeki_gemi(0, i) + 5 Then
                                                If zeki_gemi(1, j) < zeki_gemi(1, i) And zeki_gemi(1, j) > 20 Then
                                                    boolsonuc3 = True
                                                    Exit For
                                                End If
                                            End If
                                        Next
                                        If boolsonuc3 = False Then  'Yukarıda Varsa Lazer İşlemi Yapma
                                            If zeki_gemi(1, i) > 10 Then 'En Son Şartta Lazer At.
                                                mermisayac += 1     'Mermi Koordinat Sayacını Artır
                                                ReDim Preserve mermiler(2, mermisayac - 1)  'Dizi Yeniden Boyutlandır
                                                mermiler(0, mermisayac - 1) = zeki_gemi(0, i) + 6
                                                mermiler(1, mermisayac - 1) = zeki_gemi(1, i) - 5
                                                mermiler(2, mermisayac - 1) = 2
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Else                                        'Yardım edeceği uçak ile yapay_zeka_yardim farklı doğrultuda ise
                        ' Different column: the code looks for an enemy at nearly the same height
                        ' (from level with this one to 10 below) sitting just beside it on the
                        ' side facing the helper. If one is found this enemy waits. Otherwise it
                        ' moves 1 unit in x toward the helper's x and, on mod2 = 1 ticks, 1 unit
                        ' down.
                        boolsonuc3 = False              'Yapay zeka yardim farklı sağ-sol konumundaysa ve j uçağının engel yaptığı Boolcevap3
                        For j = 0 To zekigemi_sayac - 1
                            If zeki_gemi(1, j) <= zeki_gemi(1, i) And zeki_gemi(1, j) + 10 >= zeki_gemi(1, i) Then
                                If zeki_gemi(0, i) > yapay_zeka_yardim(0, yapayzekayardim_index) Then
                                    If zeki_gemi(0, j) < zeki_gemi(0, i) And zeki_gemi(0, j) + 10 > zeki_gemi(0, i) Then
                                        boolsonuc3 = True
                                        Exit For
                                    End If
                                Else
                                    If zeki_gemi(0, j) > zeki_gemi(0, i) And zeki_gemi(0, j) < zeki_gemi(0, i) + 10 Then
                                        boolsonuc3 = True
                                        Exit For
                                    End If
                                End If
                            End If
                        Next
                        If boolsonuc3 = True Then     'Yanında önündeki uçakla çarpışma veya engel varsa bek
                            If mod2 = 1 Then zeki_gemi(1, i) -= 1
                        Else
                            If zeki_gemi(0, i) > yapay_zeka_yardim(0, yapayzekayardim_index) Then
                                zeki_gemi(0, i) -= 1    'Yapay zeka yardımı sol tarafta ise sola doğru yaklaş
                            Else
                                zeki_gemi(0, i) += 1    'Yapay zeka yardımı sağda ise sağa doğru yaklaş
                            End If
                            If mod2 = 1 Then zeki_gemi(1, i) -= 1
                        End If
                    End If
                Else                                        'Yapay_zeka_yardim açık değilse (Yani kendi rotasını izliyor.)
                    ' No helper: an enemy below this one whose x lies in the window x − 20 < xj <
                    ' x + 10 suppresses firing. Without one, the ship fires downward on each tick
                    ' that this test passes while y > 10.
                    boolsonuc3 = False
                    For j = 0 To zekigemi_sayac - 1   'Yanında Uçak Var Mı? Engel Yap Vtş Uçaklar Birbirine Girmesin.
                        If zeki_gemi(1, j) < zeki_gemi(1, i) Then
                            If zeki_gemi(0, j) < zeki_gemi(0, i) + 10 And zeki_gemi(0, j) + 10 > zeki_gemi(0, i) - 10 Then
                                boolsonuc3 = True
                                Exit For
                            End If
                        End If
                    Next
                    If boolsonuc3 = True Then       'Yanında Uçak Bulunuyorsa
                    Else                            'Yanında Uçak yoksa
                        If zeki_gemi(1, i) > 10 Then
                            mermisayac += 1             'Mermi Koordinat Sayacını Artır
                            ReDim Preserve mermiler(2, mermisayac - 1)  'Dizi Yeniden Boyutlandır
                            mermiler(0, mermisayac - 1) = zeki_gemi(0, i) + 6
                            mermiler(1, mermisayac - 1) = zeki_gemi(1, i) - 5
                            mermiler(2, mermisayac - 1) = 2
                        End If
                    End If
                    boolsonuc3 = False
                    For j = 0 To zekigemi_sayac - 1   'Önünde Uçak Var Mı? Yoksa Kendi Yoluna Devam Et.
                        If zeki_gemi(1, j) < zeki_gemi(1, i) And zeki_gemi(1, j) + 10 > zeki_gemi(1, i) Then
                            ' "In front" depends on where the other ship is relative to the
                            ' player. If it is left of ucak_x, the code looks for a ship just to
                            ' this one's left; otherwise, just to its right.
                            If zeki_gemi(0, j) < ucak_x Then
                                If zeki_gemi(0, j) < zeki_gemi(0, i) And zeki_gemi(0, j) + 10 > zeki_gemi(0, i) Then
                                    boolsonuc3 = True
                                    Exit For
                                End If
                            Else
                                If zeki_gemi(0, j) > zeki_gemi(0, i) And zeki_gemi(0, j) - 10 < zeki_gemi(0, i) Then
                                    boolsonuc3 = True
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                    If boolsonuc3 = True Then     'Önünde Uçak Bulunuyorsa Yine Çarpışmamak İçin bekle
                        If mod2 = 1 Then zeki_gemi(1, i) -= 1
                    Else
                        ' When the way is clear the ship moves one unit toward ucak_x and one unit
                        ' down each tick, faster than the scroll's one unit per two ticks. When
                        ' its x already equals ucak_x it only descends.
                        If zeki_gemi(0, i) < ucak_x Then
                            zeki_gemi(0, i) += 1
                            zeki_gemi(1, i) -= 1
                        ElseIf zeki_gemi(0, i) > ucak_x Then
                            zeki_gemi(0, i) -= 1
                            zeki_gemi(1, i) -= 1
                        Else
                            zeki_gemi(1, i) -= 1
                        End If
                    End If
                End If
            Next
        End If
        ' Destroys enemies that run into map objects. k and m are the enemy's offsets from the
        ' 10-unit grid. For m, the screen y is shifted by mod2 + 10 − alt_base into map-row space.
        ' A ship aligned on both axes is not tested. One aligned in x tests two stacked cells in
        ' its column, one aligned in y tests two side-by-side cells, and a misaligned one tests
        ' the 2×2 block it overlaps.
        If zekigemi_sayac <> 0 Then                       'Ekranda rakip uçak varsa
            For i = 0 To zekigemi_sayac - 1
                If i < zekigemi_sayac Then              'Hata aldırmamak için sağlama
                    k = zeki_gemi(0, i) Mod 10
                    ' Example: x 30, y 57, alt_base 5, mod2 1. Then k = 0 and 57 + 1 + 10 − 5 = 63
                    ' gives m = 3, so the code tests column 3 at rows [base] + 6 and [base] + 7.
                    m = (zeki_gemi(1, i) + mod2 + 10 - alt_base) Mod 10
                    ' Ships that have sunk below y 2, or that sit exactly on x 0 or x 190, go to
                    ' zeki_gemi_sil with no explosion or score. Continue For then skips the grid
                    ' test for that index.
                    If zeki_gemi(1, i) < 2 Or zeki_gemi(0, i) = 0 Or zeki_gemi(0, i) = 190 Then zeki_gemi_sil(i) : Continue For 'Meteor ekranın altına inerse sil Veya kenara kaçarsa sil
                    If k = 0 And m = 0 Then                         'Düzgün ateş edebileceği koordinatta ise
                    ElseIf k = 0 Then
                        If harita([base] + ((zeki_gemi(1, i) + mod2 + 10 - alt_base) \ 10), (zeki_gemi(0, i) \ 10)) <> 0 Then  'Önünde nesne varsa yok et.
                            ' On contact the map cell at the ship's unadjusted row y \ 10 is set
                            ' to 11, which the drawing loop plays as an explosion ending in an
                            ' empty cell. A patlama entry with lifetime 4 is also added at the
                            ' ship's position.
                            harita([base] + (zeki_gemi(1, i) \ 10), zeki_gemi(0, i) \ 10) = 11
                            patlama_sayac += 1
                            ReDim Preserve patlama(2, patlama_sayac - 1)
                            patlama(0, patlama_sayac - 1) = zeki_gemi(0, i)
                            patlama(1, patlama_sayac - 1) = zeki_gemi(1, i)
                            patlama(2, patlama_sayac - 1) = 4
                            zeki_gemi_sil(i)                    'Meteoru yok et.
                        ElseIf harita([base] + ((zeki_gemi(1, i) + mod2 + 10 - alt_base) \ 10 + 1), (zeki_gemi(0, i) \ 10)) <> 0 Then  'Önünde nesne varsa yok et.
                            harita([base] + (zeki_gemi(1, i) \ 10), zeki_gemi(0, i) \ 10) = 11
                            patlama_sayac += 1
                            ReDim Preserve patlama(2, patlama_sayac - 1)
                            patlama(0, patlama_sayac - 1) = zeki_gemi(0, i)
                            patlama(1, patlama_sayac - 1) = zeki_gemi(1, i)
                            patlama(2, patlama_sayac - 1) = 4
                            zeki_gemi_sil(i)                    'Meteoru yok et.
                        End If
                    ElseIf m = 0 Then
                        If harita([base] + ((zeki_gemi(1, i) + mod2 + 10 - alt_base) \ 10), (zeki_gemi(0, i) \ 10)) <> 0 Then  'Önünde nesne varsa yok et.
                            harita([base] + (zeki_gemi(1, i) \ 10), zeki_gemi(0, i) \ 10) = 11
                            patlama_sayac += 1
                            ReDim Preserve patlama(2, patlama_sayac - 1)
                            patlama(0, patlama_sayac - 1) = zeki_gemi(0, i)
                            patlama(1, patlama_sayac - 1) = zeki_gemi(1, i)
                            patlama(2, patlama_sayac - 1) = 4
                            zeki_gemi_sil(i)                    'Meteoru yok et.
                        ElseIf harita([base] + ((zeki_gemi(1, i) + mod2 + 10 - alt_base) \ 10), (zeki_gemi(0, i) \ 10 + 1)) <> 0 Then  'Önünde nesne varsa yok et.
                            harita([base] + (zeki_gemi(1, i) \ 10), zeki_gemi(0, i) \ 10 + 1) = 11
                            patlama_sayac += 1
                            ReDim Preserve patlama(2, patlama_sayac - 1)
                            patlama(0, patlama_sayac - 1) = zeki_gemi(0, i)
                            patlama(1, patlama_sayac - 1) = zeki_gemi(1, i)
                            patlama(2, patlama_sayac - 1) = 4
                            zeki_gemi_sil(i)                    'Meteoru yok et.
                        End If
                    Else
                        If harita([base] + ((zeki_gemi(1, i) + mod2 + 10 - alt_base) \ 10), (zeki_gemi(0, i) \ 10)) <> 0 Then  'Önünde nesne varsa yok et.
                            harita([base] + (zeki_gemi(1, i) \ 10 + 1), zeki_gemi(0, i) \ 10) = 11
                            patlama_sayac += 1
                            ReDim Preserve patlama(2, patlama_sayac - 1)
                            patlama(0, patlama_sayac - 1) = zeki_gemi(0, i)
                            patlama(1, patlama_sayac - 1) = zeki_gemi(1, i)
                            patlama(2, patlama_sayac - 1) = 4
                            zeki_gemi_sil(i)                    'Meteoru yok et.
                        ElseIf harita([base] + ((zeki_gemi(1, i) + mod2 + 10 - alt_base) \ 10 + 1), (zeki_gemi(0, i) \ 10)) <> 0 Then  'Önünde nesne varsa yok et.
                            harita([base] + (zeki_gemi(1, i) \ 10 + 1), zeki_gemi(0, i) \ 10) = 11
                            patlama_sayac += 1
                            ReDim Preserve patlama(2, patlama_sayac - 1)
                            patlama(0, patlama_sayac - 1) = zeki_gemi(0, i)
                            patlama(1, patlama_sayac - 1) = zeki_gemi(1, i)
                            patlama(2, patlama_sayac - 1) = 4
                            zeki_gemi_sil(i)                    'Meteoru yok et.
                        ElseIf harita([base] + ((zeki_gemi(1, i) + mod2 + 10 - alt_base) \ 10 + 1), (zeki_gemi(0, i) \ 10 + 1)) <> 0 Then  'Önünde nesne varsa yok et.
                            harita([base] + (zeki_gemi(1, i) \ 10 + 1), zeki_gemi(0, i) \ 10 + 1) = 11
                            patlama_sayac += 1
                            ReDim Preserve patlama(2, patlama_sayac - 1)
                            patlama(0, patlama_sayac - 1) = zeki_gemi(0, i)
                            patlama(1, patlama_sayac - 1) = zeki_gemi(1, i)
                            patlama(2, patlama_sayac - 1) = 4
                            zeki_gemi_sil(i)                    'Meteoru yok et.
                        ElseIf harita([base] + ((zeki_gemi(1, i) + mod2 + 10 - alt_base) \ 10), (zeki_gemi(0, i) \ 10 + 1)) <> 0 Then  'Önünde nesne varsa yok et.
                            harita([base] + (zeki_gemi(1, i) \ 10 + 1), zeki_gemi(0, i) \ 10 + 1) = 11
                            patlama_sayac += 1
                            ReDim Preserve patlama(2, patlama_sayac - 1)
                            patlama(0, patlama_sayac - 1) = zeki_gemi(0, i)
                            patlama(1, patlama_sayac - 1) = zeki_gemi(1, i)
                            patlama(2, patlama_sayac - 1) = 4
                            zeki_gemi_sil(i)                    'Meteoru yok et.
                        End If
                    End If
                End If
            Next
        End If
        ' Helper markers sink 1 unit on mod2 = 1 ticks, the same pace as the scroll, so they stay
        ' fixed on the map. Once y reaches exactly 0 they are passed to yapay_zeka_yardim_sil.
        If yapayzekayardim_sayac <> 0 And mod2 = 1 Then     'YapayZekaYardimini Yavaşlat
            For i = 0 To yapayzekayardim_sayac - 1
                If i < yapayzekayardim_sayac Then
                    yapay_zeka_yardim(1, i) -= 1
                    If yapay_zeka_yardim(1, i) = 0 Then yapay_zeka_yardim_sil(i)
                End If
            Next
        End If
        ' Laser-against-laser pass over each pair with j > i. Do While re-reads mermisayac on
        ' every pass, so removals shorten the scan. A pair is removed if their points coincide. It
        ' is also removed if a code-0 and a code-2 laser share x with laser i less than 10 units
        ' below laser j. Likewise if a code-1 and a code-3 laser share y with i less than 10 units
        ' left of j.
        If mermisayac > 1 Then                              'Mermilerde 2. Kademe (Bu sayede sol kısmındaki tarama tekrardan dönerken sıçramaz)
            i = 0
            Do While i < mermisayac
                j = i + 1
                Do While j < mermisayac
                    If mermiler(0, i) = mermiler(0, j) And mermiler(1, i) = mermiler(1, j) Then      'Mermiler denk geliyorsa, Mermi patlama animasyonu yap
                        mermi_sil(j)
                        i += 1
                        mermi_sil(i)
                        Exit Do                                                                         'Döngüden çık
                    ElseIf mermiler(2, i) = 0 And mermiler(2, j) = 2 Or mermiler(2, i) = 2 And mermiler(2, j) = 0 Then  'Aşağı-Yukarı Lazer Düşey Çarpışma
                        If mermiler(0, i) = mermiler(0, j) Then                                         'Çarpışmaları için x değerleri eşit olmalı.
                            If mermiler(1, i) < mermiler(1, j) And mermiler(1, i) + 10 > mermiler(1, j) Then   'y değerleri çarpışıyorsa
                                mermi_sil(j)
                                i += 1
                                mermi_sil(i)
                                Exit Do                                         'Döngüden çık
                            End If
                        End If
                    ElseIf mermiler(2, i) = 1 And mermiler(2, j) = 3 Or mermiler(2, i) = 3 And mermiler(2, j) = 1 Then  'Sağ-Sol Lazer Düşey Çarpışma
                        If mermiler(1, i) = mermiler(1, j) Then                                         'Çarpışmaları için y değerleri eşit olmalı
                            If mermiler(0, i) < mermiler(0, j) And mermiler(0, i) + 10 > mermiler(0, j) Then    'x değerleri çarpışıyorsa
                                mermi_sil(j)
                                i += 1
                                mermi_sil(i)
                                Exit Do                                         'Döngüden çık
                            End If
                        End If
                    End If
                    j += 1
                Loop
                i += 1
            Loop
        End If
        ' Laser-against-enemy test. A laser point strictly inside an enemy's box (x < lx < x + 10,
        ' y < ly < y + 10) scores 500 and adds an explosion.
        If Not mermisayac = 0 And Not zekigemi_sayac = 0 Then   'Ateşlediğimiz mermi diğer düşmanımıza çarpıyor mu?
            For i = 0 To mermisayac - 1
                If i < mermisayac Then                          'Hata aldırmamak için sağlama
                    For j = 0 To zekigemi_sayac - 1
                        If j < zekigemi_sayac Then              'Hata aldırmamak için sağlama
                            If mermiler(0, i) > zeki_gemi(0, j) And mermiler(0, i) < zeki_gemi(0, j) + 10 Then
                                If mermiler(1, i) > zeki_gemi(1, j) And mermiler(1, i) < zeki_gemi(1, j) + 10 Then
                                    puan += 500                             'Puana ekle, Ekrandan kaldır.
                                    patlama_sayac += 1
                                    ReDim Preserve patlama(2, patlama_sayac - 1)
                                    patlama(0, patlama_sayac - 1) = zeki_gemi(0, j)
                                    patlama(1, patlama_sayac - 1) = zeki_gemi(1, j)
                                    patlama(2, patlama_sayac - 1) = 4
                                    ' m saves i around zeki_gemi_sil, and i is restored from it. j
                                    ' −= 1 makes the inner Next revisit the same enemy index. k is
                                    ' reused as a flag: it is 1 when j has dropped below 0.
                                    m = i
                                    zeki_gemi_sil(j)
                                    j -= 1                        'Yavaş düşenler problemi veriyordu,
                                    i = m                                       'bu yöntemle çözüldü. ;)
                                    If j < 0 Then                               'Eğer sayaç eksi sayıya ulaşmadıysa
                                        k = 1                                   'İleride if'e sokmamak için belirtici 1
                                    Else
                                        k = 0
                                    End If
                                    ' A laser at power 0 is removed and its enemy scan ends.
                                    ' Otherwise it loses one power level and flies on. A type-20
                                    ' laser therefore destroys up to three enemies, being removed
                                    ' on the third hit.
                                    If mermiler(2, i) \ 10 = 0 Then mermi_sil(i) : Exit For 'Burada acil bir problem dizi indisli olacak oluyor orası Exit For le çözüldü.
                                    mermiler(2, i) -= 10                'Lazer yok olmasın diye lazer seviyesini düşür
                                    If k = 1 Then Exit For
                                End If
                            End If
                        End If
                    Next
                End If
            Next
        End If
        ' Laser-against-map test at map row [base] + y \ 10, column x \ 10. A laser can reach x
        ' 200 before its edge check drops it, which gives column 20, so 20 is clamped to 19. j is
        ' the cell's tens digit and selects the reaction.
        If mermisayac <> 0 Then                                 'Lazerin engele çarpma kontrolü
            For i = 0 To mermisayac - 1
                If i < mermisayac Then
                    k = mermiler(0, i) \ 10                     'x değeri
                    m = mermiler(1, i) \ 10                     'y koordinatı
                    If k = 20 Then k = 19                       'Engelin devam etme kısmını kapat.
                    j = harita([base] + m, k) \ 10
                    If harita([base] + m, k) <> 0 Then
                        ' A cell of exactly 1 scores 10 and becomes 2. That starts the 2–9
                        ' sequence in the drawing loop, which spreads to neighbouring 1s.
                        If harita(([base] + m), k) = 1 Then
                            puan += 10
                            harita([base] + m, k) = 2
                            mermi_sil(i)
                        ElseIf j = 2 Then      'Populasyon var ise yok et.
                            harita([base] + m, k) = 11
                            mermi_sil(i)
                        ElseIf j = 3 Then      'Küçük kayış var ise yok et.
                            puan += 10
                            harita([base] + m, k) = 11
                            mermi_sil(i)
                        ElseIf j = 8 Then      'Yağ Fıçısı var ise yok et.
                            puan += 100
                            harita([base] + m, k) = 11
                            mermi_sil(i)
                        ElseIf j = 9 Then      'Fabrika var ise yok et.
                            puan += 100
                            harita([base] + m, k) = 11
                            mermi_sil(i)
                        ElseIf harita([base] + m, k) > 100 And harita([base] + m, k) < 161 Then
                            puan += 50
                            harita([base] + m, k) = 11
                            mermi_sil(i)
                        ElseIf j = 4 Or j = 5 Or j = 6 Or j = 7 Then  'Meteor Var İse
                            puan += 10
                            ' A weaker laser adds (p + 1) × 10 to the cell, pushing it into a
                            ' higher band without ever passing band 7, since p + 1 ≤ 7 − j. The
                            ' laser is then removed. For example, p 1 against a 45 cell turns it
                            ' into 65.
                            If mermiler(2, i) \ 10 < 7 - j Then   'Meteorun lazere gücü büyükse (Meteor tayfında gezinmek!)
                                'nasılsa farkı aldık. ;)
                                harita([base] + m, k) += (mermiler(2, i) \ 10 + 1) * 10
                                ' The neighbour the laser came from gets a four-frame flash. That
                                ' is the row below for code 0 (value 171), the column to the left
                                ' for code 1 (175), the row above for code 2 (179) and the column
                                ' to the right for code 3 (183).
                                If mermiler(2, i) Mod 10 = 0 Then      'Sağa doğru lazer ve meteor tayfında :P
                                    harita([base] + (m - 1), k) = 171 + 4 * (mermiler(2, i) Mod 10)
                                ElseIf mermiler(2, i) Mod 10 = 1 Then  'Aşağıya doğru lazer ve meteor tayfında :P
                                    harita([base] + m, k - 1) = 171 + 4 * (mermiler(2, i) Mod 10)
                                ElseIf mermiler(2, i) Mod 10 = 2 Then  'Sola doğru lazer ve meteor tayfında :P
                                    harita([base] + (m + 1), k) = 171 + 4 * (mermiler(2, i) Mod 10)
                                ElseIf mermiler(2, i) Mod 10 = 3 Then  'Yukarıya doğru lazer ve meteor tayfında :P
                                    harita([base] + m, k + 1) = 171 + 4 * (mermiler(2, i) Mod 10)
                                End If
                                mermi_sil(i)                        'Lazeri meteorun tayfında kaybettir!
                            ElseIf mermiler(2, i) \ 10 = 7 - j Then 'Meteor ve lazer gücü eşit ise :OO
                                harita([base] + m, k) = 11          'meteoru da lazeri de yok et :D
                                mermi_sil(i)
                            Else                                    'meteor gücü büyükse
                                harita([base] + m, k) = 11          'meteoru patlat
                                ' A stronger laser explodes the cell and loses 8 − j power levels.
                                ' For example, p 5 against a 45 cell leaves p 1.
                                mermiler(2, i) += (j - 8) * 10      'lazer yarılanarak azalsın :D
                            End If
                        End If
                    End If
                End If
            Next
        End If
        ' Laser-against-player test over the ship's box ucak_x < x < ucak_x + 10, 10 < y < 20. A
        ' hit costs 25 of can and 150 points (floored at 0) and starts the red-background
        ' countdown.
        If mermisayac <> 0 Then                                 'Lazerin bize çarpma kontrolü
            For i = 0 To mermisayac - 1
                If i < mermisayac Then                          'Önce demir çarptığı için sağlama yapılıyor.
                    If mermiler(0, i) > ucak_x And mermiler(0, i) < ucak_x + 10 Then       'Eğer uçağın sınırları içindeyse
                        If mermiler(1, i) > 10 And mermiler(1, i) < 20 Then                 'Y değeri de sınırlar içindeyse
                            can -= 25                       'Canı azalt!
                            harita_kirmizi = harita_kirmizilik_suresi  'haritayı sinirlendir
                            If puan > 150 Then puan -= 150 Else puan = 0
                            ' Game over needs hak = 0 and can exactly 0; with can starting at 100,
                            ' that is four hits. The timer stops before the modal message box,
                            ' skor_ekle runs after it, and the tick ends without drawing.
                            If hak = 0 And can = 0 Then                   'Eğer madem bir hakin kalmadı
                                MenuDuraklatDevam.Enabled = False         'Bölüm sonuymuşuz gibi işlemleri yapıyoruz
                                MenuOyunuKaydet.Enabled = False
                                Timer1.Enabled = False
                                ProgressBarCan.Value = 0
                                MessageBox.Show("Bölümde tüm haklarınızı bitirdiniz. Oyun bitti!")
                                skor_ekle()
                                Exit Sub
                            End If
                            ' While lives remain, can at or below 0 spends one hak and refills can
                            ' to 100.
                            If can <= 0 Then        'Eğer canın bittiyse
                                hak = hak - 1     'Bir hak düşür.
                                can = 100
                            End If
                            mermi_sil(i)
                        End If
                    End If
                End If
            Next
        End If
        ' Gift pickup. The ship covers map rows [base] + 1 and [base] + 2, in column ucak_x \ 10
        ' and in the next column while that is at most 19. A cell with tens digit 2 is cleared and
        ' its ones digit is passed to hediye_al through hediye_no; for example, cell 23 gives
        ' hediye_no 3. Gifts are handled first, so the crash checks below only see other cells.
        If harita([base] + 2, ucak_x \ 10) \ 10 = 2 Then        'Eğer hediye kutularıyla çarpıştıysa
            hediye_no = harita([base] + 2, ucak_x \ 10) - 20
            harita([base] + 2, ucak_x \ 10) = 0
            hediye_al()
        End If
        If harita([base] + 1, ucak_x \ 10) \ 10 = 2 Then        'Eğer hediye kutularıyla çarpıştıysa
            hediye_no = harita([base] + 1, ucak_x \ 10) - 20
            harita([base] + 1, ucak_x \ 10) = 0
            hediye_al()
        End If
        If ucak_x \ 10 + 1 <= 19 Then
            If harita([base] + 2, ucak_x \ 10 + 1) \ 10 = 2 Then        'Eğer hediye kutularıyla çarpıştıysa
                hediye_no = harita([base] + 2, ucak_x \ 10 + 1) - 20
                harita([base] + 2, ucak_x \ 10 + 1) = 0
                hediye_al()
            End If
            If harita([base] + 1, ucak_x \ 10 + 1) \ 10 = 2 Then        'Eğer hediye kutularıyla çarpıştıysa
                hediye_no = harita([base] + 1, ucak_x \ 10 + 1) - 20
                harita([base] + 1, ucak_x \ 10 + 1) = 0
                hediye_al()
            End If
        End If
        ' Any other non-empty cell under the ship is cleared and nesneye_çarpmak is called. When
        ' that returns True the tick ends at once, skipping the remaining checks and all drawing.
        If harita([base] + 2, ucak_x \ 10) <> 0 Then              'Meteor veya nesne ile çarpışma
            harita([base] + 2, ucak_x \ 10) = 0             'varsa her ikisini de yok et.
            If nesneye_çarpmak() = True Then Exit Sub
        End If
        If harita([base] + 1, ucak_x \ 10) <> 0 Then              'Meteor veya nesne ile çarpışma
            harita([base] + 1, ucak_x \ 10) = 0             'varsa her ikisini de yok et.
            If nesneye_çarpmak() = True Then Exit Sub
        End If
        If ucak_x \ 10 + 1 <= 19 Then
            If harita([base] + 2, ucak_x \ 10 + 1) <> 0 Then              'Meteor veya nesne ile çarpışma
                harita([base] + 2, ucak_x \ 10 + 1) = 0             'varsa her ikisini de yok et.
                If nesneye_çarpmak() = True Then Exit Sub
            End If
            If harita([base] + 1, ucak_x \ 10 + 1) <> 0 Then              'Meteor veya nesne ile çarpışma
                harita([base] + 1, ucak_x \ 10 + 1) = 0             'varsa her ikisini de yok et.
                If nesneye_çarpmak() = True Then Exit Sub
            End If
        End If
        ' Ramming. An enemy with x within 10 units of ucak_x and y between 10 and 20 is removed
        ' and costs 1000 points, floored at 0. It also turns the background red but leaves can
        ' unchanged.
        If zekigemi_sayac <> 0 Then                     'Eğer bizim uçağımızla rakip uçak çarpışıyorsa
            For i = 0 To zekigemi_sayac - 1
                If i < zekigemi_sayac Then              'Hata aldırmamak için sağlama
                    If ucak_x - 10 < zeki_gemi(0, i) And ucak_x + 10 > zeki_gemi(0, i) Then
                        If zeki_gemi(1, i) > 10 And zeki_gemi(1, i) < 20 Then       'Çarpışma varsa
                            zeki_gemi_sil(i)          'Sil puan oyna
                            harita_kirmizi = harita_kirmizilik_suresi  'haritayı sinirlendir
                            If puan > 1000 Then puan -= 1000 Else puan = 0
                        End If
                    End If
                End If
            Next
        End If
        ' Scroll step. mod2 alternates 0 and 1, and alt_base falls by 1 every second tick. When
        ' alt_base reaches 0 it wraps to 10 and [base] moves up one row, so a map row passes in 20
        ' ticks. Earlier tests of mod2 = 1 ran on the tick where this step scrolls, and the
        ' drawing below sees mod2 = 0 on that same tick.
        mod2 += 1
        If mod2 = 2 Then        'Ekran Aşağı Kaydır Mod2=1 İse Uçakları De Yürüt
            alt_base -= 1
            mod2 = 0
        End If
        If alt_base = 0 Then alt_base = 10 : [base] += 1
        ' Counts down the red-background period that hits set to harita_kirmizilik_suresi.
        If harita_kirmizi > 0 Then harita_kirmizi -= 1  'haritanın kırmızılık bölümü
        ' Draws the 21 × 20 window of the map starting at row [base], and advances the animation
        ' state of each cell in view. The value's tens digit picks the kind of cell and the ones
        ' digit its frame. Cells outside the window do not advance.
        For i = 0 To 20                                         'Haritayı ekrana yapıştır BÖLÜM
            For j = 0 To 19
                If harita([base] + i, j) = 0 Then       'Haritada bir nesne varsa
                    If harita_kirmizi <> 0 Then
                        ' The red background is used while harita_kirmizi counts down after a hit.
                        OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(69))
                    Else
                        OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(57))
                    End If
                ElseIf harita([base] + i, j) \ 10 = 0 Then         'Çizilecek nesneye göre kaplama seç
                    If harita([base] + i, j) = 1 Then
                        OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(0))    'saç bandı
                    Else
                        If harita([base] + i, j) < 6 Then
                            OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(harita([base] + i, j) + 46))
                        Else
                            OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(57))
                        End If
                        ' At 9 the cell is cleared. The <> 0 test below keeps it from being bumped
                        ' back to 1.
                        If harita([base] + i, j) = 9 Then       'eğer 9 ise 0 yap
                            harita([base] + i, j) = 0
                        ElseIf harita([base] + i, j) = 6 Then
                            ' The bounds tests keep i ± 1 within 0..20 and j ± 1 within 0..19, the
                            ' drawn window, so a blast never reaches rows that are not being drawn
                            ' or column 20.
                            If i + 1 <= 20 And j + 1 <= 19 Then
                                If harita([base] + i + 1, j + 1) = 1 Then
                                    harita([base] + i + 1, j + 1) = 2
                                    puan += 10
                                ElseIf harita([base] + i + 1, j + 1) < 1 Or harita([base] + i + 1, j + 1) > 9 Then
                                    harita([base] + i + 1, j + 1) = 11
                                    puan += 10
                                End If
                            End If
                            If i <= 20 And j + 1 <= 19 Then
                                If harita([base] + i, j + 1) = 1 Then
                                    harita([base] + i, j + 1) = 2
                                    puan += 10
                                ElseIf harita([base] + i, j + 1) < 1 Or harita([base] + i, j + 1) > 9 Then
                                    harita([base] + i, j + 1) = 11
                                    puan += 10
                                End If
                            End If
                            If i + 1 <= 20 And j <= 19 Then
                                If harita([base] + i + 1, j) = 1 Then
                                    harita([base] + i + 1, j) = 2
                                    puan += 10
                                ElseIf harita([base] + i + 1, j) < 1 Or harita([base] + i + 1, j) > 9 Then
                                    harita([base] + i + 1, j) = 11
                                    puan += 10
                                End If
                            End If
                            If i <= 20 And j >= 1 Then
                                If harita([base] + i, j - 1) = 1 Then
                                    harita([base] + i, j - 1) = 2
                                    puan += 10
                                ElseIf harita([base] + i, j - 1) < 1 Or harita([base] + i, j - 1) > 9 Then
                                    harita([base] + i, j - 1) = 11
                                    puan += 10
                                End If
                            End If
                            If i >= 1 And j <= 19 Then
                                If harita([base] + i - 1, j) = 1 Then
                                    harita([base] + i - 1, j) = 2
                                    puan += 10
                                ElseIf harita([base] + i - 1, j) < 1 Or harita([base] + i - 1, j) > 9 Then
                                    harita([base] + i - 1, j) = 11
                                    puan += 10
                                End If
                            End If
                            If i >= 1 And j >= 1 Then
                                If harita([base] + i - 1, j - 1) = 1 Then
                                    harita([base] + i - 1, j - 1) = 2
                                    puan += 10
                                ElseIf harita([base] + i - 1, j - 1) < 1 Or harita([base] + i - 1, j - 1) > 9 Then
                                    harita([base] + i - 1, j - 1) = 11
                                    puan += 10
                                End If
                            End If
                            If i + 1 <= 20 And j >= 1 Then
                                If harita([base] + i + 1, j - 1) = 1 Then
                                    harita([base] + i + 1, j - 1) = 2
                                    puan += 10
                                ElseIf harita([base] + i + 1, j - 1) < 1 Or harita([base] + i + 1, j - 1) > 9 Then
                                    harita([base] + i + 1, j - 1) = 11
                                    puan += 10
                                End If
                            End If
                            If i >= 1 And j + 1 <= 19 Then
                                If harita([base] + i - 1, j + 1) = 1 Then
                                    harita([base] + i - 1, j + 1) = 2
                                    puan += 10
                                ElseIf harita([base] + i - 1, j + 1) < 1 Or harita([base] + i - 1, j + 1) > 9 Then
                                    harita([base] + i - 1, j + 1) = 11
                                    puan += 10
                                End If
                            End If
                        End If
                        If harita([base] + i, j) <> 0 Then
                            harita([base] + i, j) += 1
                        End If
                    End If
                ElseIf harita([base] + i, j) \ 10 = 1 Then          'Çizilecek nesneye göre kaplama seç
                    k = harita([base] + i, j) - 10
                    OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama((k - 1) \ 2 + 48))  'meteorlar
                    harita([base] + i, j) += 1
                    If k = 8 Then harita([base] + i, j) = 0     'meteor patlamış ise sil
                ElseIf harita([base] + i, j) \ 10 = 2 Then          'Çizilecek nesneye göre kaplama seç
                    k = harita([base] + i, j) - 20
                    OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(k + 42))
                ElseIf harita([base] + i, j) \ 10 = 3 Then          'Çizilecek nesneye göre kaplama seç
                    ' Bands 30–79 take a texture index offset from the value itself. For example,
                    ' 45 uses kaplama(45 − 38) = kaplama(7).
                    OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(harita([base] + i, j) + 29))  'güzellikler
                ElseIf harita([base] + i, j) \ 10 = 4 Then  'Arazi 3 ayaklı zırhlı
                    OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(harita([base] + i, j) - 38))
                ElseIf harita([base] + i, j) \ 10 = 5 Then  'Arazi 2 ayaklı zırhlı
                    OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(harita([base] + i, j) - 39))
                ElseIf harita([base] + i, j) \ 10 = 6 Then  'Arazi Ayaklı Zırhli
                    OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(harita([base] + i, j) - 40))
                ElseIf harita([base] + i, j) \ 10 = 7 Then  'Arazi Rampa Zırhlı
                    OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(harita([base] + i, j) - 41))
                ElseIf harita([base] + i, j) \ 10 = 8 Then  'Sabit Silah Kaleleri
                    k = harita([base] + i, j) - 80
                    m = 2
                    If k = 1 Then                           'Sabit silah fonk. var
                        kale_ates_et()
                    ElseIf k = 2 Then
                        kale_ates_et()
                        harita([base] + i, j) += 1
                    ElseIf k = 3 Then
                        harita([base] + i, j) -= 1
                    ElseIf k = 4 Then
                        kale_ates_et()
                        harita([base] + i, j) += 1
                    ElseIf k = 5 Or k = 6 Then
                        harita([base] + i, j) += 1
                    ElseIf k = 7 Then
                        harita([base] + i, j) -= 3
                    End If
                    OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(1))
                ElseIf harita([base] + i, j) = 99 Then      'Rakip uçağı ekle.
                    zekigemi_sayac += 1                     'Yapay zeka grubuna ekle. :D
                    ReDim Preserve zeki_gemi(1, zekigemi_sayac - 1)
                    zeki_gemi(0, zekigemi_sayac - 1) = (j + 2) * 10 - 20
                    zeki_gemi(1, zekigemi_sayac - 1) = i * 10 + alt_base - 10
                    harita([base] + i, j) = 0
                ElseIf harita([base] + i, j) \ 10 = 9 Then  'Diğer Sabit Silahlar
                    k = harita([base] + i, j) - 90
                    m = 2
                    If k = 1 Then                           'Sabit silah fonk. var
                        kale_ates_et()
                        harita([base] + i, j) += 1
                    ElseIf k = 8 Then
                        harita([base] + i, j) = 91
                    Else
                        harita([base] + i, j) += 1
                    End If
                    OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(1))
                    'KALELER
                ElseIf harita([base] + i, j) = 100 Then  'Yapay zeka yardimcagi uçağı ekle.
                    OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(57))
                    harita([base] + i, j) = 0
                    yapayzekayardim_sayac += 1                     'Yapay zeka yardimcagi grubuna ekle. :D
                    ReDim Preserve yapay_zeka_yardim(1, yapayzekayardim_sayac - 1)
                    yapay_zeka_yardim(0, yapayzekayardim_sayac - 1) = (j + 2) * 10 - 20
                    yapay_zeka_yardim(1, yapayzekayardim_sayac - 1) = i * 10 + alt_base - mod2 - 10
                ElseIf harita([base] + i, j) > 100 And harita([base] + i, j) < 161 Then
                    If i = 0 Then
                        harita([base] + i, j) = 0
                    Else
                        k = harita([base] + i, j) - 100
                        m = (k - 1) \ 15
                        k = k Mod 15
                        If k = 0 Then k = 15
                        If k = 1 Then                           'Sabit silah fonk. var
                            kale_ates_et()
                        ElseIf k = 2 Then
                            harita([base] + i, j) += 1
                        ElseIf k = 3 Then
                            kale_ates_et()
                            harita([base] + i, j) -= 1
                        ElseIf k >= 4 And k <= 6 Then
                            harita([base] + i, j) += 1
                        ElseIf k = 7 Then
                            kale_ates_et()
                            harita([base] + i, j) -= 3
                        ElseIf k = 8 Or k = 9 Or k = 10 Or k = 11 Or k = 12 Or k = 13 Or k = 14 Then
                            harita([base] + i, j) += 1
                        ElseIf k = 15 Then
                            kale_ates_et()
                            harita([base] + i, j) -= 7
                        End If
                        OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(m + 39))
                    End If
                ElseIf harita([base] + i, j) > 170 And harita([base] + i, j) < 187 Then
                    k = harita([base] + i, j) - 170
                    m = (k - 1) \ 4
                    OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(m + 52))
                    harita([base] + i, j) += 1
                    If k Mod 4 = 0 Then harita([base] + i, j) = 0
                End If
                ' The cell quad's y is shifted by alt_base / 100 for smooth scrolling between
                ' map-row steps.
                OpenGL.glBegin(GL.GL_QUADS)                                  'Dörtgen çizmeye başla
                OpenGL.glTexCoord2f(1, 1)       'dokunun sag üst
                OpenGL.glVertex2f((j - 10) / 10 + (0.1), ((i - 10) / 10 + (alt_base / 100)))
                OpenGL.glTexCoord2f(0, 1)       'sol üst
                OpenGL.glVertex2f((j - 10) / 10, ((i - 10) / 10 + (alt_base / 100)))
                OpenGL.glTexCoord2f(0, 0)       'sol alt
                OpenGL.glVertex2f((j - 10) / 10, ((i - 10) / 10 + (alt_base / 100) - 0.1))
                OpenGL.glTexCoord2f(1, 0)       'sag alt
                OpenGL.glVertex2f((j - 10) / 10 + (0.1), ((i - 10) / 10 + (alt_base / 100) - 0.1))
                OpenGL.glEnd()                                                          'Dörtgen çizmeyi bitir.
            Next
        Next
        ' Special-weapon sweep. The coordinate climbs 2 units a tick, but only 1 on the tick where
        ' the map just scrolled, and the sweep ends once it passes 194. Each pass clears map row
        ' ozel_silah_koordinat \ 10: every non-empty cell becomes an explosion for 10 points,
        ' every enemy in that band is removed for 500, and every laser in it is removed.
        If ozel_silah_koordinat <> 0 Then
            If mod2 = 0 Then ozel_silah_koordinat -= 1
            ozel_silah_koordinat += 2
            If ozel_silah_koordinat > 194 Then ozel_silah_koordinat = 0
            If ozel_silah_koordinat <> 0 Then
                For j = 0 To 19
                    If harita([base] + ozel_silah_koordinat \ 10, j) <> 0 Then
                        harita([base] + ozel_silah_koordinat \ 10, j) = 11
                        puan += 10
                    End If
                    If zekigemi_sayac <> 0 Then                     'Eğer zeki gemi varsa
                        For i = 0 To zekigemi_sayac - 1
                            If i < zekigemi_sayac Then              'Hata aldırmamak için sağlama
                                ' An enemy is caught while its y \ 10 equals the sweep's; for
                                ' example, y 57 is hit while the coordinate is in 50–59.
                                If zeki_gemi(1, i) \ 10 = ozel_silah_koordinat \ 10 Then    'Eğer satır aynıysa
                                    zeki_gemi_sil(i)                'Yok et.
                                    puan += 500
                                End If
                            End If
                        Next
                    End If
                    If mermisayac <> 0 Then                     'Eğer lazer varsa
                        For i = 0 To mermisayac - 1             'Lazerleri yok et.
                            If i < mermisayac Then              'Hata aldırmamak için sağlama
                                If mermiler(1, i) \ 10 = ozel_silah_koordinat \ 10 Then     'Eğer satır aynıysa
                                    mermi_sil(i)                'Yok et.
                                End If
                            End If
                        Next
                    End If
                    ' Each of the 20 columns gets a strip 0.1 wide, spanning game y from
                    ' ozel_silah_koordinat to ozel_silah_koordinat + 2.
                    OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(59))
                    OpenGL.glBegin(GL.GL_QUADS)                                  'Dörtgen çizmeye başla
                    OpenGL.glTexCoord2f(1, 1)       'doku sag üst
                    OpenGL.glVertex2f((j * 10 - 100) / 100 + (0.1), (ozel_silah_koordinat - 98) / 100)
                    OpenGL.glTexCoord2f(0, 1)       'sol üst
                    OpenGL.glVertex2f((j * 10 - 100) / 100, (ozel_silah_koordinat - 98) / 100)
                    OpenGL.glTexCoord2f(0, 0)       'sol alt
                    OpenGL.glVertex2f((j * 10 - 100) / 100, (ozel_silah_koordinat - 100) / 100)
                    OpenGL.glTexCoord2f(1, 0)       'sag alt
                    OpenGL.glVertex2f((j * 10 - 100) / 100 + (0.1), (ozel_silah_koordinat - 100) / 100)
                    OpenGL.glEnd()                                                          'Dörtgen çizmeyi bitir.
                Next
            End If
        End If
        ' Explosions drift down 1 unit on the scroll tick so they stay with the map. An entry
        ' added with lifetime 4 is drawn three times and goes to patlama_sil after the frame in
        ' which it reaches 1.
        If patlama_sayac <> 0 Then                                  'Lazeri patlat animasyonu
            OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(48))
            For i = 0 To patlama_sayac - 1
                If i < patlama_sayac Then
                    If mod2 = 0 Then patlama(1, i) -= 1
                    patlama(2, i) -= 1
                    k = patlama(0, i)           '0,0 ile ekran orta x ve y'den şimdilik 1 ekran merkezden sağda
                    m = patlama(1, i)           '0.5,0.5 ile ekran orta x ve y'den şimdilik 1 sağ üst
                    OpenGL.glBegin(GL.GL_QUADS)                                  'Dörtgen çizmeye başla
                    OpenGL.glTexCoord2f(1, 1)       'doku sag üst
                    OpenGL.glVertex2f((k - 100) / 100 + (0.1), (0.1) + (m - 100) / 100)
                    OpenGL.glTexCoord2f(0, 1)       'sol üst
                    OpenGL.glVertex2f((k - 100) / 100, (0.1) + (m - 100) / 100)
                    OpenGL.glTexCoord2f(0, 0)       'sol alt
                    OpenGL.glVertex2f((k - 100) / 100, (m - 100) / 100)
                    OpenGL.glTexCoord2f(1, 0)       'sag alt
                    OpenGL.glVertex2f((k - 100) / 100 + (0.1), (m - 100) / 100)
                    OpenGL.glEnd()                                                          'Dörtgen çizmeyi bitir.
                    If patlama(2, i) = 1 Then patlama_sil(i)
                End If
            Next
        End If
        ' Enemies are drawn as 10 × 10 quads from their lower-left corner, all with kaplama(2).
        If zekigemi_sayac <> 0 Then                     'Eğer zeki gemi varsa
            OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(2))
            For i = 0 To zekigemi_sayac - 1
                k = zeki_gemi(0, i)
                m = zeki_gemi(1, i)
                OpenGL.glBegin(GL.GL_QUADS)                                  'Dörtgen çizmeye başla
                OpenGL.glTexCoord2f(1, 1)       'doku sag üst
                OpenGL.glVertex2f((k - 100) / 100 + (0.1), (0.1) + (m - 100) / 100)
                OpenGL.glTexCoord2f(0, 1)       'sol üst
                OpenGL.glVertex2f((k - 100) / 100, (0.1) + (m - 100) / 100)
                OpenGL.glTexCoord2f(0, 0)       'sol alt
                OpenGL.glVertex2f((k - 100) / 100, (m - 100) / 100)
                OpenGL.glTexCoord2f(1, 0)       'sag alt
                OpenGL.glVertex2f((k - 100) / 100 + (0.1), (m - 100) / 100)
                OpenGL.glEnd()                                                          'Dörtgen çizmeyi bitir.
            Next
        End If
        ' The ship fills game y 10..20 (GL −0.9..−0.8), the band the hit tests above use. Its tail
        ' fills y 0..10 below it.
        OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(56))     'ucak kaplama
        OpenGL.glBegin(GL.GL_QUADS)                                  'Dörtgen çizmeye başla
        OpenGL.glTexCoord2f(1, 1)       'dokunun sag üst
        OpenGL.glVertex2f((ucak_x - 100) / 100 + (0.1), -0.8)
        OpenGL.glTexCoord2f(0, 1)       'sol üst
        OpenGL.glVertex2f((ucak_x - 100) / 100, -0.8)
        OpenGL.glTexCoord2f(0, 0)       'sol alt
        OpenGL.glVertex2f((ucak_x - 100) / 100, -0.9)
        OpenGL.glTexCoord2f(1, 0)       'sag alt
        OpenGL.glVertex2f((ucak_x - 100) / 100 + (0.1), -0.9)
        OpenGL.glEnd()                                                          'Dörtgen çizmeyi bitir.
        ' ucak_kuyruk cycles 1–4 and picks kaplama(70..73), so the tail flickers through four
        ' frames.
        ucak_kuyruk += 1
        If ucak_kuyruk = 5 Then ucak_kuyruk = 1
        OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(ucak_kuyruk + 69))    'uçak kuyruk
        OpenGL.glBegin(GL.GL_QUADS)                                  'Dörtgen çizmeye başla
        OpenGL.glTexCoord2f(1, 1)       'dokunun sag üst
        OpenGL.glVertex2f((ucak_x - 100) / 100 + (0.1), -0.9)
        OpenGL.glTexCoord2f(0, 1)       'sol üst
        OpenGL.glVertex2f((ucak_x - 100) / 100, -0.9)
        OpenGL.glTexCoord2f(0, 0)       'sol alt
        OpenGL.glVertex2f((ucak_x - 100) / 100, -1)
        OpenGL.glTexCoord2f(1, 0)       'sag alt
        OpenGL.glVertex2f((ucak_x - 100) / 100 + (0.1), -1)
        OpenGL.glEnd()                                                          'Dörtgen çizmeyi bitir.

        ' Each laser is drawn as a 1 × 4 segment trailing behind its head. Code 0 spans x..x+1 by
        ' y−4..y, code 1 spans x−4..x by y−1..y, code 2 spans x−1..x by y..y+4, and all others
        ' span x..x+4 by y..y+1.
        If mermisayac <> 0 Then                                 'Eğer ekranda lazer varsa
            OpenGL.glBindTexture(GL.GL_TEXTURE_2D, kaplama(58))
            For i = 0 To mermisayac - 1                         'Lazerleri kısa çizgi yap
                If mermiler(2, i) Mod 10 = 0 Then               'Sağa doğru lazer ışını
                    lz1 = mermiler(0, i)
                    lz2 = mermiler(0, i) + 1
                    lz3 = mermiler(1, i) - 4
                    lz4 = mermiler(1, i) - 4        'Sağ lazer ışını döndürülüyor...
                ElseIf mermiler(2, i) Mod 10 = 1 Then           'Yukarıya doğru lazer ışını
                    lz1 = mermiler(0, i)
                    lz2 = mermiler(0, i) - 4
                    lz3 = mermiler(1, i) - 1
                    lz4 = mermiler(1, i) - 1        'Yukarı lazer ışını döndürülüyor...
                ElseIf mermiler(2, i) Mod 10 = 2 Then           'Sola doğru lazer ışını
                    lz1 = mermiler(0, i)
                    lz2 = mermiler(0, i) - 1
                    lz3 = mermiler(1, i) + 4
                    lz4 = mermiler(1, i) + 4        'Sol lazer ışını döndürülüyor...
                Else                                            'Aşağıya doğru lazer ışını
                    lz1 = mermiler(0, i)
                    lz2 = mermiler(0, i) + 4
                    lz3 = mermiler(1, i) + 1
                    lz4 = mermiler(1, i) + 1        'Aşağı lazer ışını döndürülüyor...
                End If
                OpenGL.glBegin(GL.GL_QUADS)                                  'Dörtgen çizmeye başla
                OpenGL.glTexCoord2f(1, 1)
                OpenGL.glVertex2f((lz2 - 100) / 100, (mermiler(1, i) - 100) / 100)
                OpenGL.glTexCoord2f(0, 1)
                OpenGL.glVertex2f((lz2 - 100) / 100, (lz3 - 100) / 100)       'çiz.
                OpenGL.glTexCoord2f(0, 0)
                OpenGL.glVertex2f((lz1 - 100) / 100, (lz4 - 100) / 100)
                OpenGL.glTexCoord2f(1, 0)
                OpenGL.glVertex2f((lz1 - 100) / 100, (mermiler(1, i) - 100) / 100)
                OpenGL.glEnd()                                                          'Dörtgen çizmeyi bitir.
            Next
        End If

        ' The bars take can and lazer_sicaklik directly. These must lie within each bar's
        ' Minimum..Maximum, or setting Value throws.
        ProgressBarCan.Value = can
        Me.lblPuan.Text = puan
        ProgressBarLazer.Value = lazer_sicaklik
        ' The icon rows are rebuilt only when a count differs from its *_eski copy. The first
        ' slots get the Normal image and the rest the Efektli one; for example, hak 3 sets slots
        ' 0–2 Normal and 3–4 Efektli. The loops index up to slot 4 for hak and atessayisi, 9 for
        ' atesgucu and 2 for ozel_silah.
        If hak <> hak_eski Then
            hak_eski = hak
            For i = 0 To hak - 1
                Me.ResimHak(i).Image = ResimHakNormal
            Next
            For i = hak To 4
                Me.ResimHak(i).Image = ResimHakEfektli
            Next
        End If
        If atessayisi <> atessayisi_eski Then
            atessayisi_eski = atessayisi
            For i = 0 To atessayisi - 1
                Me.ResimLazerSayisi(i).Image = ResimLazerSayisiNormal
            Next
            For i = atessayisi To 4
                Me.ResimLazerSayisi(i).Image = ResimLazerSayisiEfektli
            Next
        End If
        If atesgucu <> atesgucu_eski Then
            atesgucu_eski = atesgucu
            For i = 0 To atesgucu - 1
                Me.ResimTahripGucu(i).Image = ResimTahripGucuNormal
            Next
            For i = atesgucu To 9
                Me.ResimTahripGucu(i).Image = ResimTahripGucuEfektli
            Next
        End If
        If ozel_silah <> ozel_silah_eski Then
            ozel_silah_eski = ozel_silah
            For i = 0 To ozel_silah - 1
                Me.ResimOzelSilah(i).Image = ResimOzelSilahNormal
            Next
            For i = ozel_silah To 2
                Me.ResimOzelSilah(i).Image = ResimOzelSilahEfektli
            Next
        End If
        ' Refresh runs once, after all of this frame's quads have been issued.
        Me.OpenGLPenceresi.Refresh()                        'Bir kere yenile
    End Sub
End Class
