Namespace Global.Falcon_Dic

    ''' <summary>
    ''' Names the forms and the framework agree on, and the criteria that filter sub-tables.
    ''' </summary>
    Public Class Clas_Objetos

        'Prefixo do nome dos formulários de lista
        Public Const CO_Form_List_Prefix As String = "Frm_Lista"
        'Texto do botão Novo (sem &) quando não se está incluindo
        Public Const CO_Rule_New As String = "novo"

        'Palavras dos nomes dos botões da barra de ferramentas (em minúsculas)
        Public Const CO_Btn_Manager_Search As String = "localizar"
        Public Const CO_Btn_Manager_Next As String = "proximo"
        Public Const CO_Btn_Manager_Previous As String = "anterior"
        Public Const CO_Btn_Manager_First As String = "primeiro"
        Public Const CO_Btn_Manager_Last As String = "ultimo"

        'Métodos dos formulários chamados pelo nome
        Public Const CO_Method_Search_Default As String = "Localizar"
        Public Const CO_Method_Button_Search_Sub_Tables As String = "Btn_Localiza_Sub_Tabelas_Click"

        'Prefixos dos controles de sub-tabelas
        Public Const CO_Button_Registration As String = "Btn_Cadastro"
        Public Const CO_TextBox_Id As String = "Txt_Id"
        Public Const CO_Button_Search As String = "Btn_Localiza"

        'Tipos de navegação da pesquisa
        Public Const CO_Navigate_Next As String = "Next"
        Public Const CO_Navigate_Previous As String = "Previous"
        Public Const CO_Navigate_First As String = "First"
        Public Const CO_Navigate_Last As String = "Last"
        ''' <summary>
        ''' The record with that id whatever its ativo.
        ''' </summary>
        Public Const CO_Navigate_Broad As String = "Broad"

        'Colunas de imagens
        Public Const CO_PictureBox_Image_Brand_Logo As String = "logo_marca"
        Public Const CO_PictureBox_Vehicle_Image_Side As String = "imagem_lado"
        Public Const CO_PictureBox_Vehicle_Image_Front As String = "imagem_frente"
        Public Const CO_PictureBox_Vehicle_Image_Back As String = "imagem_tras"
        'Nenhuma imagem
        Public Const CO_PictureBox_No_Image As String = ""

        'Patrimônios que são veículos
        Public Const CO_Criterion_Patrimonio_Veiculo As String = "`veiculo` = 1"

        ''' <summary>
        ''' Models of the brand in the box; a box that holds no number gives brand 0.
        ''' </summary>
        Public Shared Function CO_Criterion_Tipo_Modelo_Veiculo(ByVal Txt_Id_Tipo_Marca_Veiculo As TextBox) As String

            Return "`id_tipo_marca_veiculo` = " & CLng(IIf(IsNumeric(Txt_Id_Tipo_Marca_Veiculo.Text), Txt_Id_Tipo_Marca_Veiculo.Text, 0))

        End Function

    End Class

End Namespace
