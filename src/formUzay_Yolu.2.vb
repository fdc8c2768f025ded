Partial Public Class formUzay_Yolu
    Inherits System.Windows.Forms.Form

#Region " fields and properties "

#End Region

End Class
