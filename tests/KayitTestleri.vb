Imports System.IO

''' <summary>
''' Oyun > Oyunu Kaydet (F5) and Oyunu Yükle (F6), answering the file dialogs as a player would.
''' The saves go beside the test's folder, so that the folder the dialogs remember stays.
''' </summary>
Public Class KayitTestleri
    Inherits OyunTesti

    ''' <summary>Sets a game in progress apart from a new one: level, ship, score, a map cell and one entry in each list.</summary>
    Private Shared Sub DurumKur(ByVal form As formUzay_Yolu)
        form.bolum_no = 3
        form.ucak_x = 42
        form.puan = 4321
        form.hak = 2
        form.harita(10, 3) = 55
        ' Each list gets one entry and a counter of 1. zeki_gemi and yapay_zeka_yardim take two
        ' bytes per entry, patlama and mermiler three, which is the 2 + 2 + 3 + 3 the save length
        ' expects.
        form.zekigemi_sayac = 1 : form.zeki_gemi = New Byte(1, 0) {{60}, {150}}
        form.yapayzekayardim_sayac = 1 : form.yapay_zeka_yardim = New Byte(1, 0) {{70}, {90}}
        form.patlama_sayac = 1 : form.patlama = New Byte(2, 0) {{80}, {100}, {3}}
        form.mermisayac = 1 : form.mermiler = New Byte(2, 0) {{45}, {120}, {10}}
    End Sub

    Private Function Kaydet(ByVal form As formUzay_Yolu) As String
        ' The save path is typed into the dialog, then "OK" closes the message that follows. The
        ' name starts with Klasor, so Dispose's "_*" cleanup in the temp folder deletes it.
        Using yanitlayici As New Yanitlayici(Klasor & "_oyun", "OK")
            form.MenuOyunuKaydet.PerformClick()
        End Using
        ' The file on disk is the dialog's FileName with ".sav" appended.
        Return form.dlgOyunuKaydet.FileName & ".sav"
    End Function

    <Fact>
    Public Sub Kayit_imzayi_durumu_haritayi_ve_listeleri_yazar_uzerine_yazmayi_sorar()
        Dim form = OyunBaslat()
        DurumKur(form)
        Dim kayit = File.ReadAllBytes(Kaydet(form))
        ' The signature: a byte of 2, then "E" and "K".
        Assert.Equal({2, AscW("E"), AscW("K")}, kayit.Take(3).Select(Function(b) CInt(b)))
        ' 8038 bytes for the fixed part plus 10 for the four one-entry lists, 8048 in all.
        Assert.Equal(8038 + 2 + 2 + 3 + 3, kayit.Length)
        ' The Int16 at offset 3 holds the file's own length.
        Assert.Equal(kayit.Length, BitConverter.ToInt16(kayit, 3))
        ' The level number is stored as the last byte.
        Assert.Equal(3, kayit.Last())
        Assert.Equal({42, 2}, {kayit(5), kayit(8)})
        ' The map starts at offset 18, 20 cells to a row, so cell (10, 3) is at 18 + 200 + 3 =
        ' 221.
        Assert.Equal(55, kayit(18 + 10 * 20 + 3))
        ' The score is an Int32 at offset 8020, past the 8000 map bytes that start at 18.
        Assert.Equal(4321, BitConverter.ToInt32(kayit, 8020))
        Assert.True(form.Timer1.Enabled)

        form.puan = 99
        ' Saving again under the same name, answering "No" to the overwrite question and ending
        ' with "Cancel" must leave the earlier save byte for byte, though the score is now 99.
        Using yanitlayici As New Yanitlayici(Klasor & "_oyun", "OK", "No", "Cancel")
            form.MenuOyunuKaydet.PerformClick()
            Assert.Contains("Dosya Kaydet|Dosya üzerine yazılsın mı?", yanitlayici.Sorular)
        End Using
        Assert.Equal(kayit, File.ReadAllBytes(form.dlgOyunuKaydet.FileName & ".sav"))
    End Sub

    <Fact>
    Public Sub Yukleme_kayitli_oyunu_geri_getirir_imzasiz_dosyayi_reddeder()
        Dim form = OyunBaslat()
        DurumKur(form)
        Dim kayit = Kaydet(form)
        Using yanitlayici As New Yanitlayici("Yes")
            ' Yeni Oyun with "Yes" resets the state, so the load has something to restore.
            form.MenuYeniOyun.PerformClick()
        End Using
        ' The game is paused first, so the assertion below shows that loading sets the timer
        ' running again.
        form.MenuDuraklatDevam.PerformClick()
        Using yanitlayici As New Yanitlayici(kayit)
            form.MenuOyunuYukle.PerformClick()
        End Using
        Assert.Equal({3, 42, 4321, 55, 2}, {form.bolum_no, form.ucak_x, form.puan, form.harita(10, 3), form.hak})
        Assert.Equal({150, 90, 3, 10}, {form.zeki_gemi(1, 0), form.yapay_zeka_yardim(1, 0), form.patlama(2, 0), form.mermiler(2, 0)})
        Assert.True(form.Timer1.Enabled)

        Dim bozuk = Klasor & "_bozuk.sav"
        ' 100 bytes of "X" carry no signature. Loading them must fail and keep the current score
        ' of 4321.
        File.WriteAllBytes(bozuk, Enumerable.Repeat(CByte(AscW("X")), 100).ToArray())
        Using yanitlayici As New Yanitlayici(bozuk, "OK")
            form.MenuOyunuYukle.PerformClick()
            Assert.Equal("Hata|İmza onaylanmadığı için kaydettiğiniz ayarlar yüklenemedi!", yanitlayici.Sorular(1))
        End Using
        Assert.Equal(4321, form.puan)

        ' A save made before the level number was kept: one byte shorter, and so its length.
        Dim eski = File.ReadAllBytes(kayit).Take(8037 + 2 + 2 + 3 + 3).ToArray()
        ' The length field at offset 3 is rewritten, so the file differs only by the missing level
        ' byte. Loading it keeps the current level, 5, and still restores the score.
        BitConverter.GetBytes(CShort(eski.Length)).CopyTo(eski, 3)
        File.WriteAllBytes(kayit, eski)
        form.bolum_no = 5
        Using yanitlayici As New Yanitlayici(kayit)
            form.MenuOyunuYukle.PerformClick()
        End Using
        Assert.Equal({5, 4321}, {form.bolum_no, form.puan})

        ' A failed load on a newly opened form leaves it on the start screen, with the timer
        ' stopped and saving off.
        Dim yeni = OyunuAc()
        Using yanitlayici As New Yanitlayici(bozuk, "OK")
            yeni.MenuOyunuYukle.PerformClick()
        End Using
        Assert.False(yeni.Timer1.Enabled Or yeni.MenuOyunuKaydet.Enabled)
        Assert.True(yeni.lblAnaYazi1.Visible)
    End Sub
End Class
