Imports Falcon_Vei

''' <summary>
''' The vehicle form's defaults and the fields that follow other tables.
''' </summary>
Public Class Test_Vehicle_Rules
    Inherits Falcon_Test

    <Fact>
    Public Sub Novo_Fills_The_Default_Sub_Table_Records()
        Db.Scalar("UPDATE tipo_uso_veiculo SET padrao = (id = 2)")
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Tool(f, "Novo").PerformClick()
        Assert.Equal("Fiat", Find(Of TextBox)(f, "Txt_Ds_Tipo_Marca_Veiculo").Text)
        Assert.Equal("Gasolina", Find(Of TextBox)(f, "Txt_Ds_Tipo_Combustivel_Veiculo").Text)
        Assert.Equal("2|OPE", Find(Of TextBox)(f, "Txt_Id_Tipo_Uso_Veiculo").Text & "|" & Find(Of TextBox)(f, "Txt_Sg_Tipo_Uso_Veiculo").Text)
        Assert.Equal("PROP", Find(Of TextBox)(f, "Txt_Sg_Veiculo_Proprietario").Text)
        Assert.True(Find(Of TextBox)(f, "Txt_Id_Tipo_Modelo_Veiculo").Enabled)
    End Sub

    <Fact>
    Public Sub The_Patrimony_Field_Is_On_Only_For_Owner_1()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Assert.False(Find(Of TextBox)(f, "Txt_Id_Patrimonio").Enabled)
        Leave(Find(Of TextBox)(f, "Txt_Id_Veiculo_Proprietario"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.True(Find(Of TextBox)(f, "Txt_Id_Patrimonio").Enabled)
        Leave(Find(Of TextBox)(f, "Txt_Id_Veiculo_Proprietario"), "2", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.False(Find(Of TextBox)(f, "Txt_Id_Patrimonio").Enabled)
        Assert.False(Find(Of Button)(f, "Btn_Localiza_Patrimonio").Enabled)

        ' Loading a record of owner 1 turns it on too.
        Leave(Find(Of TextBox)(f, "Txt_Id"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.True(Find(Of TextBox)(f, "Txt_Id_Patrimonio").Enabled)
    End Sub

    <Fact>
    Public Sub The_Vehicle_Database_Field_Is_Off_Without_Its_Table()
        Assert.True(Find(Of TextBox)(Open(New Frm_Cadastro_Veiculo), "Txt_Id_Veiculo_BD_Veiculos").Enabled)
        Db.Scalar("DROP TABLE veiculo_bd_veiculos")
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Assert.False(Find(Of TextBox)(f, "Txt_Id_Veiculo_BD_Veiculos").Enabled)
        Assert.False(Find(Of Button)(f, "Btn_Reg_Pri_Veiculo_BD_Veiculos").Enabled)
    End Sub

End Class
