Partial Class VT_OTOMASYON
    Inherits System.Windows.Forms.Form

End Class
