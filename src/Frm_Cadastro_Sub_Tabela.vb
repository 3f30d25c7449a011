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
''' Edits one record of a plain sub-table (Id, Sigla, Descricao, Ativo and, for the brands, the
''' logo). Each sub-table's form inherits it under its own name, which gives the table.
''' </summary>
Public Class Frm_Cadastro_Sub_Tabela
    '***************************************************************************************************************************
    ' Objetivo: Permite o manuteção (Cadastramento, Exclusão e Localização) de uma sub-tabela
    '***************************************************************************************************************************

#Region "Variáveis Locais"
    ''' <summary>
    ''' Criterion passed in by the owner form; when it is not blank, Txt_Id stays disabled,
    ''' searching and navigating are turned off, and it is handed to every Search and
    ''' Search_Table_Dinamic call to restrict the records.
    ''' </summary>
    Private istr_Criterion_Owner As String = String.Empty
    ''' <summary>
    ''' Id of the record last loaded, or the id Txt_Id held when it got focus; Txt_Id_LostFocus
    ''' compares against it so that leaving the box unchanged does not reload the same record.
    ''' </summary>
    Private idbl_Ctrl_Ids As Double = 0 'Variável controle do pk da tabela
    ''' <summary>
    ''' False while Localizar runs, so the focus and text changes it causes on Txt_Id and the text
    ''' boxes do not start another search or reformat the fields; it is set back to True at its end.
    ''' </summary>
    Private ibln_control_search As Boolean = True
    ''' <summary>
    ''' Name of a method on the owner form that is called with this form when it closes; blank means
    ''' no call.
    ''' </summary>
    Private istr_Method_Exclude_Form_List As String = String.Empty
    ''' <summary>
    ''' Table name wrapped in backticks; callers strip them where the bare name is needed.
    ''' </summary>
    Private istr_Table_Name As String = String.Empty 'Variável que contendo o nome da tabela
    ''' <summary>
    ''' Controls bound to the table's fields, found once in the constructor and handed to each
    ''' Search to be filled.
    ''' </summary>
    Private ICtrl_Fields_Control_Search() As Control = Nothing 'Variável que contém os controles de filtro
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Name is the form's name (Frm_Cadastro_ and the table) and Text its title. The other
    ''' parameters are those of every registration form.
    ''' </summary>
    Protected Sub New(ByVal Name As String, ByVal Text As String, ByVal Sigla_Length As Integer, ByVal Logo_Marca As Boolean,
                      ByVal Method_Exclude_Form_List As String, ByVal Id As Double, ByVal Criterion_Owner As String)

        InitializeComponent(Sigla_Length, Logo_Marca)
        ' Name must be set before the table name is derived from it on the lines below.
        Me.Name = Name
        Me.Text = Text

        istr_Method_Exclude_Form_List = Method_Exclude_Form_List
        istr_Criterion_Owner = Criterion_Owner
        ' For example, the name Frm_Cadastro_Tipo_Modelo gives `tipo_modelo`.
        istr_Table_Name = "`" & Normalize_Table_Name(Me.Name.ToString) & "`"

        'Amazena os controles do painel para pesquisa
        Initialize_Controls()

        'Localiza o Registro, caso tenha sido passado um Id válido
        If Id > 0 Then
            ' Stored before loading, so a later focus on Txt_Id with this same id does not search
            ' again.
            idbl_Ctrl_Ids = Id
            Localizar(Id, CO_Navigate_Broad)
            ' Only reached when a record was loaded from the given id.
            Rule_Inicialize_Tools_Bars_Criterion_Onwer(Tsp_Barra_Opcoes, istr_Criterion_Owner)
        End If

    End Sub
#End Region

#Region "Rotinas Locais"
    ''' <summary>
    ''' Must run after istr_Table_Name is set, since the fields are matched against the bare table
    ''' name.
    ''' </summary>
    Private Sub Initialize_Controls()
        ICtrl_Fields_Control_Search = Get_Fields_Control(Me, istr_Table_Name.Replace("`", ""))
    End Sub
#End Region

#Region "Rotinas de Formulário"
    Private Sub Frm_Cadastro_Sub_Tabela_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Centraliza o Filho em cima do pai
        If Me.Owner IsNot Nothing Then
            Me.Icon = Me.Owner.Icon
            ' Only forms opened from a list form are centred on it and then moved 30 pixels down.
            If Me.Owner.Name.Contains(CO_Form_List_Prefix) Then
                Center_Form_By_Owner(Me, Me.Owner)
                Me.Top = Me.Top + 30
            End If
        End If

        ' Localizar's rule keeps the record the form was opened on and starts empty otherwise.
        If istr_Criterion_Owner.Trim.Length = 0 Then
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Localizar.Text, True)
        Else
            ' With an owner criterion, the toolbar state set while loading the record in the
            ' constructor is kept as it is.
            Txt_Id.Enabled = False
        End If

    End Sub

    Private Sub Frm_Cadastro_Sub_Tabela_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.Owner IsNot Nothing Then Me.Owner.BringToFront()
        MyBase.Dispose() 'libera a memória
    End Sub

    Private Sub Frm_Cadastro_Sub_Tabela_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.Owner IsNot Nothing AndAlso istr_Method_Exclude_Form_List.Trim.Length > 0 Then
            ' CallByName binds late: the owner must have a public method of this name that takes
            ' the form as its only argument, or the call fails at run time.
            CallByName(Me.Owner, istr_Method_Exclude_Form_List, CallType.Method, Me)
        End If
    End Sub

    Private Sub Frm_Cadastro_Sub_Tabela_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        'Processa Atalhos de Teclado

        If e.Control Then
            ' Each shortcut presses its button only when that button is enabled; Novo is never
            ' disabled by the toolbar rule, so Ctrl+N always toggles between starting and
            ' cancelling an insert.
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
                Case Keys.P
                    e.SuppressKeyPress = True
                    If Tsp_Barra_Opcoes_Tsb_Padrao.Enabled Then Tsp_Barra_Opcoes_Tsb_Padrao.PerformClick()
                Case Keys.F
                    e.SuppressKeyPress = True
                    ' Fechar is disabled during an insert, so this presses Novo, which then reads
                    ' &Cancelar, and the insert is cancelled instead of the form closing.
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
                    ' Enter moves to the next control in tab order, wrapping at the end, the same
                    ' as Tab.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, False)
            End Select
        End If
    End Sub

#Region "Barra de Ferramentas Manutenção"
    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click
        Me.Close()
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Novo_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Novo.Click

        ' Passes the button's text before the rule swaps it: &Novo starts an insert, while
        ' &Cancelar returns to the cleared initial state.
        Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Novo.Text, True)

        'Ajusta foco
        If sender.Text.ToString.ToLower.Replace("&", "") <> CO_Rule_New Then
            If Txt_Sigla.Enabled Then Txt_Sigla.Focus()
        ElseIf Txt_Id.Enabled Then
            Txt_Id.Focus()
        End If

    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click

        Dim Reg_Status As Integer = -1
        ' A non-numeric id counts as 0.
        Dim Dbl_Controle_Ids As Double = CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))

        'A logo da marca é gravada junto com o registro
        If Pbx_Logo_Marca Is Nothing Then
            Reg_Status = Save(Me, istr_Table_Name, Dbl_Controle_Ids)
        Else
            Reg_Status = Save(Me, istr_Table_Name, Dbl_Controle_Ids, False, Nothing, {CO_PictureBox_Image_Brand_Logo}, {Pbx_Logo_Marca})
        End If

        ' Status 1 means the record was saved; the Salvar rule then goes to edit if Txt_Id is
        ' above 0 and clears the form otherwise. Status 2 asks whether to reactivate the record,
        ' with No as the default answer.
        If Reg_Status = 1 Then
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text, True)
        ElseIf Reg_Status = 2 Then
            If MessageBox.Show("Este registro está desativado." & vbCrLf & "Deseja reativar este registro?", Default_MessageBox_System, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If Save_Reactivate({istr_Table_Name}, Dbl_Controle_Ids) Then
                    Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Salvar.Text, True)
                End If
            End If
        End If

    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Excluir_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Excluir.Click
        ' The Excluir text never means edit, so after a deletion the fields, images included, are
        ' cleared.
        If Exclude(Me, istr_Table_Name, CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))) Then
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Excluir.Text, True)
        End If
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Localizar_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Localizar.Click, Tsp_Barra_Opcoes_Tsb_Primeiro.Click, Tsp_Barra_Opcoes_Tsb_Anterior.Click, _
         Tsp_Barra_Opcoes_Tsb_Proximo.Click, Tsp_Barra_Opcoes_Tsb_Ultimo.Click

        ' One handler serves five buttons and tells them apart by whether the lowercase button
        ' name contains each manager constant, tested in this order.
        Dim Btn_Name As String = sender.Name.ToString.ToLower
        If Btn_Name.Contains(CO_Btn_Manager_Search) Then
            Search_Table_Dinamic(Me, CO_Method_Search_Default, istr_Table_Name, istr_Criterion_Owner)
        ElseIf Btn_Name.Contains(CO_Btn_Manager_Next) Then
            ' Next starts from the current id, or from 0 when the text is not a number; Previous
            ' starts from 1 in that case.
            Localizar(CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)), CO_Navigate_Next)
        ElseIf Btn_Name.Contains(CO_Btn_Manager_Previous) Then
            Localizar(CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 1)), CO_Navigate_Previous)
        ElseIf Btn_Name.Contains(CO_Btn_Manager_First) Then
            ' First and Last ignore the id and rely only on the navigation type.
            Localizar(0, CO_Navigate_First)
        ElseIf Btn_Name.Contains(CO_Btn_Manager_Last) Then
            Localizar(0, CO_Navigate_Last)
        End If

    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Imprimir_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Imprimir.Click
        ' The listing always holds only active records and ignores the owner criterion.
        Imprimir_Listagem_Cadastros(Me, Integracao.BD_Falcon, istr_Table_Name, "", True)
    End Sub
#End Region

    Private Sub Tsp_Barra_Opcoes_Tsb_Padrao_Click(sender As Object, e As EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Padrao.Click
        If IsNumeric(Txt_Id.Text) Then
            ' Only a loaded record, with an id above 0, can be made the default.
            If CDbl(Txt_Id.Text) > 0 Then Set_Default_Registry(istr_Table_Name, CDbl(Txt_Id.Text))
        End If
    End Sub

    Private Sub Sts_Barra_Situacao_DoubleClick(sender As Object, e As EventArgs) Handles Sts_Barra_Situacao.DoubleClick
        ' Shows the audit trail of the current id, or of 0 when the text is not a number.
        Visualize_Audit(Me, istr_Table_Name, CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0)))
    End Sub

    Private Sub Txt_Id_LostFocus(sender As Object, e As EventArgs) Handles Txt_Id.LostFocus
        If ibln_control_search Then
            ' If "12" is typed and 12 was the id on entry, nothing happens; if it was 5, record 12
            ' is loaded. "-3" or "abc" become "0", while an empty box stays empty.
            If IIf(IsNumeric(sender.Text), sender.Text, 0) > 0 Then
                If idbl_Ctrl_Ids <> CDbl(sender.text) Then
                    Localizar(CDbl(sender.Text))
                End If
            ElseIf sender.Text.ToString.Trim.Length > 0 Then
                sender.Text = "0"
            End If
        End If
    End Sub

    Private Sub Txt_Id_GotFocus(sender As Object, e As EventArgs) Handles Txt_Id.GotFocus
        If ibln_control_search Then
            sender.SelectAll()
            ' Remembers the id on entry, to be compared with when the box loses focus.
            idbl_Ctrl_Ids = CDbl(IIf(IsNumeric(sender.Text), sender.Text, 0))
        End If
    End Sub

    Private Sub Txt_Id_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Id.KeyPress
        ' Non-digit keys become ChrW(0), which the box does not insert.
        Integer_Only(e.KeyChar)
    End Sub

    Private Sub Txt_Id_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Id.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            ' F3 opens the same search as the Localizar button.
            Tsp_Barra_Opcoes_Tsb_Localizar.PerformClick()
        End If
    End Sub

    Private Sub Other_Fields_GotFocus(sender As Object, e As EventArgs) Handles Txt_Descricao.GotFocus, Txt_Sigla.GotFocus
        If ibln_control_search Then
            sender.SelectAll()
        End If
    End Sub

    Private Sub Other_Fields_LostFocus(sender As Object, e As EventArgs) Handles Txt_Descricao.LostFocus
        'Começa com maiúscula
        If ibln_control_search Then
            ' Only the first letter of the description is capitalised; the Sigla box is not
            ' changed here.
            sender.Text = Get_First_ToUpper(sender.Text.ToString, False)
        End If
    End Sub

#Region "PictureBox"
    Private Sub Pbx_Logo_Marca_DoubleClick(sender As Object, e As EventArgs) Handles Pbx_Logo_Marca.DoubleClick
        With Ofd_Imagens
            .FileName = ""
            .Filter = "PNG|*.png|JPEG|*.jpg|BMP|*.bmp"
            .Multiselect = False
            .Title = "Selecione uma imagem"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim limg_Old As Image = Pbx_Logo_Marca.Image
                ' The picture is copied into a new Bitmap and the file's image disposed, so the
                ' file is not kept open by the picture box.
                Using limg_File As Image = Image.FromFile(.FileName)
                    Pbx_Logo_Marca.Image = New Bitmap(limg_File)
                End Using
                ' The previous image is disposed only after the new one is displayed.
                If limg_Old IsNot Nothing Then limg_Old.Dispose()
            End If
        End With
    End Sub
#End Region

#End Region

#Region "Rotinas de Localização"
    Public Sub Localizar(ByVal Id As Double, Optional ByVal Navigate_Type As String = "")

        Dim Reg_Status As Integer = -1

        ' Blocks the Txt_Id focus handlers while the controls are filled and the focus moves.
        ibln_control_search = False

        Reg_Status = Search(Me, ICtrl_Fields_Control_Search, istr_Table_Name, Id, istr_Criterion_Owner, Navigate_Type)

        If Reg_Status > -1 Then
            If Reg_Status = 1 Then
                ' Navigation can land on a different id, so the id is read back from the box that
                ' Search filled.
                idbl_Ctrl_Ids = CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))
            ElseIf Reg_Status = 0 AndAlso Txt_Id.Enabled Then
                ' A status of 0 with an editable Txt_Id puts 0 back in the box and returns the
                ' focus there for another attempt.
                Txt_Id.Text = 0
                Txt_Id.Focus()
            End If
            ' With the Localizar text the form goes to edit when Txt_Id is above 0 and is cleared,
            ' images included, otherwise.
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Localizar.Text, True)
        End If

        ' The rule above re-enables Txt_Id, so it is disabled again while an owner criterion
        ' applies.
        If istr_Criterion_Owner.Trim.Length > 0 Then Txt_Id.Enabled = False

        ibln_control_search = True

    End Sub
#End Region

End Class
