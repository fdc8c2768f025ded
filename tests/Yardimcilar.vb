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

    ''' <summary>
    ''' A Mono file dialog whose last folder (an earlier test's) is gone opens the desktop folder
    ''' instead, and stops on an error where there is none: it is pointed at one which is there.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.GetTempPath())
    End Sub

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

    ''' <summary>Raises an event of a control or component as Windows Forms does, through its On method.</summary>
    Protected Shared Sub Tetikle(ByVal nesne As Object, ByVal olay As String)
        nesne.GetType().GetMethod("On" & olay, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(nesne, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs the game timer's Tick event the given number of times.</summary>
    Protected Shared Sub Tikla(ByVal form As formUzay_Yolu, Optional ByVal kez As Integer = 1)
        For n = 1 To kez
            Tetikle(form.Timer1, "Tick")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In formlar
            form.Dispose()
        Next
        Environment.CurrentDirectory = eskiKlasor
        Directory.Delete(Klasor, True)
        For Each dosya In Directory.GetFiles(Path.GetTempPath(), Path.GetFileName(Klasor) & "_*")
            File.Delete(dosya)
        Next
    End Sub
End Class

''' <summary>
''' Answers the modal dialogs that the game opens while it is alive, in order, as a player would:
''' an answer is the text of the button to press, else the text to type into an InputBox or the
''' path to type into a file dialog before its OK, Save or Open button; Nothing closes the window.
''' A WinForms timer finds each dialog while its modal loop runs and presses the button from the
''' message loop, so that a dialog which that button opens is found in turn. What each dialog
''' said is recorded.
''' </summary>
Public Class Yanitlayici
    Implements IDisposable

    Private WithEvents saat As New Timer With {.Interval = 50}
    Private ReadOnly yanitlar As Queue(Of String)
    Private bekleyen As Boolean
    Private gorulen As Form
    Public ReadOnly Sorular As New List(Of String)
    Public ReadOnly Pencereler As New List(Of Form)

    Public Sub New(ParamArray yanitlar() As String)
        Me.yanitlar = New Queue(Of String)(yanitlar)
        saat.Start()
    End Sub

    Private Sub saat_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles saat.Tick
        Dim pencere = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If pencere Is Nothing OrElse bekleyen OrElse yanitlar.Count = 0 Then Exit Sub
        ' A dialog is answered once it was seen on an earlier tick too: while Mono's ShowDialog
        ' waits for the window to be mapped, it still resets DialogResult.
        If pencere IsNot gorulen Then gorulen = pencere : Exit Sub
        gorulen = Nothing
        Dim yanit = yanitlar.Dequeue()
        Dim mesaj = pencere.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Sorular.Add(pencere.Text & "|" & If(mesaj Is Nothing, "", mesaj.GetValue(pencere)))
        Pencereler.Add(pencere)
        Dim kontroller = pencere.Controls.Cast(Of Control)().ToList()
        Dim dugme As IButtonControl = kontroller.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = yanit)
        If dugme Is Nothing AndAlso yanit IsNot Nothing Then
            Dim kutu As Control = kontroller.OfType(Of TextBox)().FirstOrDefault()
            If kutu Is Nothing Then kutu = kontroller.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
            kutu.Text = yanit
            dugme = If(pencere.AcceptButton, kontroller.OfType(Of Button)().First(Function(b) b.Text = "OK"))
        End If
        bekleyen = True
        pencere.BeginInvoke(New MethodInvoker(Sub()
                                                  bekleyen = False
                                                  If dugme Is Nothing Then pencere.Close() Else dugme.PerformClick()
                                              End Sub))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        saat.Dispose()
    End Sub
End Class
