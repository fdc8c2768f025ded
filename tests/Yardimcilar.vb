Imports System.IO
Imports System.Reflection

''' <summary>
''' Each test plays in a folder of its own, holding a copy of the game's data/ and map/ folders,
''' since the game reads them and writes puanlar.xml relative to the working folder.
''' </summary>
Public MustInherit Class OyunTesti
    Implements IDisposable

    Protected ReadOnly Klasor As String = Path.Combine(Path.GetTempPath(), "uzay_yolu_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly eskiKlasor As String = Environment.CurrentDirectory
    Private ReadOnly formlar As New List(Of formUzay_Yolu)

    Protected Sub New()
        For Each alt In {"data", "map"}
            Directory.CreateDirectory(Path.Combine(Klasor, alt))
            For Each dosya In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, alt))
                File.Copy(dosya, Path.Combine(Klasor, alt, Path.GetFileName(dosya)))
            Next
        Next
        Environment.CurrentDirectory = Klasor
    End Sub

    ''' <summary>Opens the main window as Sub Main does, which runs its Load handler.</summary>
    Protected Function OyunuAc() As formUzay_Yolu
        Dim form As New formUzay_Yolu
        formlar.Add(form)
        form.Show()
        Return form
    End Function

    ''' <summary>Opens the main window and starts a game on map/1.hrt with Oyun > Yeni Oyun.</summary>
    Protected Function OyunBaslat() As formUzay_Yolu
        Dim form = OyunuAc()
        form.MenuYeniOyun.PerformClick()
        Return form
    End Function

    ''' <summary>Writes a map of 400 rows by 20 cells, all empty but the given cells (row, column, value).</summary>
    Protected Sub HaritaYaz(ByVal no As Integer, ParamArray hucreler()() As Integer)
        Dim harita(7999) As Byte
        For Each h In hucreler
            harita(h(0) * 20 + h(1)) = h(2)
        Next
        File.WriteAllBytes(Path.Combine(Klasor, "map", no & ".hrt"), harita)
    End Sub

    ''' <summary>Runs the game timer's Tick event the given number of times.</summary>
    Protected Shared Sub Tikla(ByVal form As formUzay_Yolu, Optional ByVal kez As Integer = 1)
        Dim onTick = GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)
        For n = 1 To kez
            onTick.Invoke(form.Timer1, {EventArgs.Empty})
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In formlar
            form.MenuOyunuKaydet.Enabled = False
            form.Timer1.Enabled = False
            form.Dispose()
        Next
        Environment.CurrentDirectory = eskiKlasor
        Directory.Delete(Klasor, True)
    End Sub
End Class

''' <summary>
''' Answers the modal dialogs that the game opens while it is alive, in order, as a player would:
''' an answer is the text of the button to press, the text to type into an InputBox before OK, or
''' Nothing to close the window. A WinForms timer finds each dialog while its modal loop runs.
''' What each dialog said is recorded.
''' </summary>
Public Class Yanitlayici
    Implements IDisposable

    Private WithEvents saat As New Timer With {.Interval = 20}
    Private ReadOnly yanitlar As Queue(Of String)
    Public ReadOnly Sorular As New List(Of String)
    Public ReadOnly Pencereler As New List(Of Form)

    Public Sub New(ParamArray yanitlar() As String)
        Me.yanitlar = New Queue(Of String)(yanitlar)
        saat.Start()
    End Sub

    Private Sub saat_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles saat.Tick
        Dim pencere = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If pencere Is Nothing OrElse yanitlar.Count = 0 Then Exit Sub
        Dim yanit = yanitlar.Dequeue()
        Dim mesaj = pencere.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Sorular.Add(pencere.Text & "|" & If(mesaj Is Nothing, "", mesaj.GetValue(pencere)))
        Pencereler.Add(pencere)
        Dim kontroller = pencere.Controls.Cast(Of Control)().ToList()
        Dim metin = kontroller.OfType(Of TextBox)().FirstOrDefault()
        If metin IsNot Nothing Then
            metin.Text = yanit
            yanit = "OK"
        End If
        Dim dugme = kontroller.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = yanit)
        If dugme IsNot Nothing Then dugme.PerformClick() Else pencere.Close()
    End Sub

    ''' <summary>True once every answer was given.</summary>
    Public ReadOnly Property Bitti As Boolean
        Get
            Return yanitlar.Count = 0
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        saat.Dispose()
    End Sub
End Class
