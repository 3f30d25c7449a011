Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Dic.Mod_Query
Imports Falcon_Dic.Clas_Pesquisa
Imports Falcon_Sup.Mod_Head
Imports Falcon_Sup.Clas_Main

Partial Public Class Frm_Cadastro_Veiculo
    Inherits System.Windows.Forms.Form

#Region " Variáveis Globais "

    ''' <summary>
    ''' This holds the filter given by the opening form. When it is not empty, Txt_Id is disabled
    ''' and the value goes to the main search and the toolbar rule.
    ''' </summary>
    Private istr_Criterion_Owner As String = String.Empty                  'Pai do Filtro 

    ''' <summary>
    ''' This holds the value an id box had when it got focus, and it is compared on LostFocus to
    ''' detect a change.
    ''' </summary>
    Private idbl_Ctrl_Ids As Double = 0                                    'Identificador do controlador do Id
    ''' <summary>
    ''' Every id focus handler checks this flag, and when it is False no lookup or selection
    ''' happens.
    ''' </summary>
    Private ibln_control_search As Boolean = True                          'Controle para pesquisar sub-tabela

    ''' <summary>
    ''' This is the name of the owner method called on closing with this form as its argument. When
    ''' it is empty, no call is made.
    ''' </summary>
    Private istr_Method_Exclude_Form_List As String = String.Empty         'Nome do método de exclusão da lista to Owner
    Private istr_Table_Name As String = String.Empty                       'Nome da tabela no banco de dados
    Private istr_View_Name As String = String.Empty                        'Nome da visão no banco de dados

#End Region

    Private Sub Initialize_Controls()

        'Cria Lista de campos para a Pesquisa
        ICtrl_Fields_Control_Search = Get_Fields_Control(Me, If(istr_View_Name.Trim.Length = 0, istr_Table_Name.Replace("`", ""), istr_View_Name.Replace("`", "")))

        'Formata campos monetários
        Set_Format_Field_Decimal(Me, istr_Table_Name)

    End Sub

    'Atribui valores padrões de inicialização de cada sub-fomulários
    Private Sub Initialize_Value_Default()

        Fill_Fields_Value_Default(Txt_Id_Tipo_Marca_Veiculo, Get_Control_Fields_Sub_Tables(Me, Txt_Id_Tipo_Marca_Veiculo.Name), Nothing)

        Fill_Fields_Value_Default(Txt_Id_Tipo_Combustivel_Veiculo, Get_Control_Fields_Sub_Tables(Me, Txt_Id_Tipo_Combustivel_Veiculo.Name), Nothing)

        Fill_Fields_Value_Default(Txt_Id_Veiculo_Proprietario, Get_Control_Fields_Sub_Tables(Me, Txt_Id_Veiculo_Proprietario.Name), Nothing)

        Fill_Fields_Value_Default(Txt_Id_Tipo_Uso_Veiculo, Get_Control_Fields_Sub_Tables(Me, Txt_Id_Tipo_Uso_Veiculo.Name), Nothing)

        'Formato de numeros 
        Format_Number_Tag(Txt_Capacidade)
        Format_Number_Tag(Txt_Km_Atual)

    End Sub

    'Método inicializador do formulário físico 
    Private Sub Frm_Cadastro_Veiculo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Centraliza formulário filho no pai 
        If Me.Owner IsNot Nothing Then
            Me.Icon = Me.Owner.Icon
            ' Only when the owner is a list form is this form centred on it and moved down 30
            ' pixels.
            If Me.Owner.Name.Contains(CO_Form_List_Prefix) Then
                Center_Form_By_Owner(Me, Me.Owner)
                Me.Top = Me.Top + 30
            End If
        End If

        'Desabilita troca de política 
        If Me.istr_Criterion_Owner.Trim.Length = 0 Then
            ' Without an owner criterion the toolbar follows the default rule. A form opened with
            ' a criterion instead keeps its id locked.
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Excluir.Text)
        Else
            Me.Txt_Id.Enabled = False
        End If
    End Sub

    Private Sub Frm_Cadastro_Veiculo_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing returns the owner to the front.
        If Me.Owner IsNot Nothing Then Me.Owner.BringToFront()
        Me.Dispose()
    End Sub

    'Verificações inicias exigidas para encerramento da ficha 
    Private Sub Frm_Cadastro_Veiculo_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Nome do método utilizado para excluir formulário da lista  
        If Me.Owner IsNot Nothing AndAlso Me.istr_Method_Exclude_Form_List.Trim.Length > 0 Then CallByName(Me.Owner, Me.istr_Method_Exclude_Form_List, CallType.Method, Me)
    End Sub

    ''' <summary>
    ''' A form-level KeyDown receives keys typed in child controls only when KeyPreview is set.
    ''' </summary>
    Private Sub Frm_Cadastro_Veiculo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        'Trata se CTRL estiver pressionado 
        If e.Control Then
            'CTRL + N - Seleciona opção novo
            'CTRL + S - Salva os dados 
            'CTRL + E - Exclui registro 
            'CTRL + L - Localiza registro 
            'CTRL + I - Imprime registro 
            'CTRL + B - Anexo de Documento e Imagens
            'CTRL + P - Marca ou desmarca cadastro como padrão
            'CTRL + F - Fecha o formulário

            Select Case e.KeyCode

                ' Shortcuts go through PerformClick, so they run the same handler as a mouse click
                ' on that button.
                Case Keys.N 'CTRL+N
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()

                Case Keys.S 'CTRL+S
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()

                Case Keys.E 'CTRL+E
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcoes_Tsb_Excluir.PerformClick()

                Case Keys.L 'CTRL+L
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()

                Case Keys.I 'CTRL+I
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcoes_Tsb_Imprimir.PerformClick()

                ' CTRL+B only swallows the key and triggers no action.
                Case Keys.B 'CTRL+B
                    e.SuppressKeyPress = True

                Case Keys.P 'CTRL+P
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcoes_Tsb_Padrao.PerformClick()

                Case Keys.F
                    e.SuppressKeyPress = True
                    ' When Close is disabled, CTRL+F and ESC fall back to New instead of closing.
                    If Tsp_Barra_Opcoes_Tsb_Fechar.Enabled Then
                        Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
                    Else
                        Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                    End If

            End Select

        Else

            Select Case e.KeyCode

                Case Keys.Escape 'ESC
                    e.SuppressKeyPress = True
                    If Tsp_Barra_Opcoes_Tsb_Fechar.Enabled Then
                        Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
                    Else
                        Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                    End If

                Case Keys.Enter
                    e.SuppressKeyPress = True
                    ' Enter moves forward through tab stops, including nested controls. Wrap is
                    ' False, so it stops at the last control instead of returning to the first.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, False)

            End Select

        End If

    End Sub

    'Método fechar 
    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click

        Me.Close()

    End Sub

    'Método Novo 
    Private Sub Tsp_Barra_Opcoes_Tsb_Novo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Novo.Click

        'Inicializa barra de ferramenta de acordo com política
        Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Novo.Text)

        'Estado inicial
        If sender.Text.ToString.ToLower.Replace("&", "") = CO_Rule_New Then

            'Foca primeiro controle no modo novo 
            If Txt_Id.Enabled Then Txt_Id.Focus()

            ' In new mode the current km cannot be typed, and it becomes read-only again after a
            ' successful save. Only edit mode allows changing it.
            Me.Txt_Km_Atual.ReadOnly = True
            Me.Txt_Km_Atual.BackColor = System.Drawing.SystemColors.Info
        Else

            'Foca primeiro controle no modo edição 
            If Txt_Sigla.Enabled Then Txt_Sigla.Focus()

            Me.Txt_Km_Atual.ReadOnly = False
            Me.Txt_Km_Atual.BackColor = System.Drawing.SystemColors.Window
        End If

    End Sub

    'Método Salvar 
    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click

        Dim lint_Return As Integer = -1
        ' A non-numeric id is saved as 0. For example, "12" gives 12 and "abc" gives 0.
        Dim ldbl_Id As Double = Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))

        'Salva registro 
        lint_Return = Save(Me, istr_Table_Name, ldbl_Id)

        'Verifica valor de retorno 
        If lint_Return = 1 Then

            Me.Txt_Km_Atual.ReadOnly = True
            Me.Txt_Km_Atual.BackColor = System.Drawing.SystemColors.Info

            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text)

        ElseIf lint_Return = 2 Then

            'Questiona reativação do registro 
            If MessageBox.Show("Este registro está desativado." & vbCrLf & "Deseja reativar este registro?", Default_MessageBox_System, MessageBoxButtons.YesNo, _
                         MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                '  Trata reativação 
                If Save_Reactivate({istr_Table_Name}, ldbl_Id) Then
                    Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text)
                End If
            End If

            Exit Sub
        End If

    End Sub

    'Método Excluir Registro 
    Private Sub Tsp_Barra_Opcoes_Tsb_Excluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Excluir.Click

        ' A non-numeric id is sent to Exclude as 0.
        If Exclude(Me, istr_Table_Name, Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))) Then
            'Inicializa barra de ferramenta de acordo com política
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Excluir.Text)
        End If

    End Sub

    'Método localização de registro 
    Private Sub Tsp_Barra_Opcoes_Tsb_Localizar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Localizar.Click, _
                                                                                                                   Tsp_Barra_Opcoes_Tsb_Primeiro.Click, _
                                                                                                                   Tsp_Barra_Opcoes_Tsb_Anterior.Click, _
                                                                                                                   Tsp_Barra_Opcoes_Tsb_Proximo.Click, _
                                                                                                                   Tsp_Barra_Opcoes_Tsb_Ultimo.Click

        ' Matching is done on the lowercased button name with Contains, and the branches are tried
        ' in order. A name that contains more than one key takes the first branch.
        Dim lstr_Bnt_Name As String = sender.Name.ToString.ToLower


        If lstr_Bnt_Name.Contains(CO_Btn_Manager_Search) Then

            Search_Table_Dinamic(Me, CO_Method_Search_Default, istr_Table_Name, istr_Criterion_Owner)

        ElseIf lstr_Bnt_Name.Contains(CO_Btn_Manager_Next) Then

            'Chama método de localização 
            Localizar(Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)), CO_Navigate_Next)

        ElseIf lstr_Bnt_Name.Contains(CO_Btn_Manager_Previous) Then

            'Chama método de localização 
            Localizar(Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 1)), CO_Navigate_Previous)

        ElseIf lstr_Bnt_Name.Contains(CO_Btn_Manager_First) Then

            'Chama método de localização 
            Localizar(0, CO_Navigate_First)

        ElseIf lstr_Bnt_Name.Contains(CO_Btn_Manager_Last) Then

            'Chama método de localização 
            Localizar(0, CO_Navigate_Last)

        End If

        lstr_Bnt_Name = Nothing

    End Sub

    'Método imprimir 
    Private Sub Tsp_Barra_Opcoes_Tsb_Imprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Imprimir.Click

        Falcon_Rel.mod_Impressao.Print_Cadastro_Falcon_Tipo_Modelo(Me, istr_Table_Name, 1)

    End Sub

    'Método padrão de campo 
    Private Sub Tsp_Barra_Opcoes_Tsb_Padrao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Padrao.Click

        ' Only a positive numeric id is marked as default. Zero, blank or text do nothing.
        If IsNumeric(Txt_Id.Text) Then
            If Convert.ToDouble(Txt_Id.Text) > 0 Then Set_Default_Registry(istr_Table_Name, Convert.ToDouble(Txt_Id.Text))
        End If


    End Sub

    'Visualiza auditoria do registro
    Private Sub Sts_Barra_Situacao_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sts_Barra_Situacao.DoubleClick
        ' A non-numeric id is passed as 0.
        Visualize_Audit(Me, istr_Table_Name, Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)))
    End Sub

    'Método Localiza Sub-Tabelas 
    Public Sub Btn_Localiza_Sub_Tabelas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Localiza_Tipo_Marca_Veiculo.Click, _
                                                                                                           Btn_Localiza_Tipo_Modelo_Veiculo.Click, _
                                                                                                           Btn_Localiza_Tipo_Combustivel_Veiculo.Click, _
                                                                                                           Btn_Localiza_Tipo_Uso_Veiculo.Click, _
                                                                                                           Btn_Localiza_Patrimonio.Click, _
                                                                                                           Btn_Localiza_Veiculo_BD_Veiculos.Click, _
                                                                                                           Btn_Localiza_Veiculo_Proprietario.Click


        Dim lstr_Criterio_SubTabela As String = String.Empty

        'Define critérios auxiliares da Sub-Tabela
        Select Case sender.Name

            Case Btn_Localiza_Tipo_Modelo_Veiculo.Name

                ' Model lookups are filtered by the brand id in Txt_Id_Tipo_Marca_Veiculo. The
                ' same criteria appear in four handlers and must be kept the same in each.
                lstr_Criterio_SubTabela = CO_Criterion_Tipo_Modelo_Veiculo(Txt_Id_Tipo_Marca_Veiculo)

            Case Btn_Localiza_Patrimonio.Name
                lstr_Criterio_SubTabela = CO_Criterion_Patrimonio_Veiculo


            Case Else
                lstr_Criterio_SubTabela = String.Empty
        End Select

        'Chama procedimentos para buscar sub-tabela
        Search_Sub_Table_Click(Me, sender, lstr_Criterio_SubTabela)

    End Sub

    'Método Cadastro de Sub-Tabelas 
    Private Sub Btn_Cadastro_Sub_Tabelas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Cadastro_Tipo_Marca_Veiculo.Click, _
                                                                                                            Btn_Cadastro_Tipo_Modelo_Veiculo.Click, _
                                                                                                            Btn_Cadastro_Tipo_Combustivel_Veiculo.Click, _
                                                                                                            Btn_Cadastro_Tipo_Uso_Veiculo.Click, _
                                                                                                            Btn_Cadastro_Veiculo_Proprietario.Click


        Dim lstr_Criterio_SubTabela As String = String.Empty
        Dim lCtrl_Text_Box As TextBox = Nothing

        'Define critérios auxiliares da Sub-Tabela
        Select Case sender.Name

            Case Btn_Cadastro_Tipo_Modelo_Veiculo.Name

                lstr_Criterio_SubTabela = CO_Criterion_Tipo_Modelo_Veiculo(Txt_Id_Tipo_Marca_Veiculo)

            Case Else
                lstr_Criterio_SubTabela = String.Empty
        End Select

        'Procura controle Text_Box irmão 
        'Referência Id
        Dim CTX() As Control = Me.Controls.Find(sender.Name.ToString.Replace(CO_Button_Registration, CO_TextBox_Id), True)

        For Each ctrl As Control In CTX
            Dim T As TextBox = CType(ctrl, TextBox)
            If Not TypeOf T Is TextBox Then Continue For
            lCtrl_Text_Box = T
        Next

        'Chama procedimentos para buscar sub-tabela
        Call_Form(Me, sender, CDbl(IIf(IsNumeric(lCtrl_Text_Box.Text), lCtrl_Text_Box.Text, 0)), lstr_Criterio_SubTabela)


    End Sub

    'Método Navegação de Sub-Tabelas
    Private Sub Btn_Reg_Navega_Sub_Tabelas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Reg_Ult_Tipo_Modelo_Veiculo.Click, _
                                                                                                              Btn_Reg_Pri_Tipo_Modelo_Veiculo.Click, _
                                                                                                              Btn_Reg_Prox_Tipo_Modelo_Veiculo.Click, _
                                                                                                              Btn_Reg_Ant_Tipo_Modelo_Veiculo.Click, _
                                                                                                              Btn_Reg_Ult_Tipo_Combustivel_Veiculo.Click, _
                                                                                                              Btn_Reg_Pri_Tipo_Combustivel_Veiculo.Click, _
                                                                                                              Btn_Reg_Prox_Tipo_Combustivel_Veiculo.Click, _
                                                                                                              Btn_Reg_Ant_Tipo_Combustivel_Veiculo.Click, _
                                                                                                              Btn_Reg_Ult_Tipo_Uso_Veiculo.Click, _
                                                                                                              Btn_Reg_Pri_Tipo_Uso_Veiculo.Click, _
                                                                                                              Btn_Reg_Prox_Tipo_Uso_Veiculo.Click, _
                                                                                                              Btn_Reg_Ant_Tipo_Uso_Veiculo.Click, _
                                                                                                              Btn_Reg_Ult_Patrimonio.Click, _
                                                                                                              Btn_Reg_Pri_Patrimonio.Click, _
                                                                                                              Btn_Reg_Prox_Patrimonio.Click, _
                                                                                                              Btn_Reg_Ant_Patrimonio.Click, _
                                                                                                              Btn_Reg_Ult_Veiculo_BD_Veiculos.Click, _
                                                                                                              Btn_Reg_Pri_Veiculo_BD_Veiculos.Click, _
                                                                                                              Btn_Reg_Prox_Veiculo_BD_Veiculos.Click, _
                                                                                                              Btn_Reg_Ant_Veiculo_BD_Veiculos.Click, _
                                                        Btn_Reg_Ult_Tipo_Marca_Veiculo.Click, _
                                                        Btn_Reg_Pri_Tipo_Marca_Veiculo.Click, _
                                                        Btn_Reg_Prox_Tipo_Marca_Veiculo.Click, _
                                                        Btn_Reg_Ant_Tipo_Marca_Veiculo.Click, _
                                                        Btn_Reg_Ult_Veiculo_Proprietario.Click, _
                                                        Btn_Reg_Pri_Veiculo_Proprietario.Click, _
                                                        Btn_Reg_Prox_Veiculo_Proprietario.Click, _
                                                        Btn_Reg_Ant_Veiculo_Proprietario.Click


        Dim lstr_Criterio_SubTabela As String = String.Empty
        ' The button name is normalized and compared with the normalized id box names. Navigation
        ' buttons and their id boxes must therefore normalize to the same table name, or the
        ' filter falls to Case Else.
        Dim lstr_Nome_Tabela As String = Normalize_Table_Name(sender.Name)

        'Define critérios auxiliares da Sub-Tabela
        Select Case lstr_Nome_Tabela

            Case Normalize_Table_Name(Txt_Id_Tipo_Modelo_Veiculo.Name)
                lstr_Criterio_SubTabela = CO_Criterion_Tipo_Modelo_Veiculo(Txt_Id_Tipo_Marca_Veiculo)

            Case Normalize_Table_Name(Txt_Id_Patrimonio.Name)
                lstr_Criterio_SubTabela = CO_Criterion_Patrimonio_Veiculo

            Case Else
                lstr_Criterio_SubTabela = String.Empty
        End Select

        'Chama procedimentos para navegar sub-tabela
        Navigate_Sub_Tables(sender, Get_Control_Fields_Sub_Tables(Me, sender.name), lstr_Criterio_SubTabela)

    End Sub

    'Evento de saída para sub-tabela 
    Private Sub Txt_Id_Sub_Tabelas_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Id_Tipo_Marca_Veiculo.LostFocus, _
                                                                                                          Txt_Id_Tipo_Modelo_Veiculo.LostFocus, _
                                                                                                          Txt_Id_Tipo_Combustivel_Veiculo.LostFocus, _
                                                                                                          Txt_Id_Tipo_Uso_Veiculo.LostFocus, _
                                                                                                          Txt_Id_Patrimonio.LostFocus, _
                                                                                                          Txt_Id_Veiculo_BD_Veiculos.LostFocus, _
                                                                                                          Txt_Id_Veiculo_Proprietario.LostFocus

        Dim lstr_Criterio_SubTabela As String = String.Empty

        'Verifica flag de pesquisa
        If ibln_control_search Then

            'Valida se valor existente no controle é numérico 
            If Convert.ToDouble(IIf(IsNumeric(sender.Text), sender.Text, 0)) > 0 Then

                'Valida se valor já não foi utilizado 
                If Not idbl_Ctrl_Ids = Convert.ToDouble(sender.Text) Then

                    'Define critérios auxiliares da Sub-Tabela
                    Select Case sender.Name

                        Case Txt_Id_Tipo_Modelo_Veiculo.Name

                            lstr_Criterio_SubTabela = CO_Criterion_Tipo_Modelo_Veiculo(Txt_Id_Tipo_Marca_Veiculo)

                        Case Txt_Id_Patrimonio.Name
                            lstr_Criterio_SubTabela = CO_Criterion_Patrimonio_Veiculo

                        Case Else
                            lstr_Criterio_SubTabela = String.Empty
                    End Select

                    'Chama procedimentos para buscar sub-tabela
                    Search_Sub_Table_LostFocus(Me, sender, Get_Control_Fields_Sub_Tables(Me, sender.name), lstr_Criterio_SubTabela)


                End If

            End If

        End If

    End Sub

    'Método para tratar mudanças de código durante a inclusão de dados
    Private Sub Txt_Id_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Id.LostFocus

        'Verifica flag de pesquisa
        If ibln_control_search Then

            'Verifica conteúdo do controlador de ID 
            If IIf(IsNumeric(sender.Text), sender.Text, 0) > 0 Then

                'Valida se houve mudança de código caso positivo localiza cod digitado 
                If Not idbl_Ctrl_Ids = Convert.ToDouble(sender.text) Then Localizar(Convert.ToDouble(sender.Text), "")

            ElseIf sender.Text.ToString.Trim.Length = 0 Then
                sender.Text = "0"
            End If

        End If

    End Sub

    Private Sub Txt_Id_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Id.GotFocus, _
                                                                                             Txt_Id_Tipo_Marca_Veiculo.GotFocus, _
                                                                                             Txt_Id_Tipo_Modelo_Veiculo.GotFocus, _
                                                                                             Txt_Id_Tipo_Combustivel_Veiculo.GotFocus, _
                                                                                             Txt_Id_Tipo_Uso_Veiculo.GotFocus, _
                                                                                             Txt_Id_Patrimonio.GotFocus, _
                                                                                             Txt_Id_Veiculo_BD_Veiculos.GotFocus, _
                                                                                             Txt_Id_Veiculo_Proprietario.GotFocus

        'Verifica flag de pesquisa
        If ibln_control_search Then
            sender.SelectAll()
            ' A single field serves every id box. This works because only the focused box writes
            ' it, and the LostFocus handlers compare against it.
            idbl_Ctrl_Ids = Convert.ToDouble(IIf(IsNumeric(sender.text), sender.text, 0))
        End If

    End Sub

    ''' <summary>
    ''' The id, year and km boxes share the integer-only key filter.
    ''' </summary>
    Private Sub Txt_Id_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id.KeyPress, _
                                                                                                                   Txt_Id_Tipo_Marca_Veiculo.KeyPress, _
                                                                                                                   Txt_Id_Tipo_Modelo_Veiculo.KeyPress, _
                                                                                                                   Txt_Id_Tipo_Combustivel_Veiculo.KeyPress, _
                                                                                                                   Txt_Id_Tipo_Uso_Veiculo.KeyPress, _
                                                                                           Txt_Ano_Exercicio.KeyPress, _
                                                                                           Txt_Ano_Modelo.KeyPress, _
                                                                                           Txt_Ano_Fabricacao.KeyPress, _
                                                                                           Txt_Id_Patrimonio.KeyPress, _
                                                                                          Txt_Km_Atual.KeyPress, _
                                                                                          Txt_Km_Aquisicao.KeyPress, _
                                                                                          Txt_Id_Veiculo_BD_Veiculos.KeyPress, _
                                                                          Txt_Id_Veiculo_Proprietario.KeyPress

        Integer_Only(e.KeyChar)

    End Sub

    Public Sub New(Optional ByVal Method_Exclude_Form_List As String = "", Optional ByVal Id As Double = 0, Optional ByVal Criterion_Owner As String = "")


        ' Essa chamada é requerida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        istr_Method_Exclude_Form_List = Method_Exclude_Form_List
        istr_Criterion_Owner = Criterion_Owner

        'Nome da tabela que é o mesmo do formulário
        istr_Table_Name = "`" & Falcon_Sup.Mod_Head.Normalize_Table_Name(Me.Name.ToString) & "`"
        istr_View_Name = "`vw_" & istr_Table_Name.Replace("`", "") & "`"

        'Valida se existe a view 
        If Not Falcon_Dic.Mod_Structure_Table.Valid_Table_Exists(istr_View_Name) Then
            ' An empty view name makes Initialize_Controls fall back to the table name when it
            ' builds the search field list.
            istr_View_Name = String.Empty
        End If

        'Inicializa controles 
        Dim lthrStart_Controls As New System.Threading.Thread(AddressOf Initialize_Controls)
        lthrStart_Controls.IsBackground = True
        lthrStart_Controls.Start()

        '  Inicializa valor padrão property Id
        If Id > 0 Then

            'Guarda codigo para controle 
            idbl_Ctrl_Ids = Id

            'Localiza código selecionado 
            Localizar(Id, Falcon_Dic.Clas_Objetos.CO_Navigate_Broad)

            'Inicializa barra de ferramenta de acordo com política
            Rule_Inicialize_Tools_Bars_Criterion_Onwer(Tsp_Barra_Opcoes, istr_Criterion_Owner)

        End If

    End Sub

End Class
