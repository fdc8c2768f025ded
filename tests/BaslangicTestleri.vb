Imports System.IO

''' <summary>Start, new game, pause, the Yardım windows and exit, through the main form's own handlers.</summary>
Public Class BaslangicTestleri
    Inherits OyunTesti

    ''' <summary>
    ''' Opening the form runs its Load handler. A Yanitlayici given no answers only records what
    ''' opens, so an empty Sorular means no message box appeared during loading.
    ''' </summary>
    <Fact>
    Public Sub Acilis_tum_kaplamalari_haritalari_ve_simgeleri_mesajsiz_yukler()
        Using yanitlayici As New Yanitlayici()
            Dim form = OyunuAc()
            Assert.True(form.Visible)
            Assert.StartsWith("Uzay Yolu oyununa hoşgeldiniz.", form.lblAnaYazi1.Text)
            Assert.Empty(yanitlayici.Sorular)
            ' The glGenTextures in CsGL.OpenGL counts up from 1. A slot left unfilled therefore
            ' stays 0, and a name handed out twice lowers the distinct count below 74.
            Assert.Equal(74, form.kaplama.Distinct().Count())
            Assert.DoesNotContain(0UI, form.kaplama)
            Assert.False(form.MenuOyunuKaydet.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Eksik_kaplama_bildirilir_ve_form_kapanir()
        ' Deleting one bitmap from the test's own copy of data/ makes Load fail, and the game's
        ' folder is left as it was.
        File.Delete(Path.Combine(Klasor, "data", "zemin.bmp"))
        Using yanitlayici As New Yanitlayici("OK")
            Dim form As New formUzay_Yolu
            Try
                form.Show()
            Catch ex As NullReferenceException When form.IsDisposed
                ' Mono's Show goes on to set the menu of the window that Load has just closed.
            End Try
            ' This message has an empty title, hence the leading "|" that Yanitlayici puts between
            ' a window's title and its text.
            Assert.Equal("|data/zemin.bmp dosyası bulunamadı!", yanitlayici.Sorular.Single())
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Yeni_oyun_haritayi_okur_ve_oyun_surerken_sorar()
        ' Map 1 gets two marked cells at opposite corners, row 0 column 0 and row 399 column 19,
        ' so the whole 400 by 20 grid must be read in row order.
        HaritaYaz(1, {0, 0, 7}, {399, 19, 99})
        Dim form = OyunBaslat()
        Assert.Equal(7, form.harita(0, 0))
        Assert.Equal(99, form.harita(399, 19))
        Assert.True(form.Timer1.Enabled)
        Assert.True(form.MenuDuraklatDevam.Enabled And form.MenuOyunuKaydet.Enabled)
        ' The score of 500 shows whether Yeni Oyun restarted. "No" keeps it, and "Yes" resets it
        ' to 0 while the timer keeps running for the new game.
        form.puan = 500
        Using yanitlayici As New Yanitlayici("No")
            form.MenuYeniOyun.PerformClick()
            Assert.Equal("Yeni Oyun?|Bu oyunu kaydetmeden çıkmak istediğinize emin misiniz?", yanitlayici.Sorular.Single())
        End Using
        Assert.Equal(500, form.puan)
        Assert.True(form.Timer1.Enabled)
        Using yanitlayici As New Yanitlayici("Yes")
            form.MenuYeniOyun.PerformClick()
        End Using
        Assert.Equal(0, form.puan)
        Assert.True(form.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub Duraklat_ve_devam_zamanlayiciyi_durdurur_ve_baslatir()
        Dim form = OyunBaslat()
        ' Duraklat/Devam is one menu item that toggles, so a second click sets the timer running
        ' again.
        form.MenuDuraklatDevam.PerformClick()
        Assert.False(form.Timer1.Enabled)
        form.MenuDuraklatDevam.PerformClick()
        Assert.True(form.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub Yardim_pencereleri_acilir()
        Dim form = OyunuAc()
        ' Each Nothing closes its window without pressing a button. Each window is recorded with
        ' its title and an empty message part.
        Using yanitlayici As New Yanitlayici(Nothing, Nothing, Nothing)
            form.MenuPuanlar.PerformClick()
            form.MenuOyunKlavuzu.PerformClick()
            form.MenuHakkinda.PerformClick()
            Assert.Equal({"En yüksek 10 puan|", "Oyun Klavuzu|", "Oyun Hakkında|"}, yanitlayici.Sorular)
        End Using
    End Sub

    <Fact>
    Public Sub Cikis_oyun_baslamadan_sormaz_baslayinca_sorar()
        ' Before any game has started, Çıkış hides the form and asks nothing.
        Using yanitlayici As New Yanitlayici()
            Dim form = OyunuAc()
            form.MenuCikis.PerformClick()
            Assert.False(form.Visible)
            Assert.Empty(yanitlayici.Sorular)
        End Using
        Dim oyun = OyunBaslat()
        ' "No" cancels the first exit and the game keeps ticking. "Yes" on the second closes the
        ' form, so exactly two questions are recorded.
        Using yanitlayici As New Yanitlayici("No", "Yes")
            oyun.MenuCikis.PerformClick()
            Assert.True(oyun.Visible)
            Assert.True(oyun.Timer1.Enabled)
            oyun.MenuCikis.PerformClick()
            Assert.False(oyun.Visible)
            Assert.Equal(2, yanitlayici.Sorular.Count)
        End Using
    End Sub
End Class
