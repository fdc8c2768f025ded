''' <summary>
''' Fills a ten-row high-score table of name and score label pairs from a puanlar.xml file kept
''' beside the running assembly. On load every label is first set to "&lt;boş&gt;", then, if the
''' file exists, it is read into a DataSet. The "isim" and "puan" columns of each row of the first
''' table are copied into the matching pair in order.
''' </summary>
Public Class formOyunPuanlar
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

    Private Sub formOyunPuanlar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim k As Integer
        Dim ds As DataSet
        Const eleman_arttisi1 As Integer = 10
        Const eleman_arttisi2 As Integer = 2
        ' Array bounds are upper indices, so 10 - 1 and 2 - 1 give 10 rows by 2 columns; column 0
        ' holds the name label, column 1 the score label.
        Dim puanlar(eleman_arttisi1 - 1, eleman_arttisi2 - 1) As Label
        puanlar(0, 0) = lblPuan_isim1 : puanlar(0, 1) = lblPuan_puan1
        puanlar(1, 0) = lblPuan_isim2 : puanlar(1, 1) = lblPuan_puan2
        puanlar(2, 0) = lblPuan_isim3 : puanlar(2, 1) = lblPuan_puan3
        puanlar(3, 0) = lblPuan_isim4 : puanlar(3, 1) = lblPuan_puan4
        puanlar(4, 0) = lblPuan_isim5 : puanlar(4, 1) = lblPuan_puan5
        puanlar(5, 0) = lblPuan_isim6 : puanlar(5, 1) = lblPuan_puan6
        puanlar(6, 0) = lblPuan_isim7 : puanlar(6, 1) = lblPuan_puan7
        puanlar(7, 0) = lblPuan_isim8 : puanlar(7, 1) = lblPuan_puan8
        puanlar(8, 0) = lblPuan_isim9 : puanlar(8, 1) = lblPuan_puan9
        puanlar(9, 0) = lblPuan_isim10 : puanlar(9, 1) = lblPuan_puan10

        Dim uygulama_yolu As String
        Dim puanlar_dosyasi As String
        Dim oku As Byte
        uygulama_yolu = System.Reflection.Assembly.GetExecutingAssembly.Location
        ' Keeps the path up to and including the last backslash, so C:\Oyun\app.exe becomes
        ' C:\Oyun\.
        uygulama_yolu = Mid$(uygulama_yolu, 1, InStrRev(uygulama_yolu, "\"))
        puanlar_dosyasi = uygulama_yolu + "puanlar.xml"

        ' The placeholders are set before the file check, so a missing file leaves all ten rows
        ' showing "<boş>".
        For k = 0 To 9
            puanlar(k, 0).Text = "<boş>"
            puanlar(k, 1).Text = "<boş>"
        Next
        If Not System.IO.File.Exists(puanlar_dosyasi) Then
            Exit Sub
        End If
        ds = New DataSet
        ds.ReadXml(puanlar_dosyasi)
        oku = ds.Tables(0).Rows.Count

        ' Rows map to pairs by position, so row k fills pair k and unused pairs keep their
        ' placeholders.
        For k = 0 To oku - 1
            puanlar(k, 0).Text = ds.Tables(0).Rows(k).Item("isim")
            puanlar(k, 1).Text = ds.Tables(0).Rows(k).Item("puan")
        Next
    End Sub
End Class
