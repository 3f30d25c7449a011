Namespace Global.Falcon_Sup

    ''' <summary>
    ''' Naming and toolbar rules shared by the registration forms.
    ''' </summary>
    Public Module Mod_Head

        'Prefixos de nomes de controles retirados para se chegar ao nome da tabela
        Private ReadOnly istr_Prefixes() As String = {"Frm_Cadastro_", "Frm_Lista_", "Txt_Id_", "Txt_Sg_", "Txt_Ds_", "Btn_Reg_Pri_", "Btn_Reg_Ant_",
                                                      "Btn_Reg_Prox_", "Btn_Reg_Ult_", "Btn_Localiza_", "Btn_Cadastro_"}

        ''' <summary>
        ''' The table of a form or of a sub-table control: one leading prefix is dropped, then the
        ''' backticks, and the rest is lowercased. Btn_Reg_Ult_Tipo_Modelo_Veiculo gives
        ''' tipo_modelo_veiculo.
        ''' </summary>
        Public Function Normalize_Table_Name(ByVal Name As String) As String

            For Each lstr_Prefix As String In istr_Prefixes
                If Name.StartsWith(lstr_Prefix, StringComparison.OrdinalIgnoreCase) Then
                    Name = Name.Substring(lstr_Prefix.Length)
                    Exit For
                End If
            Next

            Return Name.Replace("`", "").ToLower

        End Function

        'Centraliza o formulário sobre o seu dono
        Public Sub Center_Form_By_Owner(ByVal Form As Form, ByVal Owner As Form)

            Form.StartPosition = FormStartPosition.Manual
            Form.Left = Owner.Left + (Owner.Width - Form.Width) \ 2
            Form.Top = Owner.Top + (Owner.Height - Form.Height) \ 2

        End Sub

        ''' <summary>
        ''' The toolbar policy. Button_Text says what happened: Novo's "&amp;Novo" starts an insert,
        ''' its "&amp;Cancelar" and Excluir go back to the initial state, Salvar and Localizar go to
        ''' edit when a record is loaded (Txt_Id above 0) and to the initial state otherwise.
        ''' </summary>
        Public Sub Rule_Button_Registration_Default(ByVal Form As Form, ByVal ToolStrip As ToolStrip, ByVal Button_Text As String, Optional ByVal Clear_Images As Boolean = False)

            Dim ltxt_Id As Control = Form.Controls.Find("Txt_Id", True).FirstOrDefault
            Dim ldbl_Id As Double = If(ltxt_Id IsNot Nothing AndAlso IsNumeric(ltxt_Id.Text), CDbl(ltxt_Id.Text), 0)
            Dim lstr_Action As String = Button_Text.Replace("&", "").ToLower
            Dim lbln_Insert As Boolean = (lstr_Action = "novo")
            Dim lbln_Edit As Boolean = (lstr_Action = "salvar" OrElse lstr_Action = "localizar") AndAlso ldbl_Id > 0

            'Estados inicial e de inclusão começam com os campos limpos e sem registro na barra de situação
            If Not lbln_Edit Then
                Clear_Fields(All_Controls(Form), Clear_Images)
                Falcon_Dic.Mod_Query.Show_Status(Form, 0)
            End If

            For Each litem As ToolStripItem In ToolStrip.Items
                Select Case litem.Name.Substring(litem.Name.LastIndexOf("_") + 1)
                    Case "Novo"
                        litem.Text = If(lbln_Insert, "&Cancelar", "&Novo")
                        litem.Enabled = True
                    Case "Salvar"
                        litem.Enabled = lbln_Insert OrElse lbln_Edit
                    Case "Excluir", "Padrao"
                        litem.Enabled = lbln_Edit
                    Case "Localizar", "Imprimir", "Primeiro", "Anterior", "Proximo", "Ultimo", "Fechar"
                        litem.Enabled = Not lbln_Insert
                End Select
            Next

            If ltxt_Id IsNot Nothing Then ltxt_Id.Enabled = Not lbln_Insert

        End Sub

        ''' <summary>
        ''' A form opened by its owner with a criterion stays on that record: searching and
        ''' navigating are turned off.
        ''' </summary>
        Public Sub Rule_Inicialize_Tools_Bars_Criterion_Onwer(ByVal ToolStrip As ToolStrip, ByVal Criterion As String)

            If Criterion.Trim.Length = 0 Then Exit Sub

            For Each litem As ToolStripItem In ToolStrip.Items
                Select Case litem.Name.Substring(litem.Name.LastIndexOf("_") + 1)
                    Case "Localizar", "Primeiro", "Anterior", "Proximo", "Ultimo"
                        litem.Enabled = False
                End Select
            Next

        End Sub

        ''' <summary>
        ''' Every control of the parent, through nested containers.
        ''' </summary>
        Friend Iterator Function All_Controls(ByVal Parent As Control) As IEnumerable(Of Control)

            For Each lctrl As Control In Parent.Controls
                Yield lctrl
                For Each lctrl_Child As Control In All_Controls(lctrl)
                    Yield lctrl_Child
                Next
            Next

        End Function

        ''' <summary>
        ''' Empties data boxes: ids to "0", other text empty, Chk_Ativo checked, other check boxes
        ''' unchecked, dates today, and pictures only when Clear_Images.
        ''' </summary>
        Friend Sub Clear_Fields(ByVal Controls As IEnumerable(Of Control), ByVal Clear_Images As Boolean)

            For Each lctrl As Control In Controls.ToArray
                If TypeOf lctrl Is TextBox Then
                    lctrl.Text = If(lctrl.Name.StartsWith("Txt_Id"), "0", String.Empty)
                ElseIf TypeOf lctrl Is CheckBox Then
                    CType(lctrl, CheckBox).Checked = (lctrl.Name = "Chk_Ativo")
                ElseIf TypeOf lctrl Is DateTimePicker Then
                    CType(lctrl, DateTimePicker).Value = Date.Today
                ElseIf TypeOf lctrl Is PictureBox AndAlso Clear_Images Then
                    CType(lctrl, PictureBox).Image = Nothing
                End If
            Next

        End Sub

    End Module

End Namespace
