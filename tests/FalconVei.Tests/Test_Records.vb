Imports Falcon_Vei

''' <summary>
''' Saving, loading, navigating, deactivating and auditing records in the two forms.
''' </summary>
Public Class Test_Records
    Inherits Falcon_Test

    ''' <summary>
    ''' Encodes an 8x8 PNG filled with one colour, so any pixel read back, such as (4,4) or (1,1),
    ''' should hold that colour.
    ''' </summary>
    Private Shared Function Png(Color As Color) As Byte()
        Using lbmp As New Bitmap(8, 8), lstm As New IO.MemoryStream
            Graphics.FromImage(lbmp).Clear(Color)
            lbmp.Save(lstm, Imaging.ImageFormat.Png)
            Return lstm.ToArray
        End Using
    End Function

    <Fact>
    Public Sub Novo_Fill_Salvar_Inserts_The_Vehicle()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Tool(f, "Novo").PerformClick()
        Find(Of TextBox)(f, "Txt_Sigla").Text = "V4"
        ' Leaving the model box with 2 fills the model and, as the saved description shows, its
        ' brand Fiat; the use type comes out Administrativo, the seeded default.
        Leave(Find(Of TextBox)(f, "Txt_Id_Tipo_Modelo_Veiculo"), "2", Find(Of TextBox)(f, "Txt_Versao"))
        ' JKL3456 is typed without the dash; the saved placa reads JKL-3456.
        Leave(Find(Of TextBox)(f, "Txt_Placa"), "JKL3456", Find(Of TextBox)(f, "Txt_Versao"))
        Tool(f, "Salvar").PerformClick()

        ' Three seeded vehicles and a truncated table put the new row at id 4.
        Assert.Equal("4", Find(Of TextBox)(f, "Txt_Id").Text)
        Assert.Equal("Cadastrado em: " & Date.Today.ToString("dd/MM/yyyy"), Find(Of StatusStrip)(f, "Sts_Barra_Situacao").Items(0).Text)
        ' The description joins brand, model, versao and use with ' - '; the empty versao leaves
        ' two spaces between dashes.
        Assert.Equal("JKL-3456|Fiat - Palio -  - Administrativo", Db.Scalar("SELECT CONCAT(placa, '|', descricao) FROM veiculo WHERE id = 4 AND ativo = 1"))
        Assert.Equal("Inclusão", Db.Scalar("SELECT acao FROM auditoria WHERE tabela = 'veiculo' AND id_registro = 4"))
        Assert.True(Tool(f, "Excluir").Enabled)
    End Sub

    <Fact>
    Public Sub Novo_Fill_Salvar_Inserts_The_Model_With_Its_Pictures_Shown_Again_On_Load()
        ' A real file on disk is needed because the picture is picked through the file dialog.
        Dim lstr_File = IO.Path.Combine(IO.Path.GetTempPath, "falcon_lado.png")
        IO.File.WriteAllBytes(lstr_File, Png(Color.Red))
        Dim f = Open(New Frm_Cadastro_Tipo_Modelo_Veiculo)
        Tool(f, "Novo").PerformClick()
        Find(Of TextBox)(f, "Txt_Sigla").Text = "STRADA"
        Find(Of TextBox)(f, "Txt_Descricao").Text = "Strada"
        Leave(Find(Of TextBox)(f, "Txt_Id_Tipo_Marca_Veiculo"), "1", Find(Of TextBox)(f, "Txt_Sigla"))

        Dim lpbx = Find(Of PictureBox)(f, "Pbx_Imagem_Lado")
        Dim lpnt = lpbx.PointToScreen(New Point(lpbx.Width \ 2, lpbx.Height \ 2))
        ' Double-clicking the side picture opens a file dialog; the handler writes the path into
        ' its first plain, empty ComboBox and presses Open.
        With_Dialogs(Sub() Xdo("mousemove " & lpnt.X & " " & lpnt.Y & " click --repeat 2 --delay 80 1"),
                     Sub(d)
                         d.Controls.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.Text.Length = 0).Text = lstr_File
                         d.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                     End Sub)
        Assert.NotNull(lpbx.Image)
        Tool(f, "Salvar").PerformClick()
        ' Three seeded models put the new one at id 4.
        Assert.Equal("4", Find(Of TextBox)(f, "Txt_Id").Text)
        f.Close()

        ' A fresh form reloads model 4, so the picture must have been stored and read back rather
        ' than kept in the closed form.
        f = Open(New Frm_Cadastro_Tipo_Modelo_Veiculo)
        Leave(Find(Of TextBox)(f, "Txt_Id"), "4", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.Equal(Color.Red.ToArgb, CType(Find(Of PictureBox)(f, "Pbx_Imagem_Lado").Image, Bitmap).GetPixel(4, 4).ToArgb)
        ' Only the side picture was chosen, so the front one stays empty.
        Assert.Null(Find(Of PictureBox)(f, "Pbx_Imagem_Frente").Image)
        Assert.Equal("Fiat", Find(Of TextBox)(f, "Txt_Ds_Tipo_Marca_Veiculo").Text)
    End Sub

    <Fact>
    Public Sub Salvar_With_An_Empty_Required_Field_Names_It_And_Saves_Nothing()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Tool(f, "Novo").PerformClick()
        ' The first message box must name Sigla, and focus lands on that box.
        Assert.Contains("Sigla", With_Dialogs(Sub() Tool(f, "Salvar").PerformClick(), Reply(DialogResult.OK))(0))
        Assert.Equal("Txt_Sigla", f.ActiveControl.Name)

        ' A sub-table id at 0 counts as empty when its column is NOT NULL.
        Find(Of TextBox)(f, "Txt_Sigla").Text = "V4"
        ' Model id still 0 fails next; nothing is inserted and Novo still reads &Cancelar, so the
        ' form stays in insert mode.
        Assert.Contains("Modelo", With_Dialogs(Sub() Tool(f, "Salvar").PerformClick(), Reply(DialogResult.OK))(0))
        Assert.Equal(3L, CLng(Db.Scalar("SELECT COUNT(*) FROM veiculo")))
        Assert.Equal("&Cancelar", Tool(f, "Novo").Text)
    End Sub

    <Fact>
    Public Sub Typing_An_Id_Loads_The_Record()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' Id 3 loads V3 with the brand description fetched from brand 2.
        Leave(Find(Of TextBox)(f, "Txt_Id"), "3", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.Equal("V3", Find(Of TextBox)(f, "Txt_Sigla").Text)
        Assert.Equal("Volkswagen", Find(Of TextBox)(f, "Txt_Ds_Tipo_Marca_Veiculo").Text)
        Assert.Equal("GHI-9012", Find(Of TextBox)(f, "Txt_Placa").Text)
        Assert.True(Tool(f, "Excluir").Enabled)

        ' An unknown id clears the form.
        Leave(Find(Of TextBox)(f, "Txt_Id"), "9", Find(Of TextBox)(f, "Txt_Sigla"))
        ' Txt_Id falls back to 0 and Excluir turns off with no record loaded.
        Assert.Equal("0", Find(Of TextBox)(f, "Txt_Id").Text)
        Assert.Equal("", Find(Of TextBox)(f, "Txt_Sigla").Text)
        Assert.False(Tool(f, "Excluir").Enabled)
    End Sub

    <Fact>
    Public Sub Editing_And_Salvar_Updates_The_Record()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Leave(Find(Of TextBox)(f, "Txt_Id"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        Find(Of TextBox)(f, "Txt_Versao").Text = "Mille"
        Find(Of CheckBox)(f, "Chk_Munck").Checked = True
        Tool(f, "Salvar").PerformClick()
        ' capacidade comes back as 1500.50, two decimals, and munck as 1 from the checked box.
        Assert.Equal("Mille|1|1500.50|12000", Db.Scalar("SELECT CONCAT(versao, '|', munck, '|', capacidade, '|', km_atual) FROM veiculo WHERE id = 1"))
        ' Saving rebuilds the description, so the new versao Mille fills the third slot.
        Assert.Equal("Fiat - Uno - Mille - Administrativo", Db.Scalar("SELECT descricao FROM veiculo WHERE id = 1"))
        Assert.Equal("Última Movimentação: Alteração", Find(Of StatusStrip)(f, "Sts_Barra_Situacao").Items(1).Text)

        ' Novo starts a record with no history.
        Tool(f, "Novo").PerformClick()
        Assert.Equal("Última Movimentação:", Find(Of StatusStrip)(f, "Sts_Barra_Situacao").Items(1).Text)
    End Sub

    <Fact>
    Public Sub Navigation_Moves_Through_The_Active_Records_And_Clears_Past_The_Ends()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Dim ltxt = Find(Of TextBox)(f, "Txt_Id")
        Tool(f, "Primeiro").PerformClick()
        Assert.Equal("1", ltxt.Text)
        ' Proximo from 1 skips inactive vehicle 2 and lands on 3.
        Tool(f, "Proximo").PerformClick()
        Assert.Equal("3", ltxt.Text)
        Tool(f, "Anterior").PerformClick()
        Assert.Equal("1", ltxt.Text)
        ' A second Anterior steps before the first record and clears the form to id 0.
        Tool(f, "Anterior").PerformClick()
        Assert.Equal("0", ltxt.Text)
        Tool(f, "Ultimo").PerformClick()
        Assert.Equal("V3", Find(Of TextBox)(f, "Txt_Sigla").Text)
        ' Proximo past the last record clears it the same way, placa included.
        Tool(f, "Proximo").PerformClick()
        Assert.Equal("0", ltxt.Text)
        Assert.Equal("", Find(Of TextBox)(f, "Txt_Placa").Text)
    End Sub

    <Fact>
    Public Sub Excluir_Asks_Then_Deactivates()
        Dim f = Open(New Frm_Cadastro_Tipo_Modelo_Veiculo)
        Leave(Find(Of TextBox)(f, "Txt_Id"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        Tool(f, "Salvar").PerformClick()
        ' Answering No leaves the model active and still loaded.
        With_Dialogs(Sub() Tool(f, "Excluir").PerformClick(), Reply(DialogResult.No))
        Assert.True(CBool(Db.Scalar("SELECT ativo FROM tipo_modelo_veiculo WHERE id = 1")))
        Assert.Equal("1", Find(Of TextBox)(f, "Txt_Id").Text)

        ' Yes deactivates rather than deletes: the row stays with ativo 0, and the form clears.
        With_Dialogs(Sub() Tool(f, "Excluir").PerformClick(), Reply(DialogResult.Yes))
        Assert.False(CBool(Db.Scalar("SELECT ativo FROM tipo_modelo_veiculo WHERE id = 1")))
        Assert.Equal("0", Find(Of TextBox)(f, "Txt_Id").Text)
        ' The audit check takes the newest row for the record, so earlier rows for it do not
        ' matter.
        Assert.Equal("Exclusão", Db.Scalar("SELECT acao FROM auditoria WHERE id_registro = 1 AND tabela = 'tipo_modelo_veiculo' ORDER BY id DESC LIMIT 1"))
        ' The status strip goes back to its blank date placeholder.
        Assert.Equal("Cadastrado em:__/__/____", Find(Of StatusStrip)(f, "Sts_Barra_Situacao").Items(0).Text)
    End Sub

    <Fact>
    Public Sub A_Deactivated_Record_Typed_By_Id_Asks_On_Salvar_To_Be_Reactivated()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' Vehicle 2 is inactive yet loads by typing its id, unchecked, with Salvar still enabled.
        Leave(Find(Of TextBox)(f, "Txt_Id"), "2", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.Equal("V2", Find(Of TextBox)(f, "Txt_Sigla").Text)
        Assert.False(Find(Of CheckBox)(f, "Chk_Ativo").Checked)
        Assert.True(Tool(f, "Salvar").Enabled)

        ' Salvar on an inactive record asks first; No keeps it inactive.
        With_Dialogs(Sub() Tool(f, "Salvar").PerformClick(), Reply(DialogResult.No))
        Assert.False(CBool(Db.Scalar("SELECT ativo FROM veiculo WHERE id = 2")))
        ' Yes reactivates it; the question's text mentions reativar and the audit logs Reativação.
        Assert.Contains("reativar", With_Dialogs(Sub() Tool(f, "Salvar").PerformClick(), Reply(DialogResult.Yes))(0))
        Assert.True(CBool(Db.Scalar("SELECT ativo FROM veiculo WHERE id = 2")))
        Assert.Equal("Reativação", Db.Scalar("SELECT acao FROM auditoria WHERE tabela = 'veiculo' AND id_registro = 2"))

        ' An edit saved after the reactivation keeps the record active.
        Tool(f, "Salvar").PerformClick()
        Assert.True(CBool(Db.Scalar("SELECT ativo FROM veiculo WHERE id = 2")))
    End Sub

    <Fact>
    Public Sub An_Owner_Criterion_Keeps_The_Form_On_Its_Records()
        ' Model 3 is Gol of brand 2, so under a brand 1 criterion it is not loaded: Txt_Id stays 0
        ' and is locked.
        Dim f = Open(New Frm_Cadastro_Tipo_Modelo_Veiculo("", 3, "`id_tipo_marca_veiculo` = 1"))
        Assert.Equal("0", Find(Of TextBox)(f, "Txt_Id").Text)
        Assert.False(Find(Of TextBox)(f, "Txt_Id").Enabled)
        f.Close()

        f = Open(New Frm_Cadastro_Tipo_Modelo_Veiculo("", 3, "`id_tipo_marca_veiculo` = 2"))
        ' Under the brand 2 criterion Gol loads, with Localizar and Proximo disabled while Salvar
        ' stays enabled.
        Assert.Equal("Gol", Find(Of TextBox)(f, "Txt_Descricao").Text)
        Assert.False(Tool(f, "Localizar").Enabled)
        Assert.False(Tool(f, "Proximo").Enabled)
        Assert.True(Tool(f, "Salvar").Enabled)
    End Sub

    <Fact>
    Public Sub Padrao_Makes_The_Record_The_Only_Default()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Leave(Find(Of TextBox)(f, "Txt_Id"), "3", Find(Of TextBox)(f, "Txt_Sigla"))
        ' Padrao on vehicle 3 confirms with a message mentioning padrão.
        Assert.Contains("padrão", With_Dialogs(Sub() Tool(f, "Padrao").PerformClick(), Reply(DialogResult.OK))(0))
        ' Only id 3 remains with padrao 1, so vehicle 1's seeded default was cleared.
        Assert.Equal("3", CStr(Db.Scalar("SELECT GROUP_CONCAT(id) FROM veiculo WHERE padrao = 1")))
    End Sub

    <Fact>
    Public Sub Double_Click_On_The_Status_Strip_Lists_The_History()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Leave(Find(Of TextBox)(f, "Txt_Id"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        ' Salvar and Padrao add two audit rows to the table the reset emptied.
        Tool(f, "Salvar").PerformClick()
        With_Dialogs(Sub() Tool(f, "Padrao").PerformClick(), Reply(DialogResult.OK))

        Dim lsts = Find(Of StatusStrip)(f, "Sts_Barra_Situacao")
        ' A point 20 pixels from the right end of the status strip, halfway down, takes the
        ' double-click.
        Dim lpnt = lsts.PointToScreen(New Point(lsts.Width - 20, lsts.Height \ 2))
        Dim lrows As New List(Of String)
        With_Dialogs(Sub() Xdo("mousemove " & lpnt.X & " " & lpnt.Y & " click --repeat 2 --delay 80 1"),
                     Sub(d)
                         For Each lrow As DataGridViewRow In CType(d.Controls("Dgv_Auditoria"), DataGridView).Rows
                             lrows.Add(CStr(lrow.Cells(0).Value))
                         Next
                         d.Close()
                     End Sub)
        ' Rows appear oldest first: the Salvar's Alteração, then Padrão.
        Assert.Equal({"Alteração", "Padrão"}, lrows)
    End Sub

    <Fact>
    Public Sub The_Vehicle_Shows_Its_Brand_Logo_And_Model_Side_Picture()
        ' Brand 2 gets a blue logo and model 3 (Gol, brand 2) a green side picture, both shown for
        ' vehicle 3.
        Db.Scalar("UPDATE tipo_marca_veiculo SET logo_marca = @p0 WHERE id = 2", Png(Color.Blue))
        Db.Scalar("UPDATE tipo_modelo_veiculo SET imagem_lado = @p0 WHERE id = 3", Png(Color.Green))
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Leave(Find(Of TextBox)(f, "Txt_Id"), "3", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.Equal(Color.Blue.ToArgb, CType(Find(Of PictureBox)(f, "Pbx_Logo_Marca").Image, Bitmap).GetPixel(1, 1).ToArgb)
        Assert.Equal(Color.Green.ToArgb, CType(Find(Of PictureBox)(f, "Pbx_Imagem_Lado").Image, Bitmap).GetPixel(1, 1).ToArgb)
        ' Pbx_Placa keeps its plate picture: placa is not a BLOB column.
        Assert.NotNull(Find(Of PictureBox)(f, "Pbx_Placa").Image)
    End Sub

End Class
