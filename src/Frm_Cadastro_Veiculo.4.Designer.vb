Partial Class Frm_Cadastro_Veiculo
    Inherits System.Windows.Forms.Form

End Class
