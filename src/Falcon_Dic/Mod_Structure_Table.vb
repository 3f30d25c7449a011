Namespace Global.Falcon_Dic

    ''' <summary>
    ''' Questions about the structure of the connected database.
    ''' </summary>
    Public Module Mod_Structure_Table

        ''' <summary>
        ''' The table or view exists in the connected database.
        ''' </summary>
        Public Function Valid_Table_Exists(ByVal Name As String, Optional ByVal Aux_Text As String = "") As Boolean

            Return CInt(Execute("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @p0", Name.Replace("`", ""))) > 0

        End Function

        'A tabela de patrimônios vem do banco de outro módulo
        Public Function Valid_Exist_DB_Patrimony() As Boolean

            Return Valid_Table_Exists("patrimonio")

        End Function

        'A tabela de veículos vem do banco de outro módulo
        Public Function Valid_Exist_DB_Vehicle() As Boolean

            Return Valid_Table_Exists("veiculo_bd_veiculos")

        End Function

    End Module

End Namespace
