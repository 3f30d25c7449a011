Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Dic.Clas_Pesquisa
Imports Falcon_Dic.Mod_Query
Imports Falcon_Dic.Mod_Structure_Table
Imports Falcon_Sup
Imports Falcon_Sup.Clas_Main
Imports Falcon_Sup.Mod_Head
Imports Falcon_Sup.Mod_Hand
Imports Falcon_Rel
''' <summary>
''' Edits one vehicle model type record. The table name comes from the form's own Name, so renaming
''' the form changes which table is read and written.
''' </summary>
Public Class Frm_Cadastro_Tipo_Modelo_Veiculo
    '***************************************************************************************************************************
    ' Objetivo: Permite o manuteção (Cadastramento, Exclusão e Localização) do Tipo de Modelo de Veículo
    '***************************************************************************************************************************

#Region "Variáveis Locais"
    Private istr_Criterion_Owner As String = String.Empty
    ''' <summary>
    ''' Holds the id shown when an id field got focus, or the last record loaded. The LostFocus
    ''' handlers search only when the typed id differs from it. Txt_Id and Txt_Id_Tipo_Marca_Veiculo
    ''' both write to it.
    ''' </summary>
    Private idbl_Ctrl_Ids As Double = 0 'Variável controle do pk da tabela
    ''' <summary>
    ''' When False, the focus handlers neither search nor select text. Localizar clears it while it
    ''' fills the controls, so filling a field does not start another search.
    ''' </summary>
    Private ibln_control_search As Boolean = True
    Private istr_Method_Exclude_Form_List As String = String.Empty 
    Private istr_Table_Name As String = String.Empty 'Variável que contendo o nome da tabela
    Private istr_View_Name As String = String.Empty 'Variável que contendo o nome da view
    Private ICtrl_Fields_Control_Search() As Control = Nothing 'Variável que contém os controles de filtro
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Method_Exclude_Form_List names an owner method that is called on closing. An Id above 0
    ''' loads that record at once. A non-empty Criterion_Owner locks Txt_Id and is passed to every
    ''' search.
    ''' </summary>
    Sub New(Optional ByVal Method_Exclude_Form_List As String = "", Optional ByVal Id As Double = 0, Optional Criterion_Owner As String = "")

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        istr_Method_Exclude_Form_List = Method_Exclude_Form_List
        istr_Criterion_Owner = Criterion_Owner

        ' The name is wrapped in backticks. Code that needs the bare name strips them with
        ' Replace.
        istr_Table_Name = "`" & Normalize_Table_Name(Me.Name.ToString) & "`"
        ' A table `abc` gives the view `vw_abc`.
        istr_View_Name = "`" & "vw_" & istr_Table_Name.Replace("`", "") & "`"
        ' An empty view name means "use the table". Initialize_Controls and Localizar both fall
        ' back on this.
        If Not Valid_Table_Exists(istr_View_Name, "") Then
            istr_View_Name = String.Empty
        End If

        'Amazena os controles do painel para pesquisa
        ' On the UI thread, so ICtrl_Fields_Control_Search is filled before Localizar passes it
        ' to Search.
        Initialize_Controls()

        'Localiza o Registro, caso tenha sido passado um Id válido
        If Id > 0 Then
            ' Set before loading, so the first LostFocus of Txt_Id does not load the same record
            ' again.
            idbl_Ctrl_Ids = Id
            Localizar(Id, CO_Navigate_Broad)
            ' Toolbar rules for a criterion owner are applied only when the form opens on a given
            ' record.
            Rule_Inicialize_Tools_Bars_Criterion_Onwer(Tsp_Barra_Opcoes, istr_Criterion_Owner)
        End If

    End Sub
#End Region

#Region "Rotinas Locais"
    Private Sub Initialize_Controls()
        'SubRotina que amazena os controles em uma variável

        'Amazena os controles do painel dessa forma é mais rápido
        ICtrl_Fields_Control_Search = Get_Fields_Control(Me, IIf(istr_View_Name.Trim.Length = 0, istr_Table_Name.Replace("`", ""), istr_View_Name.Replace("`", "")), 0, "", False)

    End Sub

    Private Sub Initialize_Value_Default()
        'Funça que verifica valores de campos com valores defaul
        Fill_Fields_Value_Default(Txt_Id_Tipo_Marca_Veiculo, Get_Control_Fields_Sub_Tables(Me, Txt_Id_Tipo_Marca_Veiculo.Name, True, "", True, True, False, False, ""), Nothing, "")

    End Sub
#End Region

#Region "Rotinas de Formulário"
    Private Sub Frm_Cadastro_Tipo_Modelo_Veiculo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Chamada quando form é carregado

        'Centraliza o Filho em cima do pai
        If Me.Owner IsNot Nothing Then
            Me.Icon = Me.Owner.Icon
            ' Only list forms, whose names contain CO_Form_List_Prefix, get the child centred on
            ' them and shifted 30 px down.
            If Me.Owner.Name.Contains(CO_Form_List_Prefix) Then
                Center_Form_By_Owner(Me, Me.Owner)
                Me.Top = Me.Top + 30
            End If
        End If

        'Ajusta os botões quando não precisar de aprovação ( Obs.: acima quando informa critério é necessário )
        If istr_Criterion_Owner.Trim.Length = 0 Then
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Localizar.Text, True)
        Else
            ' Under an owner criterion, the code cannot be typed, so the user stays on the record
            ' the owner chose.
            Txt_Id.Enabled = False
        End If

    End Sub

    Private Sub Frm_Cadastro_Tipo_Modelo_Veiculo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.Owner IsNot Nothing Then Me.Owner.BringToFront()
        MyBase.Dispose() 'libera a memória
    End Sub

    Private Sub Frm_Cadastro_Tipo_Modelo_Veiculo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Executada antes do form ser fechado

        If Me.Owner IsNot Nothing AndAlso istr_Method_Exclude_Form_List.Trim.Length > 0 Then
            ' CallByName resolves the method at run time. The owner must expose a method with
            ' exactly this name that accepts this form.
            CallByName(Me.Owner, istr_Method_Exclude_Form_List, CallType.Method, Me)
        End If

    End Sub

    Private Sub Frm_Cadastro_Tipo_Modelo_Veiculo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        'Processa Atalhos de Teclado

        If e.Control Then
            Select Case e.KeyCode
                Case Keys.N
                    e.SuppressKeyPress = True
                    Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                Case Keys.S
                    e.SuppressKeyPress = True
                    If Tsp_Barra_Opcoes_Tsb_Salvar.Enabled Then Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()
                Case Keys.E
                    e.SuppressKeyPress = True
                    If Tsp_Barra_Opcoes_Tsb_Excluir.Enabled Then Tsp_Barra_Opcoes_Tsb_Excluir.PerformClick()
                Case Keys.L
                    e.SuppressKeyPress = True
                    If Tsp_Barra_Opcoes_Tsb_Localizar.Enabled Then Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
                Case Keys.I
                    e.SuppressKeyPress = True
                    If Tsp_Barra_Opcoes_Tsb_Imprimir.Enabled Then Tsp_Barra_Opcoes_Tsb_Imprimir.PerformClick()
                Case Keys.B
                    e.SuppressKeyPress = True
                Case Keys.P
                    e.SuppressKeyPress = True
                    If Tsp_Barra_Opcoes_Tsb_Padrao.Enabled Then Tsp_Barra_Opcoes_Tsb_Padrao.PerformClick()
                Case Keys.F
                    e.SuppressKeyPress = True
                    ' While Fechar is disabled, Ctrl+F and Esc run Novo instead of closing.
                    If Not Tsp_Barra_Opcoes_Tsb_Fechar.Enabled Then
                        Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                    Else
                        Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
                    End If
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape
                    e.SuppressKeyPress = True
                    If Not Tsp_Barra_Opcoes_Tsb_Fechar.Enabled Then
                        Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                    Else
                        Tsp_Barra_Opcoes_Tsb_Fechar.PerformClick()
                    End If
                Case Keys.Enter
                    e.SuppressKeyPress = True
                    ' Enter acts as Tab. Controls with TabStop False are skipped, and there is no
                    ' wrap past the last control.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, False)
            End Select
        End If
    End Sub

#Region "Barra de Ferramentas Manutenção"
    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click
        'Fecha Formulário

        Me.Close()
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Novo_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Novo.Click
        'Novo Registro

        'Ajusta os botões
        Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Novo.Text, True)

        'Ajusta foco
        If sender.Text.ToString.ToLower.Replace("&", "") <> CO_Rule_New Then
            'Inicializa campos com valores padrões
            Initialize_Value_Default()
            'Seta Foco
            If Txt_Sigla.Enabled Then Txt_Sigla.Focus()
        Else
            If Txt_Id.Enabled Then
                Txt_Id.Focus()
            End If
        End If

        'Inicializa Imagens
        Initialize_Image_Model_Vehicle(Pbx_Imagem_Frente, Pbx_Imagem_Lado, Pbx_Imagem_Tras, CO_PictureBox_No_Image, "")

    End Sub

    ''' <summary>
    ''' Save pairs the picture names with the PictureBoxes by position, so both arrays must keep the
    ''' same order.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click
        'Salva Registro

        Dim Reg_Status As Integer = -1 '1 - Insert, 2 - Update, 0 - Not Saved, -1 Don't processed
        ' A non-numeric code saves as 0.
        Dim Dbl_Controle_Ids As Double = CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))

        'Chama rotina para salvar
        Reg_Status = Save(Me, istr_Table_Name, Dbl_Controle_Ids, False, Nothing, {CO_PictureBox_Vehicle_Image_Side, CO_PictureBox_Vehicle_Image_Front, CO_PictureBox_Vehicle_Image_Back}, {Pbx_Imagem_Lado, Pbx_Imagem_Frente, Pbx_Imagem_Tras}, Nothing, "", "", True)

        'Ajusta botões de acordo com a position em que está
        If Reg_Status = 1 Then '(inserindo)
            'Ajusta Botões
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text, True)
        ElseIf Reg_Status = 2 Then '(atualizando desactive)
            ' Status 2 means the record exists but is deactivated. The default button is No, so
            ' pressing Enter does not reactivate it.
            If MessageBox.Show("Este registro está desativado." & vbCrLf & "Deseja reativar este registro?", Default_MessageBox_System, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If Save_Reactivate({istr_Table_Name}, Dbl_Controle_Ids, "", "") Then
                    'Ajusta Botões
                    Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text, True)
                End If
            End If
        End If

    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Excluir_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Excluir.Click
        'Exclui Registro

        If Exclude(Me, istr_Table_Name, CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)), "", "", True) Then
            'Ajusta Botões
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Excluir.Text, True)
        End If

    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Localizar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Localizar.Click, Tsp_Barra_Opcoes_Tsb_Primeiro.Click, Tsp_Barra_Opcoes_Tsb_Anterior.Click, _
         Tsp_Barra_Opcoes_Tsb_Proximo.Click, Tsp_Barra_Opcoes_Tsb_Ultimo.Click
        'Pesquisa

        'Conforme o botão clicado
        Dim Btn_Name As String = sender.Name.ToString.ToLower
        ' Dispatch depends on the lower-cased button name containing these constants. Renaming a
        ' toolbar button changes which branch runs.
        If Btn_Name.Contains(CO_Btn_Manager_Search) Then
            Search_Table_Dinamic(Me, CO_Method_Search_Default, istr_Table_Name, istr_Criterion_Owner, "", Nothing, "", 0, False, False, False, "")
        ElseIf Btn_Name.Contains(CO_Btn_Manager_Next) Then
            ' A non-numeric code counts as 0 for Next but as 1 for Previous.
            Localizar(CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)), CO_Navigate_Next)
        ElseIf Btn_Name.Contains(CO_Btn_Manager_Previous) Then
            Localizar(CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 1)), CO_Navigate_Previous)
        ElseIf Btn_Name.Contains(CO_Btn_Manager_First) Then
            ' First and Last ignore the id.
            Localizar(0, CO_Navigate_First)
        ElseIf Btn_Name.Contains(CO_Btn_Manager_Last) Then
            Localizar(0, CO_Navigate_Last)
        End If
        Btn_Name = Nothing

    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Imprimir_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Imprimir.Click
        'Imprimir

        Imprimir_Listagem_Cadastros(Me, Integracao.BD_Falcon, istr_Table_Name, "", True)

    End Sub

#End Region

    Private Sub Tsp_Barra_Opcoes_Tsb_Padrao_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Padrao.Click
        'Seta o Registro como padrão

        'Verifica se já há o Id informado
        If IsNumeric(Txt_Id.Text) Then
            ' A code of 0 or less is never marked as default.
            If CDbl(Txt_Id.Text) > 0 Then
                Set_Default_Registry(istr_Table_Name, CDbl(Txt_Id.Text), "", "")
            End If
        End If

    End Sub

    Private Sub Sts_Barra_Situacao_DoubleClick(sender As Object, e As EventArgs) Handles Sts_Barra_Situacao.DoubleClick
        'Visualizar histórico de acesso ao registro

        Visualize_Audit(Me, istr_Table_Name, CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)), "")

    End Sub

    ''' <summary>
    ''' Public so that CallByName from the F3 handler can reach it.
    ''' </summary>
    Public Sub Btn_Localiza_Sub_Tabelas_Click(sender As Object, e As EventArgs) Handles Btn_Localiza_Tipo_Marca_Veiculo.Click
        'Rotina de busca em sub tabelas

        Search_Sub_Table_Click(Me, sender, "", "", "", False)

    End Sub

    Private Sub Btn_Cadastro_Sub_Tabelas_Click(sender As Object, e As EventArgs) Handles Btn_Cadastro_Tipo_Marca_Veiculo.Click
        'Rotina de chamda de form de cadastro de sub tabelas

        'Instancia objeto btn_novo_ e Txt_Id_
        Dim txt_Id_Save As TextBox = Nothing
        ' The id box is found by turning the button name into a text box name with a replace. If
        ' several match, the last one found is used.
        For Each item As TextBox In Me.Controls.Find(sender.Name.ToString.Replace(CO_Button_Registration, CO_TextBox_Id), True)
            If TypeOf (item) Is TextBox Then
                txt_Id_Save = item
            End If
        Next
        'Chama formulário de cadastros auxiliares
        Call_Form(Me, sender, IIf(IsNumeric(txt_Id_Save.Text), txt_Id_Save.Text, 0), "", "", "")

    End Sub

    Private Sub Btn_Reg_Navega_Sub_Tabelas_Click(sender As Object, e As EventArgs) Handles Btn_Reg_Pri_Tipo_Marca_Veiculo.Click, Btn_Reg_Ult_Tipo_Marca_Veiculo.Click, Btn_Reg_Prox_Tipo_Marca_Veiculo.Click, Btn_Reg_Ant_Tipo_Marca_Veiculo.Click
        'Rotina de navegação de sub tabelas

        'Define Objetos
        Navigate_Sub_Tables(sender, Get_Control_Fields_Sub_Tables(Me, sender.name, False, "", True, True, False, False, ""), "", "", Nothing)

    End Sub

    Private Sub Txt_Id_Sub_Tabelas_LostFocus(sender As Object, e As EventArgs) Handles Txt_Id_Tipo_Marca_Veiculo.LostFocus
        If ibln_control_search Then
            ' Searches only for a positive brand id that changed since the field got focus.
            If CDbl(IIf(IsNumeric(sender.Text), sender.Text, 0)) > 0 Then
                If idbl_Ctrl_Ids <> CDbl(sender.Text) Then
                    Search_Sub_Table_LostFocus(Me, sender, Get_Control_Fields_Sub_Tables(Me, sender.name, True, "", True, True, False, False, ""), "", "")
                End If
            End If
        End If

    End Sub

    Private Sub Txt_Id_LostFocus(sender As Object, e As EventArgs) Handles Txt_Id.LostFocus
        'Verifica conteúdo do campo
        If ibln_control_search Then
            ' Non-numeric text compares as 0. Any non-blank invalid entry is reset to "0".
            If IIf(IsNumeric(sender.Text), sender.Text, 0) > 0 Then
                If idbl_Ctrl_Ids <> CDbl(sender.text) Then
                    Localizar(CDbl(sender.Text))
                End If
            Else
                If sender.Text.ToString.Trim.Length > 0 Then
                    sender.Text = "0"
                End If
            End If
        End If

    End Sub

    Private Sub Txt_Id_GotFocus(sender As Object, e As EventArgs) Handles Txt_Id.GotFocus, Txt_Id_Tipo_Marca_Veiculo.GotFocus
        'Tratamento ao receber o foco

        'Seleciona o conteúdo
        If ibln_control_search Then
            sender.SelectAll()
            ' Remembers the value on entry, so LostFocus can tell whether it was edited.
            idbl_Ctrl_Ids = CDbl(IIf(IsNumeric(sender.Text), sender.Text, 0))
        End If

    End Sub

    Private Sub Txt_Id_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Id.KeyPress, Txt_Id_Tipo_Marca_Veiculo.KeyPress
        'Tratamento ao digitar em um campo

        'Somente Números
        Integer_Only(e.KeyChar, ChrW(0))

    End Sub

    Private Sub Txt_Id_Sub_Tabelas_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Id_Tipo_Marca_Veiculo.KeyDown
        'Rotina de busca em sub tabelas

        'Ao pressionar no F3 inicializa a rotina de busca
        Dim btn_Proc As Button = Nothing
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            ' The search button is found by mapping the text box name. F3 then invokes the method
            ' named by CO_Method_Button_Search_Sub_Tables with that button as sender.
            For Each item As Button In Me.Controls.Find(sender.Name.ToString.Replace(CO_TextBox_Id, CO_Button_Search), True)
                If TypeOf (item) Is Button Then
                    btn_Proc = item
                End If
            Next

            CallByName(Me, CO_Method_Button_Search_Sub_Tables, CallType.Method, btn_Proc, e)
        End If

    End Sub

    Private Sub Txt_Id_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Id.KeyDown
        'Tratamento de tecla pressionada

        'Ao pressionar no F3 inicializa a rotina de busca
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
        End If

    End Sub

    Private Sub Other_Fields_GotFocus(sender As Object, e As EventArgs) Handles Txt_Descricao.GotFocus, Txt_Sigla.GotFocus
        'Tratamento ao receber o foco

        'Seleciona o conteúdo
        If ibln_control_search Then
            sender.SelectAll()
        End If

    End Sub

    Private Sub Other_Fields_LostFocus(sender As Object, e As EventArgs) Handles Txt_Descricao.LostFocus
        'Tratamento ao perder o foco

        'Começa com maiúscula
        If ibln_control_search Then
            ' Capitalises the first letter.
            sender.Text = Get_First_ToUpper(sender.Text.ToString, False)
        End If

    End Sub

    Private Sub Txt_Id_Tipo_Marca_Veiculo_TextChanged(sender As Object, e As EventArgs) Handles Txt_Id_Tipo_Marca_Veiculo.TextChanged
        'Rotina de busca foreign keys

        If CDbl(IIf(IsNumeric(sender.Text), sender.Text, 0)) > 0 Then
            ' This runs on every text change, including each keystroke. It is not gated by
            ' ibln_control_search.
            Get_PictureBox(CDbl(sender.Text), sender.Name, Pbx_Logo_Marca, CO_PictureBox_Image_Brand_Logo, "", "")
        End If

    End Sub

#Region "PictureBox"
    Private Sub Pbx_Image_DoubleClick(sender As Object, e As EventArgs) Handles Pbx_Imagem_Frente.DoubleClick, Pbx_Imagem_Tras.DoubleClick, Pbx_Imagem_Lado.DoubleClick
        'Abre Form para escolher arquivo

        With Ofd_Imagens
            ' Cleared so the previous choice is not offered again.
            .FileName = ""
            .DefaultExt = ".png"
            .Filter = "PNG|*.png|JPEG|*.jpg|BMP|*.bmp"
            .Multiselect = False
            .Title = "Selecione uma imagem"
            ' Tag carries the target PictureBox to the FileOk handler.
            .Tag = sender
            ' FileOk fires only when a file is accepted, so the dialog result is not checked.
            .ShowDialog()
        End With

    End Sub

    Private Sub Ofd_Imagens_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Ofd_Imagens.FileOk
        'Verifica o arquivo escolhido

        With Ofd_Imagens
            ' A copy of the file's image, so the file is closed at once; the image it replaces is
            ' released.
            Dim lpbx_Image As PictureBox = DirectCast(.Tag, PictureBox)
            Dim limg_Old As Image = lpbx_Image.Image
            Using limg_File As Image = Image.FromFile(.FileName)
                lpbx_Image.Image = New Bitmap(limg_File)
            End Using
            If limg_Old IsNot Nothing Then limg_Old.Dispose()
            ' Cleared after use so the next double click sets it again.
            .Tag = String.Empty
        End With

    End Sub
#End Region

#End Region

#Region "Rotinas de Localização"

    ' Função Localizar
    ' Parâmetros: Id = Código do Registro que será carregado
    Public Sub Localizar(ByVal Id As Double, Optional ByVal Navigate_Type As String = "")
        'Consulta registros e preenche objetos

        Dim Reg_Status As Integer = -1

        'Seta para falso para não processar o evento associado ao campo
        ibln_control_search = False

        'Chama Rotina de consulta
        Reg_Status = Search(Me, ICtrl_Fields_Control_Search, IIf(istr_View_Name.Trim.Length = 0, istr_Table_Name, istr_View_Name), Id, istr_Criterion_Owner, Navigate_Type, "", False)

        ' -1 means the search did not run. Buttons and fields are then left as they were.
        If Reg_Status > -1 Then
            'Verifica se foi localizado registro
            If Reg_Status = 1 Then
                'Salva código do controle
                idbl_Ctrl_Ids = CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))

                'Carrega campos diferenciados

                'Rotina de busca da logo da marca
                If CDbl(IIf(IsNumeric(Txt_Id_Tipo_Marca_Veiculo.Text), Txt_Id_Tipo_Marca_Veiculo.Text, 0)) > 0 Then
                    ' The brand logo is fetched explicitly after a load, as well as by the brand
                    ' TextChanged handler.
                    Get_PictureBox(CDbl(Txt_Id_Tipo_Marca_Veiculo.Text), Txt_Id_Tipo_Marca_Veiculo.Name, Pbx_Logo_Marca, CO_PictureBox_Image_Brand_Logo, "", "")
                End If

            ElseIf Reg_Status = 0 Then
                ' Record not found. The code is reset and refocused only when the user may type
                ' it.
                If Txt_Id.Enabled Then
                    Txt_Id.Text = 0
                    Txt_Id.Focus()
                End If
            End If

            'Ajusta os botões
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Localizar.Text, True)
        End If

        'Ajusta Botões de acordo com a position em que está
        If istr_Criterion_Owner.Trim.Length > 0 Then Txt_Id.Enabled = False

        'Seta para true para processar o evento associado ao campo
        ibln_control_search = True

    End Sub

    ''' <summary>
    ''' Strips the backticks from the table name to find the controls bound to that sub-table.
    ''' </summary>
    Public Sub Localizar_Sub_Tabelas(ByVal Id As Double, ByVal Table_Name As String)
        'Consulta registros e preenche objetos

        'Chama rotina de busca
        Search_Sub_Table_Default(Id, Table_Name, Get_Control_Fields_Sub_Tables(Me, Table_Name.Replace("`", ""), True, "", True, True, False, False, ""), "", CO_Navigate_Broad, "", "", Nothing)

    End Sub

#End Region

End Class
