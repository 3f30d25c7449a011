Imports Falcon_Vei

''' <summary>
''' What the print previews hold, read from the PDF printer.
''' </summary>
Public Class Test_Print
    Inherits Falcon_Test

    <Fact>
    Public Sub The_Vehicle_Record_Prints_Its_Labels_And_Values()
        ' Vehicle 1's stored descricao still reads 'Fiat - Uno -  - Administrativo' after these
        ' updates, so the last assertion passes only if the printed description is built from the
        ' current brand, model, versao and use texts.
        Db.Scalar("UPDATE tipo_marca_veiculo SET descricao = 'Mercedes-Benz' WHERE id = 1")
        Db.Scalar("UPDATE tipo_modelo_veiculo SET descricao = 'Sprinter 415 CDI Furgao' WHERE id = 1")
        Db.Scalar("UPDATE tipo_uso_veiculo SET descricao = 'Transporte de Pessoal' WHERE id = 1")
        Db.Scalar("UPDATE veiculo SET versao = '2.2 Turbo Diesel' WHERE id = 1")
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Leave(Find(Of TextBox)(f, "Txt_Id"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        ' Printed clicks the preview's print button, waits for the new PDF and returns its
        ' pdftotext -layout text.
        Dim lstr_Text = Printed(Sub() Tool(f, "Imprimir").PerformClick())
        Assert.Contains("Cadastro de Veículo", lstr_Text)
        Assert.Contains("Placa: ABC-1234", lstr_Text)
        Assert.Contains("Marca: 1 - FIA - Mercedes-Benz", lstr_Text)
        ' The expected text follows the test run's culture, so 1500.5 reads 1.500,50 under pt-BR
        ' and 1,500.50 under en-US.
        Assert.Contains("Cap.Carga: " & 1500.5.ToString("#,##0.00"), lstr_Text)
        Assert.Contains("Mercedes-Benz - Sprinter 415 CDI Furgao - 2.2 Turbo Diesel - Transporte de Pessoal", lstr_Text)
    End Sub

    <Fact>
    Public Sub The_Model_Listing_Prints_Every_Active_Model_By_Id_On_Its_Pages()
        ' Deactivating Palio lets the listing be checked for leaving out inactive models.
        Db.Scalar("UPDATE tipo_modelo_veiculo SET ativo = 0 WHERE id = 2")
        Db.Scalar("UPDATE tipo_modelo_veiculo SET descricao = 'Sedan executivo de luxo com teto solar e rodas 8' WHERE id = 3")
        ' Ids restart at 1 after the reset, so these 77 rows get ids 4 to 80 and push the listing
        ' onto a second page.
        For i = 4 To 80
            Db.Scalar("INSERT INTO tipo_modelo_veiculo (sigla, descricao, id_tipo_marca_veiculo) VALUES (@p0, @p1, 1)", "M" & i, "Modelo " & i)
        Next
        Dim f = Open(New Frm_Cadastro_Tipo_Modelo_Veiculo)
        Dim lstr_Pdf As String = Nothing
        ' Lines are split on LF, trimmed and blank ones dropped, so StartsWith and EndsWith test a
        ' row's first and last columns.
        Dim lstr_Lines = Printed(Sub() Tool(f, "Imprimir").PerformClick(), lstr_Pdf).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Trim).ToList
        Assert.Contains(lstr_Lines, Function(l) l.StartsWith("1") AndAlso l.Contains("UNO") AndAlso l.Contains("Uno") AndAlso l.EndsWith("Sim"))
        ' Id 3's row must hold the tail of the long description and still end in Sim.
        Assert.Contains(lstr_Lines, Function(l) l.StartsWith("3") AndAlso l.Contains("com teto solar e rodas 8 ") AndAlso l.EndsWith("Sim"))
        Assert.Contains(lstr_Lines, Function(l) l.StartsWith("80") AndAlso l.Contains("Modelo 80") AndAlso l.EndsWith("Sim"))
        Assert.DoesNotContain(lstr_Lines, Function(l) l.Contains("Palio"))
        ' UNO has id 1 and GOL id 3, so this checks the rows come in id order.
        Assert.True(lstr_Lines.FindIndex(Function(l) l.Contains("UNO")) < lstr_Lines.FindIndex(Function(l) l.Contains("GOL")))
        ' Page 2's title, its first word, stands where and as large as page 1's.
        Dim lstr_Titles = Text.RegularExpressions.Regex.Matches(Pdf_Text(lstr_Pdf, "-bbox"), "<page[^>]*>\s*<word ([^>]*)>").Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value).ToList
        ' Exactly two pages; equal attribute strings mean the two first words share the same box
        ' coordinates.
        Assert.Equal(2, lstr_Titles.Count)
        Assert.Equal(lstr_Titles(0), lstr_Titles(1))
    End Sub

    <Fact>
    Public Sub The_Preview_Of_A_Model_Form_Opened_By_Cadastro_Closes()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' Brand 1 is entered first; the model form is then opened from the vehicle form as a modal
        ' dialog.
        Leave(Find(Of TextBox)(f, "Txt_Id_Tipo_Marca_Veiculo"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        Dim lbln_Closed As Boolean
        With_Dialogs(Sub() Find(Of Button)(f, "Btn_Cadastro_Tipo_Modelo_Veiculo").PerformClick(),
                     Sub(d)
                         With_Dialogs(Sub() Ctrl("i"),
                                      Sub(p)
                                          Dim lbtn = p.Controls.OfType(Of ToolBar).First.Controls.OfType(Of Button).First
                                          Dim lpnt = lbtn.PointToScreen(New Point(lbtn.Width \ 2, lbtn.Height \ 2))
                                          Xdo("mousemove " & lpnt.X & " " & lpnt.Y & " click 1")
                                          ' Records whether the toolbar click alone closed the
                                          ' preview, before the handler forces Cancel itself.
                                          lbln_Closed = p.DialogResult = DialogResult.Cancel
                                          p.DialogResult = DialogResult.Cancel
                                      End Sub)
                         ' Afterwards the model dialog still responds: Novo turns its caption to
                         ' &Cancelar.
                         Tool(d, "Novo").PerformClick()
                         Assert.Equal("&Cancelar", Tool(d, "Novo").Text)
                         d.Close()
                     End Sub)
        Assert.True(lbln_Closed)
    End Sub

    <Fact>
    Public Sub Imprimir_With_Nothing_Loaded_Tells_The_User()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' Index 0 is the first message box's text; Reply(OK) closes it.
        Assert.Contains("Nenhum registro", With_Dialogs(Sub() Tool(f, "Imprimir").PerformClick(), Reply(DialogResult.OK))(0))
    End Sub

End Class
