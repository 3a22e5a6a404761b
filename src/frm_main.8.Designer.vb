Partial Class frm_main
    Inherits System.Windows.Forms.Form

End Class
