Imports Falcon_Vei

''' <summary>
''' The toolbar policy, the keyboard shortcuts and the key filters, as the user meets them.
''' </summary>
Public Class Test_Toolbar_Keys
    Inherits Falcon_Test

    <Fact>
    Public Sub Novo_Starts_An_Insert_That_Novo_Again_And_Esc_Cancel()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Assert.False(Tool(f, "Salvar").Enabled)
        Assert.True(Tool(f, "Localizar").Enabled)

        ' Novo starts an insert. It relabels itself Cancelar, turns Salvar on, turns Fechar and
        ' Localizar off, and locks Txt_Id.
        Tool(f, "Novo").PerformClick()
        Assert.Equal("&Cancelar", Tool(f, "Novo").Text)
        Assert.True(Tool(f, "Salvar").Enabled)
        Assert.False(Tool(f, "Fechar").Enabled)
        Assert.False(Tool(f, "Localizar").Enabled)
        Assert.False(Find(Of TextBox)(f, "Txt_Id").Enabled)

        ' A second click on the same button cancels the insert and puts every state back.
        Tool(f, "Novo").PerformClick()
        Assert.Equal("&Novo", Tool(f, "Novo").Text)
        Assert.False(Tool(f, "Salvar").Enabled)
        Assert.True(Find(Of TextBox)(f, "Txt_Id").Enabled)

        Tool(f, "Novo").PerformClick()
        ' Escape cancels an insert rather than closing the form, which stays visible.
        Press("Escape")
        Assert.Equal("&Novo", Tool(f, "Novo").Text)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub Ctrl_Shortcuts_Run_The_Toolbar_And_Enter_Moves_On()
        Dim f = Open(New Frm_Cadastro_Tipo_Modelo_Veiculo)
        Find(Of TextBox)(f, "Txt_Id").Focus()
        ' Enter moves the focus to the next box, here from the id to the brand id.
        Press("Return")
        Assert.Equal("Txt_Id_Tipo_Marca_Veiculo", f.ActiveControl.Name)

        With_Dialogs(Sub() Ctrl("i"), Reply(DialogResult.Cancel, "Ppd_Impressao"))
        With_Dialogs(Sub() Ctrl("l"), Reply(DialogResult.Cancel, "Frm_Pesquisa"))

        Ctrl("n")
        Assert.Equal("&Cancelar", Tool(f, "Novo").Text)
        ' During an insert, Ctrl+F acts as Cancelar. Outside an insert, at the end of this test,
        ' it closes the form.
        Ctrl("f")
        Assert.Equal("&Novo", Tool(f, "Novo").Text)

        Leave(Find(Of TextBox)(f, "Txt_Id"), "2", Find(Of TextBox)(f, "Txt_Sigla"))
        Find(Of TextBox)(f, "Txt_Descricao").Text = "Palio Weekend"
        Ctrl("s")
        Assert.Equal("Palio Weekend", Db.Scalar("SELECT descricao FROM tipo_modelo_veiculo WHERE id = 2"))
        ' The first dialog shown by Ctrl+P mentions "padrão" and is accepted. Model 2 then becomes
        ' the default row.
        Assert.Contains("padrão", With_Dialogs(Sub() Ctrl("p"), Reply(DialogResult.OK))(0))
        Assert.Equal(2, CInt(Db.Scalar("SELECT id FROM tipo_modelo_veiculo WHERE padrao = 1")))
        ' Deletion asks for confirmation. On Yes the row is kept with ativo set to false rather
        ' than removed.
        With_Dialogs(Sub() Ctrl("e"), Reply(DialogResult.Yes))
        Assert.False(CBool(Db.Scalar("SELECT ativo FROM tipo_modelo_veiculo WHERE id = 2")))

        Ctrl("f")
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub Ctrl_Shortcuts_Of_Buttons_That_Are_Off_Do_Nothing()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' Only a sigla is typed and no record is loaded, so Salvar, Excluir and Padrão stay off
        ' and their shortcuts show no dialog.
        Find(Of TextBox)(f, "Txt_Sigla").Text = "V4"
        Assert.Empty(With_Dialogs(Sub()
                                      Ctrl("s")
                                      Ctrl("e")
                                      Ctrl("p")
                                  End Sub))
        ' The vehicle table still holds its 3 seeded rows, so nothing was saved.
        Assert.Equal(3L, CLng(Db.Scalar("SELECT COUNT(*) FROM veiculo")))

        Tool(f, "Novo").PerformClick()
        Assert.Empty(With_Dialogs(Sub()
                                      Ctrl("l")
                                      Ctrl("i")
                                  End Sub))
        ' The ignored shortcuts did not end the insert.
        Assert.Equal("&Cancelar", Tool(f, "Novo").Text)

        ' Cancelled, Localizar is on again.
        Press("Escape")
        With_Dialogs(Sub() Ctrl("l"), Reply(DialogResult.Cancel, "Frm_Pesquisa"))
    End Sub

    <Fact>
    Public Sub Number_Boxes_Refuse_Letters_And_The_Plate_Takes_Upper_Case_Letters_And_Digits()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' Letters are upper-cased and other characters dropped: "abc-1d2$3" becomes "ABC1D23".
        Type_Into(Find(Of TextBox)(f, "Txt_Placa"), "abc-1d2$3")
        Assert.Equal("ABC1D23", Find(Of TextBox)(f, "Txt_Placa").Text)
        Type_Into(Find(Of TextBox)(f, "Txt_Ano_Modelo"), "y2o24")
        ' Leaving the plate box, by typing elsewhere, inserts the hyphen after the third
        ' character: ABC-1D23.
        Assert.Equal("ABC-1D23", Find(Of TextBox)(f, "Txt_Placa").Text)
        ' Number boxes keep digits only: "y2o24" becomes "224".
        Assert.Equal("224", Find(Of TextBox)(f, "Txt_Ano_Modelo").Text)
        Type_Into(Find(Of TextBox)(f, "Txt_Km_Aquisicao"), "k15")
        Assert.Equal("15", Find(Of TextBox)(f, "Txt_Km_Aquisicao").Text)
        Type_Into(Find(Of TextBox)(f, "Txt_Id"), "a1b")
        Assert.Equal("1", Find(Of TextBox)(f, "Txt_Id").Text)
    End Sub

    <Fact>
    Public Sub Model_Description_Is_Capitalised_On_Leaving_It()
        Dim f = Open(New Frm_Cadastro_Tipo_Modelo_Veiculo)
        Leave(Find(Of TextBox)(f, "Txt_Descricao"), "uno mille", Find(Of TextBox)(f, "Txt_Sigla"))
        ' Only the first letter is capitalised, and the rest stays as typed.
        Assert.Equal("Uno mille", Find(Of TextBox)(f, "Txt_Descricao").Text)
    End Sub

    <Fact>
    Public Sub Km_And_Capacity_Are_Formatted_On_Leaving_Them()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Leave(Find(Of TextBox)(f, "Txt_Km_Atual"), "12345", Find(Of TextBox)(f, "Txt_Sigla"))
        ' The expected texts use the current culture's separators, so the test holds under any
        ' locale.
        Leave(Find(Of TextBox)(f, "Txt_Capacidade"), 1500.5.ToString, Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.Equal(12345.ToString("#,##0"), Find(Of TextBox)(f, "Txt_Km_Atual").Text)
        Assert.Equal(1500.5.ToString("#,##0.00"), Find(Of TextBox)(f, "Txt_Capacidade").Text)
        ' Text that is not a number becomes 0, still formatted with two decimals.
        Leave(Find(Of TextBox)(f, "Txt_Capacidade"), "abc", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.Equal(0.ToString("#,##0.00"), Find(Of TextBox)(f, "Txt_Capacidade").Text)
    End Sub

End Class
