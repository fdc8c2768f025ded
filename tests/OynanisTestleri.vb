''' <summary>
''' The keys through Keyboard.KeyboardCallback, as the hook hands them on, and the play that each
''' tick of the form's Timer1 runs on a map the test writes.
''' </summary>
Public Class OynanisTestleri
    Inherits OyunTesti

    Private Const Sol = 37, Yukari = 38, Sag = 39, Asagi = 40

    ''' <summary>A key press (flags 1, LLKHF_EXTENDED) or release (129, plus LLKHF_UP) of an arrow key.</summary>
    Private Shared Sub Tus(ByVal vk As Integer, ByVal basili As Boolean, Optional ByVal flags As Integer = -1)
        Dim bilgi As New Keyboard.KBDLLHOOKSTRUCT With {.vkCode = vk, .flags = If(flags >= 0, flags, If(basili, 1, 129))}
        Keyboard.KeyboardCallback(0, If(basili, &H100, &H101), bilgi)
    End Sub

    ''' <summary>Puts a laser on the playfield: x, y, and its power (tens digit) and direction (ones digit).</summary>
    Private Shared Sub Lazer(ByVal form As formUzay_Yolu, ByVal x As Byte, ByVal y As Byte, ByVal tur As Byte)
        form.mermisayac += 1
        ReDim Preserve form.mermiler(2, form.mermisayac - 1)
        form.mermiler(0, form.mermisayac - 1) = x
        form.mermiler(1, form.mermisayac - 1) = y
        form.mermiler(2, form.mermisayac - 1) = tur
    End Sub

    <Fact>
    Public Sub Ok_tuslari_basilinca_bayragi_kaldirir_birakilinca_indirir()
        Dim bayraklar As Func(Of Boolean()) = Function() {Keyboard.tus_sol, Keyboard.tus_ates, Keyboard.tus_sag, Keyboard.tus_ozel}
        For vk = Sol To Asagi
            Tus(vk, True)
            Assert.True(bayraklar()(vk - Sol))
            Tus(vk, True, &H11)
            Assert.True(bayraklar()(vk - Sol))
            Tus(vk, False)
            Assert.False(bayraklar()(vk - Sol))
            Tus(vk, True, 0)
            Assert.False(bayraklar()(vk - Sol))
        Next
    End Sub

    <Fact>
    Public Sub Sag_ve_sol_gemiyi_3_birim_kaydirir_kenarda_durur()
        Dim form = OyunBaslat()
        Tus(Sag, True)
        Tikla(form)
        Assert.Equal(103, form.ucak_x)
        form.ucak_x = 188
        Tikla(form, 2)
        Assert.Equal(190, form.ucak_x)
        Tus(Sag, False)
        Tus(Sol, True)
        form.ucak_x = 2
        Tikla(form)
        Assert.Equal(0, form.ucak_x)
        Tus(Sol, False)
    End Sub

    <Fact>
    Public Sub Ates_lazer_sayisi_kadar_lazer_atar_isinir_ve_hiz_sinirina_uyar()
        Dim form = OyunBaslat()
        Tus(Yukari, True)
        form.lazer_sicaklik = 90
        Tikla(form)
        Assert.Equal(0, form.mermisayac)
        form.lazer_sicaklik = 0
        form.atessayisi = 3
        Tikla(form)
        Assert.Equal(3, form.mermisayac)
        Assert.Equal(10, form.lazer_sicaklik)
        Assert.Equal({102, 105, 108}, Enumerable.Range(0, 3).Select(Function(n) CInt(form.mermiler(0, n))))
        Tikla(form, 5)
        Assert.Equal(3, form.mermisayac)
        Tikla(form)
        Assert.Equal(6, form.mermisayac)
        Tus(Yukari, False)
    End Sub

    <Fact>
    Public Sub Ozel_silah_bir_hak_harcar_ve_taradigi_satiri_yok_eder()
        HaritaYaz(1, Enumerable.Range(0, 20).Select(Function(j) New Integer() {8, j, 31}).ToArray())
        Dim form = OyunBaslat()
        Tus(Asagi, True)
        Tikla(form)
        Assert.Equal(0, form.ozel_silah)
        Assert.False(Keyboard.tus_ozel)
        ' Each tick the sweep spends on the row scores 10 a cell again, here for 6 ticks.
        Tikla(form, 60)
        Assert.Equal(6 * 20 * 10, form.puan)
        Assert.All(Enumerable.Range(0, 20), Sub(j) Assert.Equal(0, form.harita(8, j)))
        Assert.Equal(3, form.hak)
    End Sub

    <Fact>
    Public Sub Lazer_haritadaki_nesneleri_kurallarina_gore_vurur()
        HaritaYaz(1, {6, 17, 70}, {6, 1, 1}, {7, 1, 1}, {6, 3, 85}, {6, 5, 95}, {6, 7, 120}, {6, 13, 40}, {6, 15, 60})
        Dim form = OyunBaslat()
        Lazer(form, 175, 57, 30)
        Lazer(form, 15, 57, 0)
        Lazer(form, 35, 57, 0)
        Lazer(form, 55, 57, 0)
        Lazer(form, 75, 57, 0)
        Lazer(form, 135, 57, 0)
        Lazer(form, 155, 57, 10)
        Tikla(form)
        ' Meteor power 7 - tens digit: a stronger laser breaks it and goes on weaker, an equal one
        ' goes down with it, a weaker one leaves it harder and its trail behind.
        Assert.Equal(12, form.harita(6, 17))
        Assert.Equal(1, form.mermisayac)
        Assert.Equal(20, form.mermiler(2, 0))
        Assert.Equal(12, form.harita(6, 15))
        Assert.Equal(50, form.harita(6, 13))
        Assert.Equal(172, form.harita(5, 13))
        ' 1 starts the chain blast, 80s and 90s give 100, turrets 50, meteors 10.
        Assert.Equal(3, form.harita(6, 1))
        Assert.Equal({12, 12, 12}, {form.harita(6, 3), form.harita(6, 5), form.harita(6, 7)})
        Assert.Equal(290, form.puan)
        ' At 6 the blast sets its 8 neighbours off, 10 points each: a 1 starts its own chain.
        Tikla(form, 4)
        Assert.Equal(3, form.harita(7, 1))
        Assert.Equal(290 + 8 * 10, form.puan)
    End Sub

    <Fact>
    Public Sub Ayni_noktadaki_iki_lazer_birbirini_yok_eder_digerleri_kalir()
        Dim form = OyunBaslat()
        Lazer(form, 50, 100, 0)
        Lazer(form, 50, 100, 0)
        Lazer(form, 150, 100, 0)
        Tikla(form)
        Assert.Equal(1, form.mermisayac)
        Assert.Equal(150, form.mermiler(0, 0))
    End Sub

    <Fact>
    Public Sub Hediye_kutusu_alinir_ve_sinirlarda_durur()
        HaritaYaz(1, {1, 10, 21}, {2, 10, 22}, {1, 11, 23}, {2, 11, 25})
        Dim form = OyunBaslat()
        form.can = 75
        form.hak = 5
        form.atesgucu = 9
        form.ozel_silah = 3
        Tikla(form)
        Assert.Equal({100, 5, 10, 3}, {CInt(form.can), form.hak, form.atesgucu, form.ozel_silah})
        Assert.Equal(400, form.puan)
        Assert.Equal({0, 0, 0, 0}, {form.harita(1, 10), form.harita(2, 10), form.harita(1, 11), form.harita(2, 11)})
    End Sub

    <Fact>
    Public Sub Nesneye_carpmak_hak_ve_1000_puan_goturur_son_hakta_oyun_biter()
        HaritaYaz(1, {2, 10, 40}, {3, 10, 40})
        Dim form = OyunBaslat()
        form.puan = 1500
        Tikla(form)
        Assert.Equal({2, 500}, {CInt(form.hak), form.puan})
        Assert.Equal(0, form.harita(2, 10))
        form.hak = 0
        Using yanitlayici As New Yanitlayici("OK")
            Tikla(form)
            Assert.Equal("|Bölümde tüm haklarınızı bitirdiniz. Oyun bitti!", yanitlayici.Sorular.Single())
        End Using
        Assert.Equal(0, form.can)
        Assert.False(form.Timer1.Enabled Or form.MenuOyunuKaydet.Enabled)
    End Sub

    <Fact>
    Public Sub Dusman_lazeri_can_goturur_can_bitince_hak_gider()
        Dim form = OyunBaslat()
        form.puan = 200
        Lazer(form, 105, 20, 2)
        Tikla(form)
        Assert.Equal({75, 50, 0}, {CInt(form.can), form.puan, form.mermisayac})
        form.can = 25
        Lazer(form, 105, 20, 2)
        Tikla(form)
        Assert.Equal({100, 2}, {CInt(form.can), CInt(form.hak)})
    End Sub
End Class
