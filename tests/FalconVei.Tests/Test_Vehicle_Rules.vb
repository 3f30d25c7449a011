Imports Falcon_Vei

''' <summary>
''' The vehicle form's defaults and the fields that follow other tables.
''' </summary>
Public Class Test_Vehicle_Rules
    Inherits Falcon_Test

    <Fact>
    Public Sub Novo_Fills_The_Default_Sub_Table_Records()
        ' The comparison gives true only for id 2, so use type 2 becomes the single default before
        ' the form opens.
        Db.Scalar("UPDATE tipo_uso_veiculo SET padrao = (id = 2)")
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' Novo fills each sub-table row with its default record. Because a brand is filled, the
        ' model row is turned on.
        Tool(f, "Novo").PerformClick()
        Assert.Equal("Fiat", Find(Of TextBox)(f, "Txt_Ds_Tipo_Marca_Veiculo").Text)
        Assert.Equal("Gasolina", Find(Of TextBox)(f, "Txt_Ds_Tipo_Combustivel_Veiculo").Text)
        Assert.Equal("2|OPE", Find(Of TextBox)(f, "Txt_Id_Tipo_Uso_Veiculo").Text & "|" & Find(Of TextBox)(f, "Txt_Sg_Tipo_Uso_Veiculo").Text)
        Assert.Equal("PROP", Find(Of TextBox)(f, "Txt_Sg_Veiculo_Proprietario").Text)
        Assert.True(Find(Of TextBox)(f, "Txt_Id_Tipo_Modelo_Veiculo").Enabled)
    End Sub

    <Fact>
    Public Sub A_Changed_Use_Ends_The_Description_At_Once()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Leave(Find(Of TextBox)(f, "Txt_Id"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        Leave(Find(Of TextBox)(f, "Txt_Id_Tipo_Uso_Veiculo"), "2", Find(Of TextBox)(f, "Txt_Sigla"))
        ' The description is rebuilt as soon as the use changes. It has the form brand - model -
        ' third part - use, and here the empty third part gives two spaces.
        Assert.Equal("Fiat - Uno -  - Operacional", Find(Of TextBox)(f, "Txt_Descricao").Text)
        Tool(f, "Salvar").PerformClick()
        ' Salvar stores the rebuilt description unchanged.
        Assert.Equal("Fiat - Uno -  - Operacional", Db.Scalar("SELECT descricao FROM veiculo WHERE id = 1"))
    End Sub

    <Fact>
    Public Sub A_Loaded_Vehicle_Turns_The_Model_Row_On_And_Shows_Its_Plate()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' The plate label is fetched once, and the same label shows the plate of each vehicle
        ' loaded.
        Dim llbl = Find(Of Label)(f, "Lbl_Img_Placa")
        Leave(Find(Of TextBox)(f, "Txt_Id"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.True(Find(Of TextBox)(f, "Txt_Id_Tipo_Modelo_Veiculo").Enabled)
        Assert.True(Find(Of Button)(f, "Btn_Cadastro_Tipo_Modelo_Veiculo").Enabled)
        Assert.Equal("ABC-1234", llbl.Text)
        Leave(Find(Of TextBox)(f, "Txt_Id"), "3", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.Equal("GHI-9012", llbl.Text)

        ' The plate's text is drawn on the screen.
        Using lbmp As New Bitmap(llbl.Width, llbl.Height)
            llbl.DrawToBitmap(lbmp, New Rectangle(Point.Empty, lbmp.Size))
            ' Each pixel index i maps to x = i Mod width and y = i \ width; for example, width 100
            ' and i = 250 give (50, 2). At least one pixel darker than 0.3 brightness shows that
            ' text was drawn.
            Assert.Contains(Enumerable.Range(0, lbmp.Width * lbmp.Height), Function(i) lbmp.GetPixel(i Mod lbmp.Width, i \ lbmp.Width).GetBrightness < 0.3)
        End Using

        ' Id 9 loads nothing, so without a brand the model row and its search are turned off.
        Leave(Find(Of TextBox)(f, "Txt_Id"), "9", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.False(Find(Of TextBox)(f, "Txt_Id_Tipo_Modelo_Veiculo").Enabled)
        Assert.False(Find(Of Button)(f, "Btn_Localiza_Tipo_Modelo_Veiculo").Enabled)
    End Sub

    <Fact>
    Public Sub The_Patrimony_Field_Is_On_Only_For_Owner_1()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Assert.False(Find(Of TextBox)(f, "Txt_Id_Patrimonio").Enabled)
        Leave(Find(Of TextBox)(f, "Txt_Id_Veiculo_Proprietario"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.True(Find(Of TextBox)(f, "Txt_Id_Patrimonio").Enabled)
        ' Any owner other than 1 turns the patrimony row and its search off again.
        Leave(Find(Of TextBox)(f, "Txt_Id_Veiculo_Proprietario"), "2", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.False(Find(Of TextBox)(f, "Txt_Id_Patrimonio").Enabled)
        Assert.False(Find(Of Button)(f, "Btn_Localiza_Patrimonio").Enabled)

        ' Loading a record of owner 1 turns it on too.
        Leave(Find(Of TextBox)(f, "Txt_Id"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.True(Find(Of TextBox)(f, "Txt_Id_Patrimonio").Enabled)
    End Sub

    <Fact>
    Public Sub The_Vehicle_Database_Field_Is_Off_Without_Its_Table()
        ' A form opened while the table exists has the row on.
        Assert.True(Find(Of TextBox)(Open(New Frm_Cadastro_Veiculo), "Txt_Id_Veiculo_BD_Veiculos").Enabled)
        Db.Scalar("DROP TABLE veiculo_bd_veiculos")
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' Once the table is dropped, a newly opened form turns off the row's id box and its
        ' navigation buttons.
        Assert.False(Find(Of TextBox)(f, "Txt_Id_Veiculo_BD_Veiculos").Enabled)
        Assert.False(Find(Of Button)(f, "Btn_Reg_Pri_Veiculo_BD_Veiculos").Enabled)
    End Sub

End Class
