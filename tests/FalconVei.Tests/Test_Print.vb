Imports Falcon_Vei

''' <summary>
''' What the print previews hold, read from the PDF printer.
''' </summary>
Public Class Test_Print
    Inherits Falcon_Test

    <Fact>
    Public Sub The_Vehicle_Record_Prints_Its_Labels_And_Values()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Leave(Find(Of TextBox)(f, "Txt_Id"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        Dim lstr_Text = Printed(Sub() Tool(f, "Imprimir").PerformClick())
        Assert.Contains("Cadastro de Veículo", lstr_Text)
        Assert.Contains("Placa: ABC-1234", lstr_Text)
        Assert.Contains("Marca: 1 - FIA - Fiat", lstr_Text)
        Assert.Contains("Cap.Carga: " & 1500.5.ToString("#,##0.00"), lstr_Text)
    End Sub

    <Fact>
    Public Sub The_Model_Listing_Prints_Every_Active_Model_By_Id()
        Db.Scalar("UPDATE tipo_modelo_veiculo SET ativo = 0 WHERE id = 2")
        Dim f = Open(New Frm_Cadastro_Tipo_Modelo_Veiculo)
        Dim lstr_Lines = Printed(Sub() Tool(f, "Imprimir").PerformClick()).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Trim).ToList
        Assert.Contains(lstr_Lines, Function(l) l.StartsWith("1") AndAlso l.Contains("UNO") AndAlso l.Contains("Uno"))
        Assert.Contains(lstr_Lines, Function(l) l.StartsWith("3") AndAlso l.Contains("GOL") AndAlso l.Contains("Gol"))
        Assert.DoesNotContain(lstr_Lines, Function(l) l.Contains("Palio"))
        Assert.True(lstr_Lines.FindIndex(Function(l) l.Contains("UNO")) < lstr_Lines.FindIndex(Function(l) l.Contains("GOL")))
    End Sub

    <Fact>
    Public Sub Imprimir_With_Nothing_Loaded_Tells_The_User()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Assert.Contains("Nenhum registro", With_Dialogs(Sub() Tool(f, "Imprimir").PerformClick(), Reply(DialogResult.OK))(0))
    End Sub

End Class
