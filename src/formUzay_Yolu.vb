' Defines the game's main window, a Windows Forms form that hosts an OpenGL drawing control,
' menus, labels, a progress bar and file dialogs, and also holds the program's entry point. Main
' runs this form's message loop, the constructor builds the controls, and Dispose releases the
' component container. The field region keeps the game state in public fields, such as the level
' number, the texture table, a byte map and player stats, so any code holding the form can read
' and change them.
Partial Public Class formUzay_Yolu
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    ''' <summary>
    ''' VB runs the field initializers right after MyBase.New and before InitializeComponent, so the
    ''' bitmaps, arrays and starting stats already exist when the controls are built.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Bu çağırma form Windows Form Tasarımcısı için gerekli.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' STAThread gives the UI thread the single-threaded apartment that Windows Forms needs, for
    ''' example for the file dialogs. Application.Run blocks until this form closes, so the process
    ''' ends with the window.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New formUzay_Yolu())
    End Sub

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' disposing is True only for an explicit Dispose call and not during finalization, and managed
    ''' components are released only then. components may be Nothing if no designer components
    ''' exist. The base call runs in both cases.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MenuOyun As System.Windows.Forms.MenuItem
    Friend WithEvents MenuOyunuYukle As System.Windows.Forms.MenuItem
    Friend WithEvents MenuCikis As System.Windows.Forms.MenuItem
    Friend WithEvents MenuYardim As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPuanlar As System.Windows.Forms.MenuItem
    Friend WithEvents MenuOyunKlavuzu As System.Windows.Forms.MenuItem
    Friend WithEvents ProgressBarLazer As System.Windows.Forms.ProgressBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents AnaMenu As System.Windows.Forms.MainMenu
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dlgOyunuYukle As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dlgOyunuKaydet As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblPuan As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSayanPuan As System.Windows.Forms.Label
    Friend WithEvents MenuHakkinda As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuYeniOyun As System.Windows.Forms.MenuItem
    Friend WithEvents btnOyunDevam As System.Windows.Forms.Button
    Friend WithEvents OpenGLPenceresi As CsGL.OpenGL.OpenGLControl
    Friend WithEvents lblPuanlarYazi As System.Windows.Forms.Label
    Friend WithEvents MenuAyirac2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAyirac1 As System.Windows.Forms.MenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
#End Region

#Region " fields and properties "
    Public bolum_no As Byte = 1
    ''' <summary>
    ''' Has 74 slots, indices 0 to 73, and each pairs by index with one of the 74 names in
    ''' kaplama_isimler. Adding a file name means raising this bound too, for example a 75th name
    ''' needs kaplama(74).
    ''' </summary>
    Public kaplama(73) As UInteger
    Public kaplama_isimler() As String = {"bomba.bmp", "dusman1.bmp", "dusman2.bmp", _
        "duvar14.bmp", "duvar24.bmp", "duvar34.bmp", "duvar44.bmp", "duvar54.bmp", "duvar64.bmp", "duvar74.bmp", "duvar84.bmp", "duvar94.bmp", _
        "duvar13.bmp", "duvar23.bmp", "duvar33.bmp", "duvar43.bmp", "duvar53.bmp", "duvar63.bmp", "duvar73.bmp", "duvar83.bmp", "duvar93.bmp", _
        "duvar12.bmp", "duvar22.bmp", "duvar32.bmp", "duvar42.bmp", "duvar52.bmp", "duvar62.bmp", "duvar72.bmp", "duvar82.bmp", "duvar92.bmp", _
        "duvar11.bmp", "duvar21.bmp", "duvar31.bmp", "duvar41.bmp", "duvar51.bmp", "duvar61.bmp", "duvar71.bmp", "duvar81.bmp", "duvar91.bmp", _
        "kale1.bmp", "kale2.bmp", "kale3.bmp", "kale4.bmp", _
        "hediyeler-can-tamir.bmp", "hediyeler-can.bmp", "hediyeler-lazer-guc.bmp", "hediyeler-lazer.bmp", "hediyeler-silah.bmp", _
        "patlama1.bmp", "patlama2.bmp", "patlama3.bmp", "patlama4.bmp", _
        "minikpatlama1.bmp", "minikpatlama2.bmp", "minikpatlama3.bmp", "minikpatlama4.bmp", _
        "ucak.bmp", "zemin.bmp", "lazer.bmp", "ozel_silah.bmp", _
        "zduvar1.bmp", "zduvar2.bmp", "zduvar3.bmp", "zduvar4.bmp", "zduvar5.bmp", "zduvar6.bmp", "zduvar7.bmp", "zduvar8.bmp", "zduvar9.bmp", _
        "zemin2.bmp", "alev1.bmp", "alev2.bmp", "alev3.bmp", "alev4.bmp"}
    Private ResimHakNormal As New System.Drawing.Bitmap(64, 64)
    Private ResimHakEfektli As New System.Drawing.Bitmap(64, 64)
    Private ResimLazerSayisiNormal As New System.Drawing.Bitmap(64, 64)
    Private ResimLazerSayisiEfektli As New System.Drawing.Bitmap(64, 64)
    Private ResimTahripGucuNormal As New System.Drawing.Bitmap(64, 64)
    Private ResimTahripGucuEfektli As New System.Drawing.Bitmap(64, 64)
    Private ResimOzelSilahNormal As New System.Drawing.Bitmap(64, 64)
    Private ResimOzelSilahEfektli As New System.Drawing.Bitmap(64, 64)
    ''' <summary>
    ''' VB bounds are upper indices, so these arrays hold 5, 5, 10 and 3 picture boxes.
    ''' </summary>
    Private ResimHak(4) As System.Windows.Forms.PictureBox
    Private ResimLazerSayisi(4) As System.Windows.Forms.PictureBox
    Private ResimTahripGucu(9) As System.Windows.Forms.PictureBox
    Private ResimOzelSilah(2) As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Byte fields only span 0 to 255. With VB's default overflow checks, a result out of range
    ''' throws OverflowException, for example 254 plus ucak_ilerleme gives 257.
    ''' </summary>
    Public ucak_x As Byte = 100
    Public ucak_kuyruk As Byte = 0
    Public Const ucak_ilerleme As Byte = 3
    Public ozel_silah_koordinat As Byte = 0
    ''' <summary>
    ''' A grid of 400 by 20 bytes, indices 0 to 399 and 0 to 19, so 8000 cells that are zero until
    ''' written.
    ''' </summary>
    Public harita(399, 19) As Byte
    Public base As Short = 0
    Public alt_base As Byte = 0
    Public mod2 As Byte = 0
    Public mermisayac As Short = 0
    Public zekigemi_sayac As Short = 0
    Public yapayzekayardim_sayac As Short = 0
    Public patlama_sayac As Short = 0
    Public mod_ates As Byte = 0
    Public suregecti As Boolean = True
    Public harita_kirmizi As Byte = 0
    Public atesgucu As Byte = 1
    ''' <summary>
    ''' Each _eski field starts at 0 while its matching stat (atesgucu, atessayisi, hak, ozel_silah)
    ''' starts nonzero, so each pair differs from the start.
    ''' </summary>
    Public atesgucu_eski As Byte = 0
    Public atessayisi As Byte = 1
    Public atessayisi_eski As Byte = 0
    Public hak As Byte = 3
    Public hak_eski As Byte = 0
    Public ozel_silah As Byte = 1
    Public ozel_silah_eski As Byte = 0
    Public lazer_sicaklik As Byte = 0
    Public can As Byte = 100
    Public puan As Integer = 0
    Public hediye_no As Byte = 0
    Public lz1 As Byte
    Public lz2 As Byte
    Public lz3 As Byte
    Public lz4 As Byte
    Public boolsonuc2 As Boolean
    Public boolsonuc3 As Boolean
    Public yapayzekayardim_index As Short
    Public mesafe As Integer = 80000
#End Region

End Class
