Imports System.IO

''' <summary>The level end and the next level, game over and the score table, and the position cheat.</summary>
Public Class BolumTestleri
    Inherits OyunTesti

    <Fact>
    Public Sub Bolum_sonu_puani_sayar_devam_sonraki_haritayi_ve_bonusu_verir_altinci_bolumde_isim_sorar()
        ' Level 2's map has one marked cell, so the switch to the next map shows in harita(0, 0).
        HaritaYaz(2, {0, 0, 7})
        Dim form = OyunBaslat()
        form.puan = 2050
        ' With base at 375, one tick ends the level. In the double-click test, 375 is also the
        ' first value the cheat refuses.
        form.base = 375
        Using yanitlayici As New Yanitlayici("OK")
            Tikla(form)
            Assert.Equal("Bölüm Sonu|Bölümü başarı ile tamamlandı!", yanitlayici.Sorular.Single())
        End Using
        Assert.False(form.Timer1.Enabled)
        ' The counted score is shown with "." grouping the thousands.
        Assert.Equal("2.050", form.lblSayanPuan.Text)
        Assert.True(form.btnOyunDevam.Enabled)

        form.btnOyunDevam.PerformClick()
        Assert.Equal({2, 7, 0}, {CInt(form.bolum_no), CInt(form.harita(0, 0)), CInt(form.base)})
        ' Expected total: 2050 + 5 * 1000 + 2 * 100 = 7250. base is back at 0 for the new level.
        Assert.Equal(2050 + (3 + 1 + 1) * 1000 + (1 + 1) * 100, form.puan)
        Assert.True(form.Timer1.Enabled)

        ' With the timer stopped and the level set to 6, the next Devam runs past the last level.
        ' "OK" closes the congratulation, and "Ayşe" is typed as the name for the score table.
        form.Timer1.Enabled = False
        form.bolum_no = 6
        Using yanitlayici As New Yanitlayici("OK", "Ayşe")
            form.btnOyunDevam.PerformClick()
            Assert.Equal("Tebrikler|Tüm bölümleri başarı ile tamamladınız", yanitlayici.Sorular(0))
        End Using
        ' puanlar.xml is written into the test's own folder, because the working folder is set
        ' there.
        Assert.Contains("<isim>Ayşe</isim>", File.ReadAllText("puanlar.xml"))
    End Sub

    <Fact>
    Public Sub Yeni_oyun_onceki_oyunun_bolumunden_degil_birinci_bolumden_gider()
        HaritaYaz(2, {0, 0, 7})
        Dim form = OyunBaslat()
        ' A level number left at 6 from the running game must not carry over into the game that
        ' Yeni Oyun starts.
        form.bolum_no = 6
        ' The last "OK" closes the end-of-game message that a wrong level number opens.
        Using yanitlayici As New Yanitlayici("Yes", "OK", "OK")
            form.MenuYeniOyun.PerformClick()
            form.base = 375
            Tikla(form)
            form.btnOyunDevam.PerformClick()
        End Using
        ' After level 1 ends, Devam must load level 2 and its map.
        Assert.Equal({2, 7}, {CInt(form.bolum_no), CInt(form.harita(0, 0))})
    End Sub

    <Fact>
    Public Sub Skor_ekle_ismi_denetler_ilk_puani_elle_yazar_sonrakileri_ilk_ona_siralar()
        Dim form = OyunuAc()
        form.puan = 0
        ' A score of 0 adds no record, so no score file is created yet.
        form.skor_ekle()
        Assert.False(File.Exists("puanlar.xml"))

        form.puan = 500
        ' A 20-character name is refused with an "Hata" message, which "OK" closes. The empty name
        ' asked for next is stored as "Belirtilmedi".
        Using yanitlayici As New Yanitlayici(New String("x"c, 20), "OK", "")
            form.skor_ekle()
            Assert.StartsWith("Hata|Lütfen çok uzun bir isim girmeyiniz!", yanitlayici.Sorular(1))
        End Using
        ' This first record is checked line by line, so its exact XML layout is fixed.
        Assert.Equal({"<?xml version=""1.0"" standalone=""yes""?>", "<Puanlar>", "  <Kayıt>", "    <isim>Belirtilmedi</isim>",
                      "    <puan>500</puan>", "  </Kayıt>", "</Puanlar>"}, File.ReadAllLines("puanlar.xml"))

        Dim pencere As formOyunPuanlar = Nothing
        ' With 500 already stored, these eleven scores make twelve. Only the top ten are kept, so
        ' 100 and 50 drop out.
        For Each puan In {600, 400, 700, 300, 800, 200, 900, 100, 1000, 50, 650}
            form.puan = puan
            ' Nothing closes the score window that opens after each entry. The window from the
            ' last entry is kept so its labels can be checked.
            Using yanitlayici As New Yanitlayici("Oyuncu" & puan, Nothing)
                form.skor_ekle()
                pencere = yanitlayici.Pencereler.OfType(Of formOyunPuanlar)().Single()
            End Using
        Next
        Dim beklenen = {1000, 900, 800, 700, 650, 600, 500, 400, 300, 200}
        Dim tablo As New DataSet
        tablo.ReadXml("puanlar.xml")
        Assert.Equal(beklenen, tablo.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("puan"))))
        Assert.Equal({"Oyuncu1000", "1000"}, {pencere.lblPuan_isim1.Text, pencere.lblPuan_puan1.Text})
        ' Label 5 holding 650, the fifth highest, shows that the window lists the table in sorted
        ' order.
        Assert.Equal({"Oyuncu650", "650"}, {pencere.lblPuan_isim5.Text, pencere.lblPuan_puan5.Text})
        Assert.Equal({"Oyuncu200", "200"}, {pencere.lblPuan_isim10.Text, pencere.lblPuan_puan10.Text})
    End Sub

    <Fact>
    Public Sub Cift_tik_hilesi_konumu_1_ile_374_arasinda_ayarlar_duraklatilmis_oyunda_sormaz()
        Dim form = OyunBaslat()
        ' "200" is accepted. "375", "abc" and "0" are refused and leave base at 200. Each time the
        ' question is asked and the timer keeps running.
        For Each yanit In {"200", "375", "abc", "0"}
            Using yanitlayici As New Yanitlayici(yanit)
                Tetikle(form, "DoubleClick")
                Assert.Equal("Bölüm ilerleme hilesi|", yanitlayici.Sorular.Single())
            End Using
            Assert.Equal(200, form.base)
            Assert.True(form.Timer1.Enabled)
        Next
        ' Once the game is paused, a double-click asks nothing and leaves base unchanged.
        form.MenuDuraklatDevam.PerformClick()
        Using yanitlayici As New Yanitlayici("300")
            Tetikle(form, "DoubleClick")
            Assert.Empty(yanitlayici.Sorular)
        End Using
        Assert.Equal(200, form.base)
    End Sub
End Class
