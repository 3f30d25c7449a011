Imports Falcon_Sup

Namespace Global.Falcon_Dic

    ''' <summary>
    ''' The search dialog: a list of the active records, filtered as the user types; the record
    ''' chosen goes back to the form by the name of one of its methods.
    ''' </summary>
    Public Class Clas_Pesquisa

        ''' <summary>
        ''' Searches the form's table (its view when there is one) and calls the form's Method
        ''' with the id chosen.
        ''' </summary>
        Public Shared Sub Search_Table_Dinamic(ByVal Form As Form, ByVal Method As String, ByVal Table As String, ByVal Criterion As String, Optional ByVal Aux_Text As String = "",
                                               Optional ByVal Aux_Object As Object = Nothing, Optional ByVal Aux_Text_2 As String = "", Optional ByVal Aux_Number As Double = 0,
                                               Optional ByVal Aux_Flag As Boolean = False, Optional ByVal Aux_Flag_2 As Boolean = False, Optional ByVal Aux_Flag_3 As Boolean = False,
                                               Optional ByVal Aux_Text_3 As String = "")

            ' Backticks are stripped so the view name can be built from the table name; for
            ' example "`marca`" is searched as vw_marca when that view exists, else as marca.
            Dim lstr_Table As String = Table.Replace("`", "")
            Dim ldbl_Id As Double = Choose_Record(Form, If(Valid_Table_Exists("vw_" & lstr_Table), "vw_" & lstr_Table, lstr_Table), Criterion)

            ' A result of 0 means the dialog was cancelled or the query failed, so the form's
            ' method is not called; Method is late-bound by name and receives only the id.
            If ldbl_Id > 0 Then CallByName(Form, Method, CallType.Method, ldbl_Id)

        End Sub

        ''' <summary>
        ''' Searches the sub-table of the button (Btn_Localiza_X) and calls the form's
        ''' Localizar_Sub_Tabelas with the id chosen.
        ''' </summary>
        Public Shared Sub Search_Sub_Table_Click(ByVal Form As Form, ByVal Button As Control, ByVal Criterion As String, Optional ByVal Aux_Text As String = "",
                                                 Optional ByVal Aux_Text_2 As String = "", Optional ByVal Aux_Flag As Boolean = False)

            Dim lstr_Table As String = Normalize_Table_Name(Button.Name)
            Dim ldbl_Id As Double = Choose_Record(Form, lstr_Table, Criterion)

            ' The table goes back wrapped in backticks, next to the id chosen.
            If ldbl_Id > 0 Then CallByName(Form, "Localizar_Sub_Tabelas", CallType.Method, ldbl_Id, "`" & lstr_Table & "`")

        End Sub

        ''' <summary>
        ''' Shows the dialog over the active records of the source and returns the id chosen, or 0.
        ''' </summary>
        Private Shared Function Choose_Record(ByVal Form As Form, ByVal Source As String, ByVal Criterion As String) As Double

            Dim ltbl As DataTable
            Dim ldbl_Id As Double = 0

            Try
                ' When the source has no sigla column, an empty literal still yields a Sigla
                ' column, so the grid and the RowFilter built by Filter_Of always find Código,
                ' Sigla and Descrição.
                Dim lbln_Sigla As Boolean = Get_Columns(Source).Select("COLUMN_NAME = 'sigla'").Length > 0
                ' The criterion is wrapped in parentheses so an OR inside it cannot bypass the
                ' `ativo` = 1 condition.
                ltbl = Get_Table("SELECT `id` AS `Código`, " & If(lbln_Sigla, "`sigla`", "''") & " AS `Sigla`, `descricao` AS `Descrição` FROM `" & Source & "` WHERE `ativo` = 1" &
                                 If(Criterion.Trim.Length > 0, " AND (" & Criterion & ")", "") & " ORDER BY `descricao`")
            Catch ex As Exception
                Show_Error(ex)
                ' Returning 0 here makes both callers skip their CallByName.
                Return 0
            End Try

            ' KeyPreview lets the form's KeyDown see Enter and Escape while the filter box has
            ' focus; the Using disposes the dialog and its controls after ShowDialog returns.
            Using lfrm As New Form With {.Name = "Frm_Pesquisa", .Text = "Pesquisa", .StartPosition = FormStartPosition.CenterParent, .Size = New Size(560, 400),
                                         .ShowInTaskbar = False, .MinimizeBox = False, .MaximizeBox = False, .KeyPreview = True},
                  ltxt_Filtro As New TextBox With {.Name = "Txt_Filtro", .Dock = DockStyle.Top},
                  ldgv As New DataGridView With {.Name = "Dgv_Registros", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .MultiSelect = False,
                                                 .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersVisible = False,
                                                 .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .DataSource = ltbl.DefaultView},
                  lbtn As New Button With {.Name = "Btn_Selecionar", .Text = "&Selecionar", .Dock = DockStyle.Bottom}

                ' The lambda writes the captured ldbl_Id; cell 0 is the Código column, and setting
                ' DialogResult closes the modal dialog.
                Dim Choose As Action = Sub()
                                           ' A filter that leaves no rows leaves CurrentRow empty,
                                           ' so Enter or the button then does nothing.
                                           If ldgv.CurrentRow Is Nothing Then Exit Sub
                                           ldbl_Id = CDbl(ldgv.CurrentRow.Cells(0).Value)
                                           lfrm.DialogResult = DialogResult.OK
                                       End Sub

                'Filtra a lista conforme o texto digitado
                AddHandler ltxt_Filtro.TextChanged, Sub() ltbl.DefaultView.RowFilter = Filter_Of(ltxt_Filtro.Text)
                ' A RowIndex of -1 is a double-click on the column header, which must not select a
                ' record.
                AddHandler ldgv.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then Choose()
                AddHandler lbtn.Click, Sub() Choose()
                AddHandler lfrm.KeyDown, Sub(s, e)
                                             If e.KeyCode = Keys.Enter Then
                                                 ' Suppressing the key press keeps Enter from also
                                                 ' reaching the focused filter box.
                                                 e.SuppressKeyPress = True
                                                 Choose()
                                             ElseIf e.KeyCode = Keys.Escape Then
                                                 ' Closing without a DialogResult of OK leaves
                                                 ' ldbl_Id at 0.
                                                 lfrm.Close()
                                             End If
                                         End Sub

                ' The Fill grid is added first so it sits at the front of the z-order and is
                ' docked last, taking only the space left between the top filter box and the
                ' bottom button.
                lfrm.Controls.AddRange({ldgv, ltxt_Filtro, lbtn})
                ' Focus starts in the filter box so typing filters the list at once.
                lfrm.ActiveControl = ltxt_Filtro
                lfrm.ShowDialog(Form)
            End Using

            Return ldbl_Id

        End Function

        'Filtro da lista: o texto em qualquer coluna
        Private Shared Function Filter_Of(ByVal Text As String) As String

            ' Wildcard and bracket characters are bracketed and quotes doubled so the text matches
            ' literally inside a RowFilter LIKE; for example "50%" becomes "50[%]" and "d'agua"
            ' becomes "d''agua".
            Dim lstr_Text As String = String.Concat(Text.Select(Function(c) If("[]*%".Contains(c), "[" & c & "]", If(c = "'"c, "''", CStr(c)))))

            ' Código is numeric, so it is converted to text before LIKE; typing "12" matches id
            ' 112 as well as any sigla or description containing 12.
            Return String.Format("Convert([Código], 'System.String') LIKE '%{0}%' OR [Sigla] LIKE '%{0}%' OR [Descrição] LIKE '%{0}%'", lstr_Text)

        End Function

    End Class

End Namespace
