Imports Falcon_Vei

''' <summary>
''' The sub-table boxes of the vehicle form, the search dialog and the sub-tables' own forms.
''' </summary>
Public Class Test_Sub_Tables
    Inherits Falcon_Test

    ''' <summary>
    ''' Types the filter into the search dialog and chooses the record left on top.
    ''' </summary>
    Private Shared Function Choose(Filter As String, Optional Rows As List(Of String) = Nothing) As Action(Of Form)
        ' The returned handler acts on the search dialog. The filter is set first, and the grid
        ' rows are read and the choice is made only after that.
        Return Sub(d)
                   d.Controls("Txt_Filtro").Text = Filter
                   ' Ui.Pump runs before the grid is read so that the rows collected are those
                   ' left after filtering.
                   Ui.Pump(100)
                   For Each lrow As DataGridViewRow In CType(d.Controls("Dgv_Registros"), DataGridView).Rows
                       ' The third cell of each row is collected. When Rows is Nothing, the
                       ' null-conditional call skips collecting, and only the choice is made.
                       Rows?.Add(CStr(lrow.Cells(2).Value))
                   Next
                   CType(d.Controls("Btn_Selecionar"), Button).PerformClick()
               End Sub
    End Function

    Private Shared Function Boxes(Form As Form, Table As String) As String
        ' The id, sigla and description boxes are joined with "|". The sigla box is searched with
        ' Controls.Find and may be absent, which leaves the middle field empty, as in
        ' "1||Caminhão" for the patrimony row.
        Return Find(Of TextBox)(Form, "Txt_Id_" & Table).Text & "|" & Form.Controls.Find("Txt_Sg_" & Table, True).FirstOrDefault?.Text & "|" & Find(Of TextBox)(Form, "Txt_Ds_" & Table).Text
    End Function

    <Fact>
    Public Sub The_Search_Button_And_F3_Fill_The_Sub_Table_Boxes()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Dim lrows As New List(Of String)
        ' The click opens the search dialog and Choose handles it. The filter "dies" leaves only
        ' the Diesel row, and choosing it fills fuel type 2.
        With_Dialogs(Sub() Find(Of Button)(f, "Btn_Localiza_Tipo_Combustivel_Veiculo").PerformClick(), Choose("dies", lrows))
        Assert.Equal({"Diesel"}, lrows)
        Assert.Equal("2|DIE|Diesel", Boxes(f, "Tipo_Combustivel_Veiculo"))

        ' F3 acts on the focused box, so the owner id box is focused before the key is pressed.
        Find(Of TextBox)(f, "Txt_Id_Veiculo_Proprietario").Focus()
        With_Dialogs(Sub() Press("F3"), Choose("Loc"))
        Assert.Equal("2|LOC|Locado", Boxes(f, "Veiculo_Proprietario"))
    End Sub

    <Fact>
    Public Sub The_Model_Search_Lists_The_Brand_s_Models_And_The_Patrimony_Search_Its_Vehicles()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' Brand 1 is entered and left for Txt_Sigla before the search, because the model search
        ' depends on the brand.
        Leave(Find(Of TextBox)(f, "Txt_Id_Tipo_Marca_Veiculo"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        Dim lrows As New List(Of String)
        ' An empty filter keeps every row, so the list holds exactly brand 1's models: Palio and
        ' Uno, in that order.
        With_Dialogs(Sub() Find(Of Button)(f, "Btn_Localiza_Tipo_Modelo_Veiculo").PerformClick(), Choose("", lrows))
        Assert.Equal({"Palio", "Uno"}, lrows)

        lrows.Clear()
        ' Owner 1 turns the patrimony row on, and its search lists that owner's vehicles.
        Leave(Find(Of TextBox)(f, "Txt_Id_Veiculo_Proprietario"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        With_Dialogs(Sub() Find(Of Button)(f, "Btn_Localiza_Patrimonio").PerformClick(), Choose("", lrows))
        Assert.Equal({"Caminhão", "Trator"}, lrows)
        Assert.Equal("1||Caminhão", Boxes(f, "Patrimonio"))
    End Sub

    <Fact>
    Public Sub A_Typed_Id_Fills_The_Boxes_And_An_Unknown_Id_Empties_Them()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' A known id fills the sigla and description. An unknown id such as 9 clears both and
        ' leaves 0 in the id box.
        Leave(Find(Of TextBox)(f, "Txt_Id_Tipo_Uso_Veiculo"), "2", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.Equal("2|OPE|Operacional", Boxes(f, "Tipo_Uso_Veiculo"))
        Leave(Find(Of TextBox)(f, "Txt_Id_Tipo_Uso_Veiculo"), "9", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.Equal("0||", Boxes(f, "Tipo_Uso_Veiculo"))

        ' A deactivated record is refused.
        Db.Scalar("UPDATE tipo_combustivel_veiculo SET ativo = 0 WHERE id = 2")
        ' Fuel type 2 matched in the first test, so the empty result here comes only from ativo =
        ' 0.
        Leave(Find(Of TextBox)(f, "Txt_Id_Tipo_Combustivel_Veiculo"), "2", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.Equal("0||", Boxes(f, "Tipo_Combustivel_Veiculo"))

        ' The model typed must belong to the brand.
        Leave(Find(Of TextBox)(f, "Txt_Id_Tipo_Marca_Veiculo"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        ' Model 3 exists, but it is not among brand 1's models (Palio, Uno), so it is refused like
        ' an unknown id.
        Leave(Find(Of TextBox)(f, "Txt_Id_Tipo_Modelo_Veiculo"), "3", Find(Of TextBox)(f, "Txt_Sigla"))
        Assert.Equal("0||", Boxes(f, "Tipo_Modelo_Veiculo"))
    End Sub

    <Fact>
    Public Sub The_Navigation_Buttons_Move_Through_The_Sub_Table()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' Fuel types hold ids 1 and 2. Last gives 2, Previous gives 1, Next from 1 gives 2, and
        ' First gives 1.
        Find(Of Button)(f, "Btn_Reg_Ult_Tipo_Combustivel_Veiculo").PerformClick()
        Assert.Equal("2|DIE|Diesel", Boxes(f, "Tipo_Combustivel_Veiculo"))
        Find(Of Button)(f, "Btn_Reg_Ant_Tipo_Combustivel_Veiculo").PerformClick()
        Assert.Equal("1|GAS|Gasolina", Boxes(f, "Tipo_Combustivel_Veiculo"))
        Find(Of Button)(f, "Btn_Reg_Prox_Tipo_Combustivel_Veiculo").PerformClick()
        Assert.Equal("2", Find(Of TextBox)(f, "Txt_Id_Tipo_Combustivel_Veiculo").Text)
        Find(Of Button)(f, "Btn_Reg_Pri_Tipo_Combustivel_Veiculo").PerformClick()
        Assert.Equal("1", Find(Of TextBox)(f, "Txt_Id_Tipo_Combustivel_Veiculo").Text)

        ' Models move within the brand, patrimonies within the vehicles.
        Leave(Find(Of TextBox)(f, "Txt_Id_Tipo_Marca_Veiculo"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        ' Last stops at brand 1's last model, Palio id 2, and does not reach model 3 of another
        ' brand.
        Find(Of Button)(f, "Btn_Reg_Ult_Tipo_Modelo_Veiculo").PerformClick()
        Assert.Equal("2|PALIO|Palio", Boxes(f, "Tipo_Modelo_Veiculo"))
        Leave(Find(Of TextBox)(f, "Txt_Id_Veiculo_Proprietario"), "1", Find(Of TextBox)(f, "Txt_Sigla"))
        Find(Of Button)(f, "Btn_Reg_Ult_Patrimonio").PerformClick()
        ' Of the two patrimonies, Caminhão and Trator, Last then Previous lands on Caminhão, id 1.
        Find(Of Button)(f, "Btn_Reg_Ant_Patrimonio").PerformClick()
        Assert.Equal("1||Caminhão", Boxes(f, "Patrimonio"))
    End Sub

    <Fact>
    Public Sub Cadastro_Opens_The_Sub_Table_Form_On_The_Current_Id_And_The_Row_Shows_What_It_Closes_On()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        ' Brand 2 is loaded first so that the Cadastro button opens the brand form on id 2.
        Leave(Find(Of TextBox)(f, "Txt_Id_Tipo_Marca_Veiculo"), "2", Find(Of TextBox)(f, "Txt_Sigla"))
        Dim lstr_Shown As String = Nothing
        With_Dialogs(Sub() Find(Of Button)(f, "Btn_Cadastro_Tipo_Marca_Veiculo").PerformClick(),
                     Sub(d)
                         Assert.Equal("Frm_Cadastro_Tipo_Marca_Veiculo", d.Name)
                         ' What the brand form shows before it is edited proves that it opened on
                         ' id 2.
                         lstr_Shown = Find(Of TextBox)(d, "Txt_Descricao").Text
                         Find(Of TextBox)(d, "Txt_Descricao").Text = "Volks"
                         Tool(d, "Salvar").PerformClick()
                         Tool(d, "Fechar").PerformClick()
                     End Sub)
        Assert.Equal("Volkswagen", lstr_Shown)
        ' After the dialog is saved and closed, the vehicle form's brand row shows the new
        ' description with the same id and sigla.
        Assert.Equal("2|VW|Volks", Boxes(f, "Tipo_Marca_Veiculo"))
        ' The vehicle description begins with the brand description, so it is rebuilt after the
        ' edit.
        Assert.StartsWith("Volks - ", Find(Of TextBox)(f, "Txt_Descricao").Text)

        ' A record saved there fills the row.
        With_Dialogs(Sub() Find(Of Button)(f, "Btn_Cadastro_Tipo_Combustivel_Veiculo").PerformClick(),
                     Sub(d)
                         ' The table already holds fuel ids 1 and 2, so the new record saved here
                         ' gets id 3, which the row then shows.
                         Tool(d, "Novo").PerformClick()
                         Find(Of TextBox)(d, "Txt_Sigla").Text = "ELE"
                         Find(Of TextBox)(d, "Txt_Descricao").Text = "Elétrico"
                         Tool(d, "Salvar").PerformClick()
                         Tool(d, "Fechar").PerformClick()
                     End Sub)
        Assert.Equal("3|ELE|Elétrico", Boxes(f, "Tipo_Combustivel_Veiculo"))

        ' The model form opens on the brand's models only.
        With_Dialogs(Sub() Find(Of Button)(f, "Btn_Cadastro_Tipo_Modelo_Veiculo").PerformClick(),
                     Sub(d)
                         ' A disabled id box is taken as the sign of this restriction. The dialog
                         ' is closed without saving.
                         Assert.False(Find(Of TextBox)(d, "Txt_Id").Enabled)
                         d.Close()
                     End Sub)
    End Sub

    <Fact>
    Public Sub The_Search_Dialog_Finds_A_Record_As_Its_Description_Is_Typed()
        Dim f = Open(New Frm_Cadastro_Veiculo)
        Dim lrows As New List(Of String)
        ' Localizar searches vehicles. "volks" leaves one row, and choosing it loads vehicle V3 on
        ' the main form.
        With_Dialogs(Sub() Tool(f, "Localizar").PerformClick(), Choose("volks", lrows))
        Assert.Equal({"Volkswagen - Gol -  - Operacional"}, lrows)
        Assert.Equal("V3", Find(Of TextBox)(f, "Txt_Sigla").Text)
        ' Excluir turns on only once a record is loaded.
        Assert.True(Tool(f, "Excluir").Enabled)
    End Sub

End Class
