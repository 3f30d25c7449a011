Imports System.IO
Imports Falcon_Dic.Clas_Objetos
Imports Falcon_Sup
Imports Falcon_Sup.Clas_Main

Namespace Global.Falcon_Dic

    ''' <summary>
    ''' Reads and writes the records of the registration forms. A TextBox, CheckBox, DateTimePicker
    ''' or PictureBox named Xxx_Rest is bound to the column rest of the form's table or view; a
    ''' PictureBox only to a BLOB column.
    ''' </summary>
    Public Module Mod_Query

#Region "Campos"

        ''' <summary>
        ''' The column a control is bound to by its name, or an empty string.
        ''' </summary>
        Friend Function Column_Of(ByVal Control As Control) As String

            If Not (TypeOf Control Is TextBox OrElse TypeOf Control Is CheckBox OrElse TypeOf Control Is DateTimePicker OrElse TypeOf Control Is PictureBox) Then Return String.Empty
            Return Control.Name.Substring(Control.Name.IndexOf("_") + 1).ToLower

        End Function

        ''' <summary>
        ''' The caption of a field: a check box's own text, else the text of its label (Lbl_Rest,
        ''' or Lbl_ and the sub-table's name for its id, sigla and description), else its column.
        ''' </summary>
        Friend Function Get_Label(ByVal Form As Form, ByVal Control As Control) As String

            If TypeOf Control Is CheckBox Then Return Control.Text.Replace("&", "").TrimEnd(":"c, " "c)
            Dim lstr_Rest As String = Control.Name.Substring(Control.Name.IndexOf("_") + 1)

            For Each lstr_Name As String In {"Lbl_" & lstr_Rest, "Lbl_" & lstr_Rest.Substring(lstr_Rest.IndexOf("_") + 1)}
                Dim lctrl() As Control = Form.Controls.Find(lstr_Name, True)
                If lctrl.Length > 0 Then Return lctrl(0).Text.Replace("&", "").TrimEnd(":"c, " "c)
            Next

            Return Column_Of(Control)

        End Function

        ''' <summary>
        ''' The form's controls bound to the columns of the table or view.
        ''' </summary>
        Public Function Get_Fields_Control(ByVal Form As Form, ByVal Table_Or_View As String, Optional ByVal Aux_Number As Double = 0, Optional ByVal Aux_Text As String = "", Optional ByVal Aux_Flag As Boolean = False) As Control()

            Dim ldic_Types As Dictionary(Of String, String) = Get_Columns(Table_Or_View).Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r("COLUMN_NAME")).ToLower, Function(r) CStr(r("DATA_TYPE")).ToLower)

            Return All_Controls(Form).Where(Function(c) ldic_Types.ContainsKey(Column_Of(c)) AndAlso (Not TypeOf c Is PictureBox OrElse ldic_Types(Column_Of(c)).Contains("blob"))).ToArray

        End Function

        ''' <summary>
        ''' Each DECIMAL column's box gets a format with the column's scale in its Tag, is aligned
        ''' right and formatted.
        ''' </summary>
        Public Sub Set_Format_Field_Decimal(ByVal Form As Form, ByVal Table As String)

            For Each lrow As DataRow In Get_Columns(Table).Select("DATA_TYPE = 'decimal'")
                For Each lctrl As Control In Form.Controls.Find("Txt_" & CStr(lrow("COLUMN_NAME")), True)
                    lctrl.Tag = "#,##0." & New String("0"c, CInt(lrow("NUMERIC_SCALE")))
                    CType(lctrl, TextBox).TextAlign = HorizontalAlignment.Right
                    Format_Number_Tag(CType(lctrl, TextBox))
                Next
            Next

        End Sub

        Private Function To_Image(ByVal Value As Object) As Image

            If Value Is Nothing OrElse IsDBNull(Value) Then Return Nothing
            Using lstm As New MemoryStream(CType(Value, Byte()))
                Return New Bitmap(Image.FromStream(lstm))
            End Using

        End Function

        Private Function To_Bytes(ByVal Image As Image) As Object

            If Image Is Nothing Then Return DBNull.Value
            Using lstm As New MemoryStream, lbmp As New Bitmap(Image)
                lbmp.Save(lstm, Imaging.ImageFormat.Png)
                Return lstm.ToArray
            End Using

        End Function

        'Preenche os controles com os valores do registro
        Private Sub Fill_Fields(ByVal Controls() As Control, ByVal Row As DataRow)

            For Each lctrl As Control In Controls
                Dim lstr_Column As String = Column_Of(lctrl)
                If Not Row.Table.Columns.Contains(lstr_Column) Then Continue For
                Dim lobj_Value As Object = Row(lstr_Column)

                If TypeOf lctrl Is CheckBox Then
                    CType(lctrl, CheckBox).Checked = Not IsDBNull(lobj_Value) AndAlso CBool(lobj_Value)
                ElseIf TypeOf lctrl Is DateTimePicker Then
                    CType(lctrl, DateTimePicker).Value = If(IsDBNull(lobj_Value), Date.Today, CDate(lobj_Value))
                ElseIf TypeOf lctrl Is PictureBox Then
                    CType(lctrl, PictureBox).Image = To_Image(lobj_Value)
                ElseIf IsDBNull(lobj_Value) Then
                    lctrl.Text = If(lctrl.Name.StartsWith(CO_TextBox_Id), "0", String.Empty)
                ElseIf TypeOf lobj_Value Is Date Then
                    lctrl.Text = CDate(lobj_Value).ToShortDateString
                ElseIf lctrl.Tag IsNot Nothing AndAlso CStr(lctrl.Tag).Length > 0 Then
                    lctrl.Text = CDbl(lobj_Value).ToString(CStr(lctrl.Tag))
                Else
                    lctrl.Text = CStr(lobj_Value)
                End If
            Next

        End Sub

        ''' <summary>
        ''' The value a control writes into its column: numbers as the user sees them read with
        ''' CDbl, an empty box or a sub-table id at 0 as NULL.
        ''' </summary>
        Private Function Field_Value(ByVal Control As Control, ByVal Column As DataRow) As Object

            If TypeOf Control Is CheckBox Then Return If(CType(Control, CheckBox).Checked, 1, 0)
            If TypeOf Control Is DateTimePicker Then Return CType(Control, DateTimePicker).Value.Date

            Dim lstr_Text As String = Control.Text.Trim
            If lstr_Text.Length = 0 Then Return DBNull.Value

            Select Case CStr(Column("DATA_TYPE")).ToLower
                Case "tinyint", "smallint", "mediumint", "int", "bigint", "decimal", "double", "float"
                    If Not IsNumeric(lstr_Text) Then Return DBNull.Value
                    If CStr(Column("COLUMN_NAME")).StartsWith("id_") AndAlso CDbl(lstr_Text) = 0 Then Return DBNull.Value
                    Return CDbl(lstr_Text)
                Case "date", "datetime", "timestamp"
                    Return If(IsDate(lstr_Text), CObj(CDate(lstr_Text)), DBNull.Value)
                Case Else
                    Return lstr_Text
            End Select

        End Function

#End Region

#Region "Registros"

        ''' <summary>
        ''' The WHERE and ORDER of a navigation: "" the active record with that id, Broad that id
        ''' whatever its ativo, First/Last the lowest/highest active id, Next/Previous the nearest
        ''' active id above/below it; the criterion always applies. @p0 is the id.
        ''' </summary>
        Private Function Navigate_Where(ByVal Navigate_Type As String, ByVal Criterion As String) As String

            Dim lstr_Where As String = "`ativo` = 1 AND `id` = @p0"
            Dim lstr_Order As String = "ASC"

            Select Case Navigate_Type
                Case CO_Navigate_Broad
                    lstr_Where = "`id` = @p0"
                Case CO_Navigate_First
                    lstr_Where = "`ativo` = 1"
                Case CO_Navigate_Last
                    lstr_Where = "`ativo` = 1"
                    lstr_Order = "DESC"
                Case CO_Navigate_Next
                    lstr_Where = "`ativo` = 1 AND `id` > @p0"
                Case CO_Navigate_Previous
                    lstr_Where = "`ativo` = 1 AND `id` < @p0"
                    lstr_Order = "DESC"
            End Select

            If Criterion.Trim.Length > 0 Then lstr_Where &= " AND (" & Criterion & ")"

            Return " WHERE " & lstr_Where & " ORDER BY `id` " & lstr_Order & " LIMIT 1"

        End Function

        ''' <summary>
        ''' Writes the status strip labels from the record's audit trail (Id 0: no record).
        ''' </summary>
        Friend Sub Show_Status(ByVal Form As Form, ByVal Id As Double)

            Dim ltbl As DataTable = If(Id <= 0, New DataTable, Get_Table("SELECT acao, usuario, dt_acao FROM auditoria WHERE tabela = @p0 AND id_registro = @p1 ORDER BY dt_acao, id", Normalize_Table_Name(Form.Name), Id))
            Dim lrow_First As DataRow = ltbl.Rows.Cast(Of DataRow).FirstOrDefault
            Dim lrow_Last As DataRow = ltbl.Rows.Cast(Of DataRow).LastOrDefault

            For Each lsts As StatusStrip In All_Controls(Form).OfType(Of StatusStrip)
                For Each litem As ToolStripItem In lsts.Items
                    If litem.Name.EndsWith("_Tssl_Data_Cadastro") Then
                        litem.Text = "Cadastrado em:" & If(lrow_First Is Nothing, "__/__/____", " " & CDate(lrow_First("dt_acao")).ToString("dd/MM/yyyy"))
                    ElseIf litem.Name.EndsWith("_Tssl_Ultima_Movimentacao") Then
                        litem.Text = "Última Movimentação:" & If(lrow_Last Is Nothing, "", " " & CStr(lrow_Last("acao")))
                    ElseIf litem.Name.EndsWith("_Tssl_Usuario_Data") Then
                        litem.Text = If(lrow_Last Is Nothing, "", CStr(lrow_Last("usuario")) & " - " & CDate(lrow_Last("dt_acao")).ToString("dd/MM/yyyy HH:mm"))
                    End If
                Next
            Next

        End Sub

        ''' <summary>
        ''' Loads one record into the controls (Controls Nothing: the form's bound controls) and
        ''' returns 1; not found: clears them and returns 0; a database error: message and -1.
        ''' </summary>
        Public Function Search(ByVal Form As Form, ByVal Controls() As Control, ByVal Table_Or_View As String, ByVal Id As Double, ByVal Criterion As String, ByVal Navigate_Type As String, Optional ByVal Aux_Text As String = "", Optional ByVal Aux_Flag As Boolean = False) As Integer

            Try
                Dim lstr_Table As String = Table_Or_View.Replace("`", "")
                If Controls Is Nothing Then Controls = Get_Fields_Control(Form, lstr_Table)

                ' A typed id ("") loads its record whatever its ativo, as Broad does.
                Dim ltbl As DataTable = Get_Table("SELECT * FROM `" & lstr_Table & "`" & Navigate_Where(If(Navigate_Type = "", CO_Navigate_Broad, Navigate_Type), Criterion), Id)

                If ltbl.Rows.Count = 0 Then
                    Clear_Fields(Controls, True)
                    Show_Status(Form, 0)
                    Return 0
                End If

                Fill_Fields(Controls, ltbl.Rows(0))
                Show_Status(Form, CDbl(ltbl.Rows(0)("id")))
                Return 1

            Catch ex As Exception
                Show_Error(ex)
                Return -1
            End Try

        End Function

        ''' <summary>
        ''' Saves the form's record: Id 0 inserts and writes the new id into Txt_Id, Id above 0
        ''' updates. Returns 1 when saved, 0 when a required field is empty, 2 when the record is
        ''' deactivated (nothing is written) and -1 on a database error. The pictures handed in
        ''' are written into the BLOB columns of the same position in Image_Names.
        ''' </summary>
        Public Function Save(ByVal Form As Form, ByVal Table As String, ByVal Id As Double, Optional ByVal Aux_Flag As Boolean = False, Optional ByVal Aux_Object As Object = Nothing,
                             Optional ByVal Image_Names() As String = Nothing, Optional ByVal Images() As PictureBox = Nothing, Optional ByVal Aux_Object_2 As Object = Nothing,
                             Optional ByVal Aux_Text As String = "", Optional ByVal Aux_Text_2 As String = "", Optional ByVal Aux_Flag_2 As Boolean = False) As Integer

            Dim lstr_Table As String = Table.Replace("`", "")
            Dim lstr_Names As New List(Of String)
            Dim lobj_Values As New List(Of Object)

            Try
                Dim ldic_Columns As Dictionary(Of String, DataRow) = Get_Columns(lstr_Table).Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r("COLUMN_NAME")).ToLower)

                ' Pictures are written only when handed in.
                For Each lctrl As Control In All_Controls(Form).Where(Function(c) Not TypeOf c Is PictureBox AndAlso ldic_Columns.ContainsKey(Column_Of(c)))
                    Dim lrow_Column As DataRow = ldic_Columns(Column_Of(lctrl))
                    ' The id is the key, and an update never touches ativo: only Exclude and
                    ' Save_Reactivate change it.
                    If Column_Of(lctrl) = "id" OrElse (Id > 0 AndAlso Column_Of(lctrl) = "ativo") Then Continue For

                    Dim lobj_Value As Object = Field_Value(lctrl, lrow_Column)
                    If IsDBNull(lobj_Value) AndAlso CStr(lrow_Column("IS_NULLABLE")) = "NO" Then
                        If Not IsDBNull(lrow_Column("COLUMN_DEFAULT")) Then Continue For
                        MessageBox.Show("O campo " & Get_Label(Form, lctrl) & " deve ser preenchido.", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        lctrl.Focus()
                        Return 0
                    End If

                    lstr_Names.Add(Column_Of(lctrl))
                    lobj_Values.Add(lobj_Value)
                Next

                If Image_Names IsNot Nothing Then
                    For i As Integer = 0 To Image_Names.Length - 1
                        lstr_Names.Add(Image_Names(i))
                        lobj_Values.Add(To_Bytes(Images(i).Image))
                    Next
                End If

                If Id > 0 Then
                    Dim lobj_Active As Object = Execute("SELECT `ativo` FROM `" & lstr_Table & "` WHERE `id` = @p0", Id)
                    If lobj_Active IsNot Nothing AndAlso Not CBool(lobj_Active) Then Return 2

                    lobj_Values.Add(Id)
                    Execute("UPDATE `" & lstr_Table & "` SET " & String.Join(", ", lstr_Names.Select(Function(n, i) "`" & n & "` = @p" & i)) & " WHERE `id` = @p" & lstr_Names.Count, lobj_Values.ToArray)
                    Audit(lstr_Table, Id, "Alteração")
                Else
                    Id = CDbl(Execute("INSERT INTO `" & lstr_Table & "` (" & String.Join(", ", lstr_Names.Select(Function(n) "`" & n & "`")) & ") VALUES (" &
                                      String.Join(", ", lstr_Names.Select(Function(n, i) "@p" & i)) & "); SELECT LAST_INSERT_ID()", lobj_Values.ToArray))
                    Audit(lstr_Table, Id, "Inclusão")
                    Form.Controls.Find("Txt_Id", True)(0).Text = CStr(Id)
                End If

                Show_Status(Form, Id)
                Return 1

            Catch ex As Exception
                Show_Error(ex)
                Return -1
            End Try

        End Function

        ''' <summary>
        ''' Reactivates the record in each table.
        ''' </summary>
        Public Function Save_Reactivate(ByVal Tables() As String, ByVal Id As Double, Optional ByVal Aux_Text As String = "", Optional ByVal Aux_Text_2 As String = "") As Boolean

            Try
                For Each lstr_Table As String In Tables
                    Execute("UPDATE `" & lstr_Table.Replace("`", "") & "` SET `ativo` = 1 WHERE `id` = @p0", Id)
                    Audit(lstr_Table, Id, "Reativação")
                Next
                Return True
            Catch ex As Exception
                Show_Error(ex)
                Return False
            End Try

        End Function

        ''' <summary>
        ''' After the user confirms, the record is deactivated (records are never deleted).
        ''' </summary>
        Public Function Exclude(ByVal Form As Form, ByVal Table As String, ByVal Id As Double, Optional ByVal Aux_Text As String = "", Optional ByVal Aux_Text_2 As String = "", Optional ByVal Aux_Flag As Boolean = False) As Boolean

            If Id <= 0 Then Return False

            If MessageBox.Show("Deseja excluir este registro?", Default_MessageBox_System, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False

            Try
                Execute("UPDATE `" & Table.Replace("`", "") & "` SET `ativo` = 0 WHERE `id` = @p0", Id)
                Audit(Table, Id, "Exclusão")
                Return True
            Catch ex As Exception
                Show_Error(ex)
                Return False
            End Try

        End Function

        ''' <summary>
        ''' The record becomes the only default (padrao) of its table.
        ''' </summary>
        Public Sub Set_Default_Registry(ByVal Table As String, ByVal Id As Double, Optional ByVal Aux_Text As String = "", Optional ByVal Aux_Text_2 As String = "")

            Try
                Execute("UPDATE `" & Table.Replace("`", "") & "` SET `padrao` = (`id` = @p0)", Id)
                Audit(Table, Id, "Padrão")
                MessageBox.Show("Registro definido como padrão.", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                Show_Error(ex)
            End Try

        End Sub

        ''' <summary>
        ''' A dialog listing the record's audit trail.
        ''' </summary>
        Public Sub Visualize_Audit(ByVal Form As Form, ByVal Table As String, ByVal Id As Double, Optional ByVal Aux_Text As String = "")

            Dim ltbl As DataTable
            Try
                ltbl = Get_Table("SELECT acao AS `Ação`, usuario AS `Usuário`, dt_acao AS `Data` FROM auditoria WHERE tabela = @p0 AND id_registro = @p1 ORDER BY dt_acao, id", Table.Replace("`", ""), Id)
            Catch ex As Exception
                Show_Error(ex)
                Exit Sub
            End Try

            Using lfrm As New Form With {.Name = "Frm_Auditoria", .Text = "Histórico do Registro", .StartPosition = FormStartPosition.CenterParent, .Size = New Size(520, 300), .ShowInTaskbar = False}
                lfrm.Controls.Add(New DataGridView With {.Name = "Dgv_Auditoria", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                                         .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .DataSource = ltbl})
                lfrm.ShowDialog(Form)
            End Using

        End Sub

#End Region

#Region "Imagens"

        ''' <summary>
        ''' Reads a BLOB column of record Id of the control's table (criterion applied) into the
        ''' PictureBox; no record or no picture empties it.
        ''' </summary>
        Public Sub Get_PictureBox(ByVal Id As Double, ByVal Control_Name As String, ByVal PictureBox As PictureBox, ByVal Column As String, Optional ByVal Criterion As String = "", Optional ByVal Aux_Text As String = "")

            Try
                PictureBox.Image = To_Image(Execute("SELECT `" & Column & "` FROM `" & Normalize_Table_Name(Control_Name) & "` WHERE `id` = @p0" &
                                                    If(Criterion.Trim.Length > 0, " AND (" & Criterion & ")", ""), Id))
            Catch ex As Exception
                PictureBox.Image = Nothing
            End Try

        End Sub

        ''' <summary>
        ''' Puts the named picture of the program's resources in the three boxes;
        ''' CO_PictureBox_No_Image empties them.
        ''' </summary>
        Public Sub Initialize_Image_Model_Vehicle(ByVal Pbx_1 As PictureBox, ByVal Pbx_2 As PictureBox, ByVal Pbx_3 As PictureBox, ByVal Image_Name As String, Optional ByVal Aux_Text As String = "")

            Dim limg As Image = If(Image_Name = CO_PictureBox_No_Image, Nothing, CType(Global.Falcon_Vei.My.Resources.ResourceManager.GetObject(Image_Name), Image))

            For Each lpbx As PictureBox In {Pbx_1, Pbx_2, Pbx_3}
                lpbx.Image = limg
            Next

        End Sub

#End Region

#Region "Sub-Tabelas"

        ''' <summary>
        ''' The form's Txt_Id_X, Txt_Ds_X and Txt_Sg_X present for the sub-table X of the name, in
        ''' that order: a form that rebuilds a text when a sigla changes reads the new description.
        ''' </summary>
        Public Function Get_Control_Fields_Sub_Tables(ByVal Form As Form, ByVal Name As String, Optional ByVal Aux_Flag As Boolean = False, Optional ByVal Aux_Text As String = "",
                                                      Optional ByVal Aux_Flag_2 As Boolean = False, Optional ByVal Aux_Flag_3 As Boolean = False, Optional ByVal Aux_Flag_4 As Boolean = False,
                                                      Optional ByVal Aux_Flag_5 As Boolean = False, Optional ByVal Aux_Text_2 As String = "") As Control()

            Dim lstr_Table As String = Normalize_Table_Name(Name)

            Return (From lstr_Prefix In {"Txt_Id_", "Txt_Ds_", "Txt_Sg_"}
                    From lctrl In All_Controls(Form)
                    Where TypeOf lctrl Is TextBox AndAlso lctrl.Name.StartsWith(lstr_Prefix) AndAlso Normalize_Table_Name(lctrl.Name) = lstr_Table
                    Select lctrl).ToArray

        End Function

        ''' <summary>
        ''' Fills the sub-table boxes from the record the navigation finds in the sub-table; none
        ''' found: the id is "0" and the others empty.
        ''' </summary>
        Public Sub Search_Sub_Table_Default(ByVal Id As Double, ByVal Table As String, ByVal Controls() As Control, ByVal Criterion As String, ByVal Navigate_Type As String,
                                            Optional ByVal Aux_Text As String = "", Optional ByVal Aux_Text_2 As String = "", Optional ByVal Aux_Object As Object = Nothing)

            Dim lstr_Table As String = Normalize_Table_Name(Table)

            Try
                Dim lbln_Sigla As Boolean = Get_Columns(lstr_Table).Select("COLUMN_NAME = 'sigla'").Length > 0
                Dim ltbl As DataTable = Get_Table("SELECT `id`, " & If(lbln_Sigla, "`sigla`", "''") & " AS `sigla`, `descricao` FROM `" & lstr_Table & "`" & Navigate_Where(Navigate_Type, Criterion), Id)
                Dim lrow As DataRow = ltbl.Rows.Cast(Of DataRow).FirstOrDefault

                For Each lctrl As Control In Controls
                    If lctrl.Name.StartsWith("Txt_Id_") Then
                        lctrl.Text = If(lrow Is Nothing, "0", CStr(lrow("id")))
                    ElseIf lctrl.Name.StartsWith("Txt_Sg_") Then
                        lctrl.Text = If(lrow Is Nothing, String.Empty, CStr(lrow("sigla")))
                    ElseIf lctrl.Name.StartsWith("Txt_Ds_") Then
                        lctrl.Text = If(lrow Is Nothing, String.Empty, CStr(lrow("descricao")))
                    End If
                Next
            Catch ex As Exception
                Show_Error(ex)
            End Try

        End Sub

        ''' <summary>
        ''' Fills the sub-table boxes from the active record with the id typed in the box.
        ''' </summary>
        Public Sub Search_Sub_Table_LostFocus(ByVal Form As Form, ByVal TextBox As TextBox, ByVal Controls() As Control, ByVal Criterion As String, Optional ByVal Aux_Text As String = "")

            Search_Sub_Table_Default(CDbl(IIf(IsNumeric(TextBox.Text), TextBox.Text, 0)), TextBox.Name, Controls, Criterion, String.Empty)

        End Sub

        ''' <summary>
        ''' Moves the sub-table boxes from their current id to the first (Btn_Reg_Pri_), previous
        ''' (Btn_Reg_Ant_), next (Btn_Reg_Prox_) or last (Btn_Reg_Ult_) record.
        ''' </summary>
        Public Sub Navigate_Sub_Tables(ByVal Button As Control, ByVal Controls() As Control, ByVal Criterion As String, Optional ByVal Aux_Text As String = "", Optional ByVal Aux_Object As Object = Nothing)

            Dim lstr_Navigate As String = CO_Navigate_Last
            If Button.Name.StartsWith("Btn_Reg_Pri_") Then
                lstr_Navigate = CO_Navigate_First
            ElseIf Button.Name.StartsWith("Btn_Reg_Ant_") Then
                lstr_Navigate = CO_Navigate_Previous
            ElseIf Button.Name.StartsWith("Btn_Reg_Prox_") Then
                lstr_Navigate = CO_Navigate_Next
            End If

            Dim ltxt_Id As Control = Controls.FirstOrDefault(Function(c) c.Name.StartsWith("Txt_Id_"))
            Search_Sub_Table_Default(If(ltxt_Id IsNot Nothing AndAlso IsNumeric(ltxt_Id.Text), CDbl(ltxt_Id.Text), 0), Button.Name, Controls, Criterion, lstr_Navigate)

        End Sub

        ''' <summary>
        ''' Fills the sub-table boxes with the active default record of the sub-table, if any.
        ''' </summary>
        Public Sub Fill_Fields_Value_Default(ByVal Txt_Id As TextBox, ByVal Controls() As Control, Optional ByVal Aux_Object As Object = Nothing, Optional ByVal Aux_Text As String = "")

            Try
                Dim lobj_Id As Object = Execute("SELECT `id` FROM `" & Normalize_Table_Name(Txt_Id.Name) & "` WHERE `ativo` = 1 AND `padrao` = 1 ORDER BY `id` LIMIT 1")
                If lobj_Id IsNot Nothing Then Search_Sub_Table_Default(CDbl(lobj_Id), Txt_Id.Name, Controls, String.Empty, CO_Navigate_Broad)
            Catch ex As Exception
                Show_Error(ex)
            End Try

        End Sub

        ''' <summary>
        ''' Opens the registration form of the button's sub-table (Btn_Cadastro_X opens
        ''' Frm_Cadastro_X of the calling form's program) on the id, owned by the form, as a dialog.
        ''' When it closes on a record, the row is filled again from it through the form's
        ''' Localizar_Sub_Tabelas.
        ''' </summary>
        Public Sub Call_Form(ByVal Form As Form, ByVal Button As Control, ByVal Id As Double, ByVal Criterion As String, Optional ByVal Aux_Text As String = "", Optional ByVal Aux_Text_2 As String = "")

            Dim lstr_Form As String = Button.Name.Replace(CO_Button_Registration, "Frm_Cadastro")
            Dim ltyp As Type = Form.GetType.Assembly.GetTypes.FirstOrDefault(Function(t) t.Name = lstr_Form)

            If ltyp Is Nothing Then
                MessageBox.Show("Cadastro não encontrado: " & lstr_Form, Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim ldbl_Id As Double = 0
            Using lfrm As Form = CType(Activator.CreateInstance(ltyp, New Object() {String.Empty, Id, Criterion}), Form)
                lfrm.Owner = Form
                ' The form disposes of itself once closed: its record is read while it closes.
                AddHandler lfrm.FormClosing, Sub()
                                                 Dim ltxt_Id As Control = lfrm.Controls.Find("Txt_Id", True).FirstOrDefault
                                                 ldbl_Id = If(ltxt_Id IsNot Nothing AndAlso IsNumeric(ltxt_Id.Text), CDbl(ltxt_Id.Text), 0)
                                             End Sub
                lfrm.ShowDialog()
            End Using

            If ldbl_Id > 0 Then CallByName(Form, "Localizar_Sub_Tabelas", CallType.Method, ldbl_Id, "`" & Normalize_Table_Name(Button.Name) & "`")

        End Sub

#End Region

    End Module

End Namespace
