' Runs a vehicle record form: it loads, saves, deletes, prints and navigates rows of a table named
' after the form, with lookups into related sub-tables. The constructor derives the table and
' optional view names, builds the search field list and, when given an Id, loads that record
' through Localizar. Toolbar clicks and keyboard shortcuts lead into shared library routines, and
' their return codes decide how the toolbar and the km field change. A single flag,
' ibln_control_search, is turned off while a record loads so the focus and text-change handlers
' skip work on filled fields. The owning window can receive a by-name callback when the form
' closes.
Option Explicit On

Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Dic.Mod_Query
Imports Falcon_Dic.Clas_Pesquisa
Imports Falcon_Sup.Mod_Head
Imports Falcon_Sup.Clas_Main
Imports Falcon_Dic
Imports Falcon_Sup

Partial Public Class Frm_Cadastro_Veiculo
    Inherits System.Windows.Forms.Form

#Region " Variáveis Globais "

    ''' <summary>
    ''' Criterion text from the creating form, passed to every record search; when it is non-empty
    ''' the Id box is disabled so the user cannot leave the records it selects.
    ''' </summary>
    Private istr_Criterion_Owner As String = String.Empty                  'Pai do Filtro 

    ''' <summary>
    ''' Id value captured when an Id box gains focus; the LostFocus handlers compare against it so a
    ''' lookup runs only when the number was changed. All Id boxes share this one field, so it holds
    ''' the value of whichever box was focused last.
    ''' </summary>
    Private idbl_Ctrl_Ids As Double = 0                                    'Identificador do controlador do Id
    ''' <summary>
    ''' True in normal editing; Localizar sets it to False while fields are filled from a search,
    ''' which makes the GotFocus, LostFocus and most TextChanged handlers do nothing until it is
    ''' restored.
    ''' </summary>
    Private ibln_control_search As Boolean = True                          'Controle para pesquisar sub-tabela

    ''' <summary>
    ''' Name of a method on the owner form, invoked by name with this form as argument when the form
    ''' is closing; an empty value skips the call.
    ''' </summary>
    Private istr_Method_Exclude_Form_List As String = String.Empty         'Nome do método de exclusão da lista to Owner
    ''' <summary>
    ''' Set in the constructor to the normalized form name wrapped in backticks, and used for save,
    ''' delete, print, audit and default-record calls.
    ''' </summary>
    Private istr_Table_Name As String = String.Empty                       'Nome da tabela no banco de dados
    ''' <summary>
    ''' Backtick-wrapped view name with a "vw_" prefix, cleared in the constructor when no such view
    ''' exists; searches read from it when set and fall back to the table otherwise.
    ''' </summary>
    Private istr_View_Name As String = String.Empty                        'Nome da visão no banco de dados

#End Region

    ''' <summary>
    ''' Must run after istr_Table_Name and istr_View_Name are set, because the search field list is
    ''' built from the view when one exists, else from the table, with backticks stripped, e.g.
    ''' "`x`" becomes "x". Localizar later reads that list, so this has to come before the first
    ''' search.
    ''' </summary>
    Private Sub Initialize_Controls()

        'Cria Lista de campos para a Pesquisa
        ICtrl_Fields_Control_Search = Get_Fields_Control(Me, If(istr_View_Name.Trim.Length = 0, istr_Table_Name.Replace("`", ""), istr_View_Name.Replace("`", "")))

        'Formata campos monetários
        Set_Format_Field_Decimal(Me, istr_Table_Name)

    End Sub

    'Atribui valores padrões de inicialização de cada sub-fomulários
    Private Sub Initialize_Value_Default()

        ' Fills default values only for brand, fuel, owner and use; the model and patrimony boxes
        ' get none, since their lookups depend on the brand and owner values.
        Fill_Fields_Value_Default(Txt_Id_Tipo_Marca_Veiculo, Get_Control_Fields_Sub_Tables(Me, Txt_Id_Tipo_Marca_Veiculo.Name), Nothing)

        Fill_Fields_Value_Default(Txt_Id_Tipo_Combustivel_Veiculo, Get_Control_Fields_Sub_Tables(Me, Txt_Id_Tipo_Combustivel_Veiculo.Name), Nothing)

        Fill_Fields_Value_Default(Txt_Id_Veiculo_Proprietario, Get_Control_Fields_Sub_Tables(Me, Txt_Id_Veiculo_Proprietario.Name), Nothing)

        Fill_Fields_Value_Default(Txt_Id_Tipo_Uso_Veiculo, Get_Control_Fields_Sub_Tables(Me, Txt_Id_Tipo_Uso_Veiculo.Name), Nothing)

        'Formato de numeros 
        Format_Number_Tag(Txt_Capacidade)
        ' Capacity and current km are formatted here and again on LostFocus, so they show
        ' formatted text outside editing.
        Format_Number_Tag(Txt_Km_Atual)

    End Sub

    'Método inicializador do formulário físico 
    Private Sub Frm_Cadastro_Veiculo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Centraliza formulário filho no pai 
        If Me.Owner IsNot Nothing Then
            ' Copies the owner's icon; centring and the extra 30-pixel drop happen only when the
            ' owner's name contains the list-form prefix.
            Me.Icon = Me.Owner.Icon
            If Me.Owner.Name.Contains(CO_Form_List_Prefix) Then
                Center_Form_By_Owner(Me, Me.Owner)
                Me.Top = Me.Top + 30
            End If
        End If

        'Campos que dependem de tabelas de outros módulos
        Rule_DB_Vehicle()
        ' Both rules run at load so fields that depend on other modules' tables start enabled or
        ' disabled before any record is shown.
        Rule_Patrimony()

        'Desabilita troca de política 
        If Me.istr_Criterion_Owner.Trim.Length = 0 Then
            ' With no owner criterion the toolbar is laid out as after a search; with one, the Id
            ' stays locked to the record set by the owner.
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Localizar.Text)
        Else
            Me.Txt_Id.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Brings the owner back to the front before disposing this form, so focus returns to the
    ''' window that opened it.
    ''' </summary>
    Private Sub Frm_Cadastro_Veiculo_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Me.Owner IsNot Nothing Then Me.Owner.BringToFront()
        Me.Dispose()
    End Sub

    'Verificações inicias exigidas para encerramento da ficha 
    Private Sub Frm_Cadastro_Veiculo_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Nome do método utilizado para excluir formulário da lista  
        If Me.Owner IsNot Nothing AndAlso Me.istr_Method_Exclude_Form_List.Trim.Length > 0 Then CallByName(Me.Owner, Me.istr_Method_Exclude_Form_List, CallType.Method, Me)
    End Sub

    ''' <summary>
    ''' Ctrl shortcuts and plain keys are handled separately; each handled key sets SuppressKeyPress
    ''' so the focused control does not also receive it.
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

                ' Shortcuts go through PerformClick while their button is on, so they run the same
                ' handler as a mouse click on that button.
                Case Keys.N 'CTRL+N
                    ' Unlike the other shortcuts, Ctrl+N clicks the New button without checking
                    ' Enabled first.
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()

                Case Keys.S 'CTRL+S
                    e.SuppressKeyPress = True
                    If Tsp_Barra_Opcoes_Tsb_Salvar.Enabled Then Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()

                Case Keys.E 'CTRL+E
                    e.SuppressKeyPress = True
                    If Tsp_Barra_Opcoes_Tsb_Excluir.Enabled Then Tsp_Barra_Opcoes_Tsb_Excluir.PerformClick()

                Case Keys.L 'CTRL+L
                    e.SuppressKeyPress = True
                    If Tsp_Barra_Opcoes_Tsb_Localizar.Enabled Then Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()

                Case Keys.I 'CTRL+I
                    e.SuppressKeyPress = True
                    If Tsp_Barra_Opcoes_Tsb_Imprimir.Enabled Then Tsp_Barra_Opcoes_Tsb_Imprimir.PerformClick()

                Case Keys.B 'CTRL+B
                    e.SuppressKeyPress = True

                Case Keys.P 'CTRL+P
                    e.SuppressKeyPress = True
                    If Tsp_Barra_Opcoes_Tsb_Padrao.Enabled Then Tsp_Barra_Opcoes_Tsb_Padrao.PerformClick()

                Case Keys.F
                    ' When the Close button is disabled, Ctrl+F falls back to clicking New
                    ' instead, the same choice made for Escape below.
                    e.SuppressKeyPress = True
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
                    ' Enter moves focus forward in tab order, only to tab-stop controls, searching
                    ' nested containers and wrapping after the last one.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, False)

            End Select

        End If

    End Sub

    'Método fechar 
    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click

        ' Closing raises FormClosing, which calls the owner's exclude method, then FormClosed,
        ' which disposes the form.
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

            ' The branch reads the caption of the clicked button after the toolbar policy has been
            ' applied; when it matches CO_Rule_New, focus goes to the Id box and current km is
            ' locked and tinted; otherwise defaults are filled, focus goes to Sigla and km becomes
            ' editable.
            Me.Txt_Km_Atual.ReadOnly = True
            Me.Txt_Km_Atual.BackColor = System.Drawing.SystemColors.Info
        Else

            'Inicializa campos com valores padrões
            Initialize_Value_Default()

            'Foca primeiro controle no modo edição 
            If Txt_Sigla.Enabled Then Txt_Sigla.Focus()

            Me.Txt_Km_Atual.ReadOnly = False
            Me.Txt_Km_Atual.BackColor = System.Drawing.SystemColors.Window
        End If

    End Sub

    'Método Salvar 
    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click

        ' Starts at -1 so only the codes 1 and 2 returned by Save lead to any follow-up action;
        ' other codes leave the form as it is.
        Dim lint_Return As Integer = -1
        ' A non-numeric Id box is treated as 0, e.g. "" or "abc" gives 0.
        Dim ldbl_Id As Double = Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))

        'Salva registro 
        lint_Return = Save(Me, istr_Table_Name, ldbl_Id)

        'Verifica valor de retorno 
        If lint_Return = 1 Then

            ' After a successful save, current km is locked again and tinted as read-only, the
            ' same state Localizar leaves after loading a record.
            Me.Txt_Km_Atual.ReadOnly = True
            Me.Txt_Km_Atual.BackColor = System.Drawing.SystemColors.Info

            ' Code 2 prompts for reactivation with No as the default button; the toolbar changes
            ' only if the user answers Yes and Save_Reactivate returns True.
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

        ' The toolbar is reset only when Exclude returns True; otherwise the form keeps its
        ' current state and data.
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

        ' One handler serves five buttons; the lower-cased sender name is tested by substring in
        ' the order search, next, previous, first, last, and the first match wins.
        Dim lstr_Btn_Name As String = sender.Name.ToString.ToLower


        If lstr_Btn_Name.Contains(CO_Btn_Manager_Search) Then

            ' Opens the dynamic search for this table, limited by the owner criterion.
            Search_Table_Dinamic(Me, CO_Method_Search_Default, istr_Table_Name, istr_Criterion_Owner)

        ElseIf lstr_Btn_Name.Contains(CO_Btn_Manager_Next) Then

            'Chama método de localização 
            Localizar(Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)), CO_Navigate_Next)

        ElseIf lstr_Btn_Name.Contains(CO_Btn_Manager_Previous) Then

            'Chama método de localização 
            Localizar(Convert.ToDouble(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 1)), CO_Navigate_Previous)

        ElseIf lstr_Btn_Name.Contains(CO_Btn_Manager_First) Then

            'Chama método de localização 
            Localizar(0, CO_Navigate_First)

        ElseIf lstr_Btn_Name.Contains(CO_Btn_Manager_Last) Then

            'Chama método de localização 
            Localizar(0, CO_Navigate_Last)

        End If

        lstr_Btn_Name = Nothing

    End Sub

    'Método imprimir 
    Private Sub Tsp_Barra_Opcoes_Tsb_Imprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Imprimir.Click

        ' The form and table name are passed to the shared print routine; the record to print is
        ' not chosen by Id here.
        Falcon_Rel.mod_Impressao.Print_Cadastro_Falcon_Tipo_Modelo(Me, istr_Table_Name, 1)

    End Sub

    'Método padrão de campo 
    Private Sub Tsp_Barra_Opcoes_Tsb_Padrao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Padrao.Click

        ' A default record is set only for a numeric Id above zero; "0", negatives and text do
        ' nothing.
        If IsNumeric(Txt_Id.Text) Then
            If Convert.ToDouble(Txt_Id.Text) > 0 Then Set_Default_Registry(istr_Table_Name, Convert.ToDouble(Txt_Id.Text))
        End If


    End Sub

    'Visualiza auditoria do registro
    Private Sub Sts_Barra_Situacao_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sts_Barra_Situacao.DoubleClick
        ' Opens the audit view for the shown Id, or for 0 when the Id box is not numeric.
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


        ' The model lookup is filtered by a criterion built from the brand Id box and the
        ' patrimony lookup by a fixed criterion; every other sub-table search runs unfiltered.
        Dim lstr_Criterio_SubTabela As String = String.Empty

        'Define critérios auxiliares da Sub-Tabela
        Select Case sender.Name

            Case Btn_Localiza_Tipo_Modelo_Veiculo.Name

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


        ' Opens the registration form of the sub-table behind the clicked button, passing the Id
        ' currently typed in the matching box.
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
        Dim lCtrl_Found_Controls() As Control = Me.Controls.Find(sender.Name.ToString.Replace(CO_Button_Registration, CO_TextBox_Id), True)

        For Each ctrl As Control In lCtrl_Found_Controls
            If Not TypeOf ctrl Is TextBox Then Continue For
            lCtrl_Text_Box = CType(ctrl, TextBox)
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


        ' Both the button name and the candidate box names pass through Normalize_Table_Name, so a
        ' navigation button is matched to its sub-table by the table name both controls produce
        ' rather than by the control itself.
        Dim lstr_Criterio_SubTabela As String = String.Empty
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

        ' Shared by all sub-table Id boxes; a lookup runs only outside a record load, for a
        ' positive numeric value, and when the value differs from the one captured on focus, e.g.
        ' entered with 12 and left with 12 gives no lookup, left with 15 does.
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

                            ' The model criterion is built from the brand box at the moment focus
                            ' leaves, so changing the brand first narrows the models this lookup
                            ' accepts.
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

    ''' <summary>
    ''' Selects the whole text for quick overwrite and records the current numeric value, or 0, in
    ''' idbl_Ctrl_Ids for the LostFocus comparison; during a load neither happens, so a stale value
    ''' can remain.
    ''' </summary>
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
            idbl_Ctrl_Ids = Convert.ToDouble(IIf(IsNumeric(sender.text), sender.text, 0))
        End If

    End Sub

    ''' <summary>
    ''' Every typed character in these Id, year and km boxes goes through Integer_Only.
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

    ''' <summary>
    ''' All three arguments are optional; with the defaults no owner method is called on close, no
    ''' record is loaded and no owner criterion applies.
    ''' </summary>
    Public Sub New(Optional ByVal Method_Exclude_Form_List As String = "", Optional ByVal Id As Double = 0, Optional ByVal Criterion_Owner As String = "")


        ' Essa chamada é requerida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        istr_Method_Exclude_Form_List = Method_Exclude_Form_List
        ' The criterion is stored before any search, because Localizar passes it to Search and
        ' uses it to decide whether the Id box is disabled.
        istr_Criterion_Owner = Criterion_Owner

        'Nome da tabela que é o mesmo do formulário
        istr_Table_Name = "`" & Falcon_Sup.Mod_Head.Normalize_Table_Name(Me.Name.ToString) & "`"
        ' For a table name "`x`" the view name becomes "`vw_x`"; if that view does not exist the
        ' name is cleared and reads go to the table.
        istr_View_Name = "`vw_" & istr_Table_Name.Replace("`", "") & "`"

        'Valida se existe a view 
        If Not Falcon_Dic.Mod_Structure_Table.Valid_Table_Exists(istr_View_Name) Then
            istr_View_Name = String.Empty
        End If

        'Inicializa controles 
        Initialize_Controls()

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


#Region "Control --> Event --> KeyDown..."
    ''' <summary>
    ''' Control --> Fields by tables related as sub tables in the table of this class
    ''' </summary>
    Private Sub Txt_Id_Sub_Tabelas_KeyDown(sender As Object, e As KeyEventArgs) Handles _
        Txt_Id_Tipo_Marca_Veiculo.KeyDown, _
        Txt_Id_Tipo_Modelo_Veiculo.KeyDown, _
        Txt_Id_Tipo_Combustivel_Veiculo.KeyDown, _
        Txt_Id_Tipo_Uso_Veiculo.KeyDown, _
        Txt_Id_Patrimonio.KeyDown, _
        Txt_Id_Veiculo_BD_Veiculos.KeyDown, _
        Txt_Id_Veiculo_Proprietario.KeyDown

        ' F3 in a sub-table Id box opens the search for that sub-table, using the button whose
        ' name replaces CO_TextBox_Id with CO_Button_Search; the last Button match is the one
        ' used.
        Dim Btn_Button As Button
        Dim Ctrl_Controls As Control()
        Dim Ctrl_Control As Control

        If e.KeyCode = Keys.F3 Then

            e.SuppressKeyPress = True
            Ctrl_Controls = Controls.Find(sender.Name.ToString.Replace(CO_TextBox_Id, CO_Button_Search), True)

            For Each Ctrl_Control In Ctrl_Controls
                If TypeOf Ctrl_Control Is Button Then
                    Btn_Button = CType(Ctrl_Control, Button)
                End If
            Next
            ' The button is passed as sender so the by-name target sees the same sender as a real
            ' click on that search button.
            CallByName(Me, CO_Method_Button_Search_Sub_Tables, CallType.Method, Btn_Button, e)
        End If
    End Sub

    ''' <summary>
    ''' Control --> Field key Id
    ''' </summary>
    Private Sub Txt_Id_KeyDown(sender As Object, e As KeyEventArgs) Handles _
        Txt_Id.KeyDown

        ' F3 in the main Id box opens the record search through the Find button, taking the same
        ' path as Ctrl+L.
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
        End If
    End Sub
#End Region

#Region "Control --> Event --> GotFocus..."
    ''' <summary>
    ''' Control --> Other Fields (String)
    ''' </summary>
    Private Sub Other_Fields_GotFocus(sender As Object, e As EventArgs) Handles _
        Txt_Renavam.GotFocus, _
        Txt_Versao.GotFocus, _
        Txt_Indicativo.GotFocus, _
        Txt_Sigla.GotFocus, _
        Txt_Descricao.GotFocus

        ' Selects all text for quick overwrite, except while a record is loading.
        If ibln_control_search Then
            sender.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Control --> Other fields numeric or date LostFocus
    ''' </summary>
    Private Sub Other_Fields_Numeric_LostFocus(sender As Object, e As EventArgs) Handles _
        Txt_Capacidade.LostFocus, _
        Txt_Km_Atual.LostFocus

        If ibln_control_search Then
            ' Reformats capacity and current km on leaving, outside record loads, so the value
            ' shows in its display format again.
            Format_Number_Tag(CType(sender, TextBox))
        End If
    End Sub

    ''' <summary>
    ''' Control --> Other fields numeric or date GotFocus
    ''' </summary>
    Private Sub Other_Fields_Numeric_GotFocus(sender As Object, e As EventArgs) Handles _
        Txt_Ano_Exercicio.GotFocus, _
        Txt_Ano_Modelo.GotFocus, _
        Txt_Ano_Fabricacao.GotFocus, _
        Txt_Capacidade.GotFocus, _
        Txt_Km_Atual.GotFocus, _
        Txt_Km_Aquisicao.GotFocus

        If ibln_control_search Then
            ' On entry the text is replaced by its plain numeric value so it can be edited, e.g.
            ' "abc" or "" becomes "0".
            sender.Text = CDbl(IIf(IsNumeric(sender.Text), sender.Text, 0))
            sender.SelectAll()
        End If
    End Sub
#End Region

#Region "Control --> Event --> TextChanged..."
    ''' <summary>
    ''' Control --> Field Id Brand (to enable or disable the Id field from Mark and model)
    ''' </summary>
    Private Sub Txt_Id_Tipo_Marca_Veiculo_TextChanged(sender As Object, e As EventArgs) Handles _
        Txt_Id_Tipo_Marca_Veiculo.TextChanged

        ' A positive brand Id loads the brand logo; the model row is re-evaluated on every brand
        ' change outside loads, including a change to zero.
        If ibln_control_search Then
            If CDbl(IIf(IsNumeric(sender.Text), sender.Text, 0)) > 0 Then
                Get_PictureBox(CDbl(sender.Text), sender.Name, Pbx_Logo_Marca, CO_PictureBox_Image_Brand_Logo)
            End If
            Rule_Mark_Model()
        End If
    End Sub

    ''' <summary>
    ''' Control --> Field Id Owner (the patrimony field follows it, record loads included)
    ''' </summary>
    Private Sub Txt_Id_Veiculo_Proprietario_TextChanged(sender As Object, e As EventArgs) Handles Txt_Id_Veiculo_Proprietario.TextChanged
        ' Not guarded by the search flag, so the patrimony row also follows owner values filled in
        ' by a search.
        Rule_Patrimony()
    End Sub

    ''' <summary>
    ''' Control --> Field Id Mark model (triggers the picturebox)
    ''' </summary>
    Private Sub Txt_Id_Tipo_Modelo_Veiculo_TextChanged(sender As Object, e As EventArgs) Handles _
        Txt_Id_Tipo_Modelo_Veiculo.TextChanged

        If ibln_control_search Then
            If CDbl(IIf(IsNumeric(sender.Text), sender.Text, 0)) > 0 Then
                ' The model side image is fetched with the brand criterion, so the same model Id
                ' can show a different image under another brand.
                Get_PictureBox(CDbl(sender.Text), sender.Name, Pbx_Imagem_Lado, CO_PictureBox_Vehicle_Image_Side, CO_Criterion_Tipo_Modelo_Veiculo(Txt_Id_Tipo_Marca_Veiculo))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Control --> Fields for composition of the License Plate
    ''' </summary>
    Private Sub Txt_Monta_Placa_Identificao_TextChanged(sender As Object, e As EventArgs) Handles _
        Txt_Sg_Tipo_Marca_Veiculo.TextChanged, _
        Txt_Sg_Tipo_Modelo_Veiculo.TextChanged, _
        Txt_Sg_Tipo_Uso_Veiculo.TextChanged, _
        Txt_Versao.TextChanged, _
        Txt_Indicativo.TextChanged, _
        Txt_Sg_Veiculo_Proprietario.TextChanged

        ' Any change to the brand, model, use or owner abbreviations, version or indicative
        ' rebuilds the plate texts shown on the vehicle picture.
        If ibln_control_search Then
            Self_License_Plate()
        End If
    End Sub

    ''' <summary>
    ''' Control --> Fields used to compose the description of the make of the vehicle
    ''' </summary>
    Private Sub Txt_Monta_Descricao_TextChanged(sender As Object, e As EventArgs) Handles _
        Txt_Ds_Tipo_Marca_Veiculo.TextChanged, _
        Txt_Ds_Tipo_Modelo_Veiculo.TextChanged, _
        Txt_Sg_Tipo_Uso_Veiculo.TextChanged, _
        Txt_Versao.TextChanged

        ' Changes to brand or model description, version or use rebuild the vehicle description.
        If ibln_control_search Then
            Self_Description_Vehicle()
        End If
    End Sub

    ''' <summary>
    ''' Control --> License Plate
    ''' </summary>
    Private Sub Txt_Placa_TextChanged(sender As Object, e As EventArgs) Handles Txt_Placa.TextChanged

        If ibln_control_search Then
            ' Only texts of seven or more characters update the plate image, e.g. "ABC1234" gives
            ' the label "ABC-1234" and, since "1234" is numeric, the first plate picture on a
            ' gainsboro background; "ABC1D23" ends in "1D23", which is not numeric, so the second
            ' picture on white is used.
            If sender.Text.Length >= 7 Then
                Lbl_Img_Placa.Text = Strings.Left(CStr(sender.Text), 3) & "-" & Strings.Right(CStr(sender.Text), 4)
                If Not IsNumeric(Strings.Right(CStr(sender.Text), 4)) Then
                    Pbx_Placa.Image = My.Resources.Resources.Placa_Mod_2_256x92
                    Lbl_Img_Placa.BackColor = Color.White
                Else
                    Pbx_Placa.Image = My.Resources.Resources.Placa_Mod_1_256x92
                    Lbl_Img_Placa.BackColor = Color.Gainsboro
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Caixa de Texto --> Placa
    ''' </summary>
    Private Sub Txt_Placa_GotFocus(sender As Object, e As EventArgs) Handles Txt_Placa.GotFocus

        If ibln_control_search Then
            ' The dash is removed on entry so the user edits the bare characters; LostFocus adds
            ' it back.
            sender.Text = sender.Text.Replace("-", "")
            sender.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Control --> License Plate with mask
    ''' </summary>
    Private Sub Txt_Placa_LostFocus(sender As Object, e As EventArgs) Handles Txt_Placa.LostFocus

        If ibln_control_search Then
            ' A length from 1 to 6 is rejected with a message and focus returns to the box;
            ' otherwise the text is split as the first three characters, a dash and the last four,
            ' e.g. "ABC1234" becomes "ABC-1234".
            If CBool(sender.Text.Length > 0 And sender.Text.Length < 7) Then
                MessageBox.Show("Placa inválida! Favor informar a placa do veículo corretamente.", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                sender.Focus()
            Else
                sender.Text = Strings.Left(CStr(sender.Text), 3) & "-" & Strings.Right(CStr(sender.Text), 4)
            End If
        End If
    End Sub
#End Region

#Region "Control --> Event --> KeyPress..."
    ''' <summary>
    ''' Control --> License Plate
    ''' </summary>
    Private Sub Txt_Placa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Placa.KeyPress
        ' Each typed plate character is passed to Character_Only_Valid_KeyPress with the whole
        ' event args.
        Character_Only_Valid_KeyPress(e)
    End Sub
#End Region

#Region "Procedure --> Search By Id..."
    ''' <summary>
    ''' Procedure --> This procedure populates a description vehicle_bd_veiculos with values of brand and model and type of use.
    ''' </summary>
    Private Sub Self_Description_Vehicle()
        ' Joins brand, model, version and use with " - ", e.g. "A", "B", "C", "D" gives "A - B - C
        ' - D"; only the last 255 characters are kept when longer.
        Txt_Descricao.Text = Strings.Right(Txt_Ds_Tipo_Marca_Veiculo.Text & " - " & Txt_Ds_Tipo_Modelo_Veiculo.Text & " - " & Txt_Versao.Text & " - " & Txt_Ds_Tipo_Uso_Veiculo.Text, 255)
    End Sub

    ''' <summary>
    ''' Procedure --> This procedure populates the three fields that set the license plate on the side of the vehicle_bd_veiculos
    ''' </summary>
    Private Sub Self_License_Plate()
        ' The first line joins the brand, owner and use abbreviations; model and version keep
        ' their last 16 characters and the indicative its last 30.
        Txt_Img_Marca_Proprietario_Uso.Text = Txt_Sg_Tipo_Marca_Veiculo.Text & " - " & Txt_Sg_Veiculo_Proprietario.Text & " - " & Txt_Sg_Tipo_Uso_Veiculo.Text
        Txt_Img_Modelo.Text = Strings.Right(Txt_Sg_Tipo_Modelo_Veiculo.Text, 16)
        Txt_Img_Versao.Text = Strings.Right(Txt_Versao.Text, 16)
        Txt_Img_Indicativo.Text = Strings.Right(Txt_Indicativo.Text, 30)
    End Sub

    ''' <summary>
    ''' Procedure --> Control fields and their objects, on the basis of the results obtained in the search for records
    ''' </summary>
    Private Sub Rule_Mark_Model()

        ' The model box and its five buttons are enabled only when the brand Id is a number above
        ' zero, e.g. "" or "0" disables them all.
        Txt_Id_Tipo_Modelo_Veiculo.Enabled = CLng(IIf(IsNumeric(Txt_Id_Tipo_Marca_Veiculo.Text), Txt_Id_Tipo_Marca_Veiculo.Text, 0)) > 0
        With Txt_Id_Tipo_Modelo_Veiculo
            Btn_Localiza_Tipo_Modelo_Veiculo.Enabled = .Enabled
            Btn_Reg_Pri_Tipo_Modelo_Veiculo.Enabled = .Enabled
            Btn_Reg_Ant_Tipo_Modelo_Veiculo.Enabled = .Enabled
            Btn_Reg_Prox_Tipo_Modelo_Veiculo.Enabled = .Enabled
            Btn_Reg_Ult_Tipo_Modelo_Veiculo.Enabled = .Enabled
            Btn_Cadastro_Tipo_Modelo_Veiculo.Enabled = .Enabled
        End With
    End Sub

    ''' <summary>
    ''' Procedure --> Control fields and their objects, on the basis of the results obtained in the search for records
    ''' </summary>
    Private Sub Rule_Patrimony()

        ' Patrimony is enabled only when Valid_Exist_DB_Patrimony returns True and the owner Id
        ' equals exactly 1, e.g. owner "2" or "" disables the box, its description and its five
        ' buttons.
        Txt_Id_Patrimonio.Enabled = Valid_Exist_DB_Patrimony() And CDbl(IIf(IsNumeric(Txt_Id_Veiculo_Proprietario.Text), Txt_Id_Veiculo_Proprietario.Text, 0)) = 1
        With Txt_Id_Patrimonio
            Txt_Ds_Patrimonio.Enabled = .Enabled
            Btn_Localiza_Patrimonio.Enabled = .Enabled
            Btn_Reg_Pri_Patrimonio.Enabled = .Enabled
            Btn_Reg_Ant_Patrimonio.Enabled = .Enabled
            Btn_Reg_Prox_Patrimonio.Enabled = .Enabled
            Btn_Reg_Ult_Patrimonio.Enabled = .Enabled
        End With
    End Sub

    ''' <summary>
    ''' Procedure --> Control fields and their objects, on the basis of the results obtained in the search for records
    ''' </summary>
    Private Sub Rule_DB_Vehicle()

        ' The external vehicle lookup is enabled only when Valid_Exist_DB_Vehicle returns True;
        ' its description box and five buttons follow the same state.
        Txt_Id_Veiculo_BD_Veiculos.Enabled = Valid_Exist_DB_Vehicle()
        With Txt_Id_Veiculo_BD_Veiculos
            Txt_Ds_Veiculo_BD_Veiculos.Enabled = .Enabled
            Btn_Localiza_Veiculo_BD_Veiculos.Enabled = .Enabled
            Btn_Reg_Pri_Veiculo_BD_Veiculos.Enabled = .Enabled
            Btn_Reg_Ant_Veiculo_BD_Veiculos.Enabled = .Enabled
            Btn_Reg_Prox_Veiculo_BD_Veiculos.Enabled = .Enabled
            Btn_Reg_Ult_Veiculo_BD_Veiculos.Enabled = .Enabled
        End With
    End Sub
#End Region

#Region "Function --> Location --> Id..."
    ''' <summary>
    ''' Function --> Locate record by Id
    ''' </summary>
    Public Sub Localizar(Id As Double, Optional ByVal Navigate_Type As String = "")

        ' Loads a record by Id and navigation type; the result drives images, plate texts, toolbar
        ' and field states.
        Dim lint_Result As Integer = -1

        ' Turned off so the focus and text-change handlers skip their work while Search fills the
        ' fields; it is restored below on every path that does not throw.
        ibln_control_search = False

        ' Reads from the view when one exists, otherwise from the table, always limited by the
        ' owner criterion.
        lint_Result = Search(Me, ICtrl_Fields_Control_Search, CStr(IIf(Me.istr_View_Name.Trim.Length = 0, Me.istr_Table_Name, Me.istr_View_Name)), Id, Me.istr_Criterion_Owner, Navigate_Type)

        If lint_Result > -1 Then

            If lint_Result = 1 Then

                ' A result of 1 stores the loaded Id so a later LostFocus on the Id box does not
                ' search the same record again.
                Me.idbl_Ctrl_Ids = CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))

                ' Method invocation
                If CDbl(IIf(IsNumeric(Txt_Id_Tipo_Marca_Veiculo.Text), Txt_Id_Tipo_Marca_Veiculo.Text, 0)) > 0 Then
                    ' Logo and side image are loaded here by hand because the brand and model
                    ' handlers were skipped during the load.
                    Get_PictureBox(CDbl(Txt_Id_Tipo_Marca_Veiculo.Text), Txt_Id_Tipo_Marca_Veiculo.Name, Pbx_Logo_Marca, CO_PictureBox_Image_Brand_Logo)
                End If
                If CDbl(IIf(IsNumeric(Txt_Id_Tipo_Modelo_Veiculo.Text), Txt_Id_Tipo_Modelo_Veiculo.Text, 0)) > 0 Then
                    Get_PictureBox(CDbl(Txt_Id_Tipo_Modelo_Veiculo.Text), Txt_Id_Tipo_Modelo_Veiculo.Name, Pbx_Imagem_Lado, CO_PictureBox_Vehicle_Image_Side, CO_Criterion_Tipo_Modelo_Veiculo(Txt_Id_Tipo_Marca_Veiculo))
                End If

                Self_License_Plate()

                ' Current km is locked after any load, the same state New and Save leave it in.
                Txt_Km_Atual.ReadOnly = True
                Txt_Km_Atual.BackColor = SystemColors.Info
                Self_Description_Vehicle()

            ElseIf lint_Result = 0 Then

                ' A result of 0 resets the Id box to "0" and refocuses it when enabled; results
                ' below zero skip both the toolbar update and the model rule.
                If Txt_Id.Enabled Then
                    Txt_Id.Text = "0"
                    Txt_Id.Focus()
                End If
            End If
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Localizar.Text)

            ' The model row follows the brand loaded or cleared, as the muted brand handler would.
            Rule_Mark_Model()
        End If

        ' With an owner criterion the Id box is disabled after every load, keeping the form tied
        ' to the owner's records.
        If Me.istr_Criterion_Owner.Trim.Length > 0 Then
            Txt_Id.Enabled = False
        End If

        ibln_control_search = True

        ' The plate picture shows the loaded plate, which the muted plate handler skipped.
        Txt_Placa_TextChanged(Txt_Placa, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Function --> Locate records by table of sub tables by Id
    ''' </summary>
    Public Sub Localizar_Sub_Tabelas(Id As Double, Table_Name As String)

        ' Builds the field list for the given sub-table, with backticks removed from its name, and
        ' fills it by Id through the shared default search with broad navigation.
        Dim lctrl_Control_Search As Control() = Get_Control_Fields_Sub_Tables(Me, Table_Name.Replace("`", ""), True, "", True, True, False, False, "")

        Search_Sub_Table_Default(Id, Table_Name, lctrl_Control_Search, "", CO_Navigate_Broad, "", "", Nothing)

        ' Re-evaluates the model row afterwards so it follows whatever brand value the sub-table
        ' search left in the brand box.
        Rule_Mark_Model()
    End Sub
#End Region

End Class
