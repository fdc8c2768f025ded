' About box for the game: on load it fills two labels with credit and contact text, and registers
' one link on each of two LinkLabels. Clicking a link passes that link's stored data to the shell.
Partial Public Class formOyunHakkında
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub formOyunHakkında_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Uzay Yolu v 1.0" & vbCrLf & vbCrLf & "Programlayan      : Deniz ÖRNEK" & vbCrLf & "Tasarım               : Deniz ÖRNEK" & vbCrLf & "Oyun Kurgulama : Deniz ÖRNEK" & vbCrLf & vbCrLf & "Programlama Dili : Visual Basic .NET + OpenGL kütüphanesi" & vbCrLf & "Lisans                 : GPL (General Public License)"
        Label2.Text = "Bu uygulama Örnek Üniversitesi Bilgisayar Mühendisliği 2. Sınıf öğrencisi Deniz ÖRNEK tarafından Görsel Programlama dersi proje ödevi olarak hazırlanmıştır." & _
        "  Tarih : 10 Mayıs 2005 Salı" & vbCrLf & vbCrLf & _
        "Bana ulaşmak için :" & vbCrLf & vbCrLf & _
        "E-Mail   : " & vbCrLf & vbCrLf & _
        "Web     :"

        ' The link spans the first 19 characters of the label's text, and its target is kept in
        ' LinkData. The click handler reads it back from there, so the shown text and the target
        ' can differ.
        LinkLabel1.Links.Add(0, 19, "mailto:oyuncu@site.example")
        LinkLabel2.Links.Add(0, 24, "http://www.yazar.example")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' Process.Start with a URI string lets the shell open it with whatever handler is
        ' registered for its scheme.
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString)

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        System.Diagnostics.Process.Start(e.Link.LinkData.ToString)
    End Sub

End Class
