Option Explicit On

Imports Falcon_Dic
Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Sup
Imports Falcon_Sup.Clas_Main

Partial Public Class Frm_Cadastro_Veiculo
    Inherits System.Windows.Forms.Form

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

        Dim Btn_Button As Button
        Dim Ctrl_Controls As Control()
        Dim Ctrl_Control As Control

        If e.KeyCode = Keys.F3 Then

            ' Stops F3 from reaching the text box as a keystroke.
            e.SuppressKeyPress = True
            ' Finds the search button by the text box's name, with CO_TextBox_Id replaced by
            ' CO_Button_Search, searching nested containers too. The button must follow this
            ' naming for F3 to work.
            Ctrl_Controls = Controls.Find(sender.Name.ToString.Replace(CO_TextBox_Id, CO_Button_Search), True)

            ' If several controls match, the last one found is the one passed on.
            For Each Ctrl_Control In Ctrl_Controls
                Dim Ctrl_Object As Button = CType(Ctrl_Control, Button)
                If TypeOf Ctrl_Object Is Button Then
                    Btn_Button = Ctrl_Object
                End If
            Next
            ' CallByName resolves the method from a string at run time, so renaming the target
            ' method is not caught when compiling.
            CallByName(Me, CO_Method_Button_Search_Sub_Tables, CallType.Method, Btn_Button, e)
        End If
    End Sub

    ''' <summary>
    ''' Control --> Field key Id
    ''' </summary>
    Private Sub Txt_Id_KeyDown(sender As Object, e As KeyEventArgs) Handles _
        Txt_Id.KeyDown

        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            ' Reuses the toolbar's Localizar click handler, so F3 on the Id field behaves exactly
            ' like the toolbar button.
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
            ' Non-numeric text becomes 0 before selection, e.g. "abc" becomes "0".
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

        If ibln_control_search Then
            ' Empty or non-numeric text counts as 0, and no logo is loaded. Rule_Mark_Model still
            ' runs, so clearing the brand disables the model controls.
            If CDbl(IIf(IsNumeric(sender.Text), sender.Text, 0)) > 0 Then
                Get_PictureBox(CDbl(sender.Text), sender.Name, Pbx_Logo_Marca, CO_PictureBox_Image_Brand_Logo)
            End If
            Rule_Mark_Model()
        End If
    End Sub

    ''' <summary>
    ''' Control --> Field Id Mark model (triggers the picturebox)
    ''' </summary>
    Private Sub Txt_Id_Tipo_Modelo_Veiculo_TextChanged(sender As Object, e As EventArgs) Handles _
        Txt_Id_Tipo_Modelo_Veiculo.TextChanged

        If ibln_control_search Then
            If CDbl(IIf(IsNumeric(sender.Text), sender.Text, 0)) > 0 Then
                ' The side image is looked up with a brand criterion, so it depends on the brand
                ' Id already being set.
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

        If ibln_control_search Then
            ' Txt_Sg_Tipo_Uso_Veiculo and Txt_Versao are also handled by
            ' Txt_Monta_Descricao_TextChanged, so a change to either rebuilds both the side text
            ' and the description.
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

        If ibln_control_search Then
            Self_Description_Vehicle()
        End If
    End Sub

    ''' <summary>
    ''' Control --> License Plate
    ''' </summary>
    Private Sub Txt_Placa_TextChanged(sender As Object, e As EventArgs) Handles Txt_Placa.TextChanged

        If ibln_control_search Then
            ' Text shorter than 7 characters leaves the label and plate image unchanged.
            If sender.Text.Length >= 7 Then
                ' Left 3 and Right 4 give the same result for raw and masked text, e.g. "ABC1234"
                ' and "ABC-1234" both display "ABC-1234".
                Lbl_Img_Placa.Text = Strings.Left(CStr(sender.Text), 3) & "-" & Strings.Right(CStr(sender.Text), 4)
                ' A plate whose last four characters are all digits, e.g. "ABC1234", gets the
                ' first plate image on grey. Otherwise, e.g. "ABC1D23", it gets the second image
                ' on white.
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
            ' Removes the mask so the user edits the raw characters. LostFocus adds the dash back.
            sender.Text = sender.Text.Replace("-", "")
            sender.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Control --> License Plate with mask
    ''' </summary>
    Private Sub Txt_Placa_LostFocus(sender As Object, e As EventArgs) Handles Txt_Placa.LostFocus

        If ibln_control_search Then
            ' One to six characters are rejected, and focus is returned to the field until a full
            ' plate is entered.
            If CBool(sender.Text.Length > 0 And sender.Text.Length < 7) Then
                MessageBox.Show("Placa inválida! Favor informar a placa do veículo corretamente.", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                sender.Focus()
            Else
                ' Keeps the first 3 and last 4 characters, so "ABC1234" becomes "ABC-1234". Any
                ' characters between them are dropped.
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
        ' Filters plate keystrokes through the shared Character_Only_Valid_KeyPress rule.
        Character_Only_Valid_KeyPress(e)
    End Sub
#End Region

#Region "Procedure --> Search By Id..."
    ''' <summary>
    ''' Procedure --> This procedure populates a description vehicle_bd_veiculos with values of brand and model and type of use.
    ''' </summary>
    Private Sub Self_Description_Vehicle()
        ' Right keeps the last 255 characters, so overlong text loses the brand at the start.
        ' Empty parts still leave their " - " separators.
        Txt_Descricao.Text = Strings.Right(CStr(Txt_Ds_Tipo_Marca_Veiculo.Text & " - " & Txt_Ds_Tipo_Modelo_Veiculo.Text & " - " & Txt_Versao.Text & " - " & Txt_Ds_Tipo_Uso_Veiculo.Text), 255)
    End Sub

    ''' <summary>
    ''' Procedure --> This procedure populates the three fields that set the license plate on the side of the vehicle_bd_veiculos
    ''' </summary>
    Private Sub Self_License_Plate()
        Txt_Img_Marca_Proprietario_Uso.Text = Txt_Sg_Tipo_Marca_Veiculo.Text & " - " & Txt_Sg_Veiculo_Proprietario.Text & " - " & Txt_Sg_Tipo_Uso_Veiculo.Text
        ' Right keeps the trailing characters, so overlong model or version text loses its
        ' beginning (16 characters, or 30 for the indicative).
        Txt_Img_Modelo.Text = Strings.Right(Txt_Sg_Tipo_Modelo_Veiculo.Text, 16)
        Txt_Img_Versao.Text = Strings.Right(Txt_Versao.Text, 16)
        Txt_Img_Indicativo.Text = Strings.Right(Txt_Indicativo.Text, 30)
    End Sub

    ''' <summary>
    ''' Procedure --> Control fields and their objects, on the basis of the results obtained in the search for records
    ''' </summary>
    Private Sub Rule_Mark_Model()

        ' The model controls are enabled only when the brand Id is a number above 0. Empty or
        ' non-numeric text counts as 0.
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

        ' Enabled only when Valid_Exist_DB_Patrimony returns True and the owner Id is exactly 1.
        ' VB's And evaluates both sides, so the validity check always runs.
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

        ' Search returns 1 when a record is loaded and 0 when none is found. At -1 only the owner
        ' check below runs.
        Dim IInt_Result As Integer = -1

        ' Mutes the field handlers while Search writes into the controls, so nothing below is
        ' recomputed by events.
        ibln_control_search = False

        ' A non-blank view name takes precedence over the table name.
        IInt_Result = Search(Me, ICtrl_Fields_Control_Search, CStr(IIf(Me.istr_View_Name.Trim.Length = 0, Me.istr_Table_Name, Me.istr_View_Name)), Id, Me.istr_Criterion_Owner, Navigate_Type)

        If IInt_Result > -1 Then

            If IInt_Result = 1 Then

                Me.idbl_Ctrl_Ids = CDbl(IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0))

                ' Method invocation
                If CDbl(IIf(IsNumeric(Txt_Id_Tipo_Marca_Veiculo.Text), Txt_Id_Tipo_Marca_Veiculo.Text, 0)) > 0 Then
                    Get_PictureBox(CDbl(Txt_Id_Tipo_Marca_Veiculo.Text), Txt_Id_Tipo_Marca_Veiculo.Name, Pbx_Logo_Marca, CO_PictureBox_Image_Brand_Logo)
                End If
                If CDbl(IIf(IsNumeric(Txt_Id_Tipo_Modelo_Veiculo.Text), Txt_Id_Tipo_Modelo_Veiculo.Text, 0)) > 0 Then
                    Get_PictureBox(CDbl(Txt_Id_Tipo_Modelo_Veiculo.Text), Txt_Id_Tipo_Modelo_Veiculo.Name, Pbx_Imagem_Lado, CO_PictureBox_Vehicle_Image_Side, CO_Criterion_Tipo_Modelo_Veiculo(Txt_Id_Tipo_Marca_Veiculo))
                End If

                Self_License_Plate()

                ' Once a record is loaded, current mileage is shown read-only.
                Txt_Km_Atual.ReadOnly = True
                Txt_Km_Atual.BackColor = SystemColors.Info
                Self_Description_Vehicle()

            ElseIf IInt_Result = 0 Then

                ' The Id is reset to 0 only when the user can edit it.
                If Txt_Id.Enabled Then
                    Txt_Id.Text = CStr(0)
                    Txt_Id.Focus()
                End If
            End If
            Rule_Button_Registration_Default(Me, Tsp_Barra_Opcoes, Tsp_Barra_Opcoes_Tsb_Localizar.Text)
        End If

        ' With an owner criterion, the Id field stays disabled after every search, whatever the
        ' result.
        If Me.istr_Criterion_Owner.Trim.Length > 0 Then
            Txt_Id.Enabled = False
        End If

        ' Turns the field handlers back on for user edits.
        ibln_control_search = True
    End Sub

    ''' <summary>
    ''' Function --> Locate records by table of sub tables by Id
    ''' </summary>
    Public Sub Localizar_Sub_Tabelas(Id As Double, Table_Name As String)

        Dim ldbl_Id As Double = Id
        Dim lstr_Table_Name As String = Table_Name
        ' Backticks are stripped only for the control lookup. The original name is still passed to
        ' Search_Sub_Table_Default.
        Dim lctrl_Control_Search As Control() = Get_Control_Fields_Sub_Tables(Me, Table_Name.Replace("`", ""), True, "", True, True, False, False, "")

        Search_Sub_Table_Default(ldbl_Id, lstr_Table_Name, lctrl_Control_Search, "", CO_Navigate_Broad, "", "", Nothing)

        ' A sub-table search can change the brand Id while the TextChanged rule may be muted, so
        ' the model controls are re-evaluated here.
        Rule_Mark_Model()
    End Sub
#End Region

End Class
