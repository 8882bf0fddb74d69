Partial Class H5PObjAu
    Inherits System.Windows.Forms.Form

End Class
