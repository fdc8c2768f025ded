''' <summary>
''' Shows the game's keyboard controls as fixed Turkish text, filled into two labels when the form
''' loads.
''' </summary>
Public Class formOyunKlavuzu


    Private Sub formOyunKlavuzu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblKisayollar1.Text = "Yön Tuşları (ileri) : Ateş" & vbCrLf & _
        "Yön Tuşları (geri) : Özel Silah" & vbCrLf & _
        "Yön Tuşları (sol)  : Sola ilerle" & vbCrLf & _
        "Yön Tuşları (sağ) : Sağa ilerle" & vbCrLf & _
        "Q : Çıkış"
        ' The second label holds the function-key commands, kept apart from the direction and quit
        ' keys in the first.
        lblKisayollar2.Text = "F2 : Yeni Oyun" & vbCrLf & _
        "F3 : Duraklat/Devam" & vbCrLf & _
        "F5 : Oyunu Kaydet" & vbCrLf & _
        "F6 : Oyunu Yükle"
    End Sub
End Class
