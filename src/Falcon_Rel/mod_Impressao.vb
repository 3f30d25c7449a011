Imports System.Drawing.Printing
Imports Falcon_Dic
Imports Falcon_Sup.Clas_Main

Namespace Global.Falcon_Rel

    ''' <summary>
    ''' Reports of the registration forms, drawn on a PrintDocument shown in a print preview.
    ''' </summary>
    Public Module mod_Impressao

        ''' <summary>
        ''' Prints the record loaded in the form: its title, then each bound field's label and
        ''' value (a sub-table's id, sigla and description on one line). Layout 1 is the only one.
        ''' </summary>
        Public Sub Print_Cadastro_Falcon_Tipo_Modelo(ByVal Form As Form, ByVal Table As String, ByVal Model As Integer)

            Dim ltxt_Id As Control = Form.Controls.Find("Txt_Id", True).FirstOrDefault
            If ltxt_Id Is Nothing OrElse Not IsNumeric(ltxt_Id.Text) OrElse CDbl(ltxt_Id.Text) <= 0 Then
                MessageBox.Show("Nenhum registro carregado para imprimir.", Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim lstr_Table As String = Table.Replace("`", "")
            Dim ldic_Lines As New Dictionary(Of String, List(Of String))

            Try
                'Campos na ordem em que aparecem no formulário
                For Each lctrl As Control In Get_Fields_Control(Form, If(Valid_Table_Exists("vw_" & lstr_Table), "vw_" & lstr_Table, lstr_Table)).OrderBy(Function(c) Form.PointToClient(c.PointToScreen(Point.Empty)).Y).ThenBy(Function(c) Form.PointToClient(c.PointToScreen(Point.Empty)).X)
                    If TypeOf lctrl Is PictureBox Then Continue For
                    Dim lstr_Label As String = Get_Label(Form, lctrl)
                    If Not ldic_Lines.ContainsKey(lstr_Label) Then ldic_Lines(lstr_Label) = New List(Of String)
                    If TypeOf lctrl Is CheckBox Then
                        ldic_Lines(lstr_Label).Add(If(CType(lctrl, CheckBox).Checked, "Sim", "Não"))
                    ElseIf TypeOf lctrl Is DateTimePicker Then
                        ldic_Lines(lstr_Label).Add(CType(lctrl, DateTimePicker).Value.ToString("dd/MM/yyyy"))
                    Else
                        ldic_Lines(lstr_Label).Add(lctrl.Text)
                    End If
                Next
            Catch ex As Exception
                Show_Error(ex)
                Exit Sub
            End Try

            Print_Lines(Form, ldic_Lines.Select(Function(l) l.Key & ": " & String.Join(" - ", l.Value)).ToList)

        End Sub

        ''' <summary>
        ''' Prints the table's records (id, sigla, description, active) by id.
        ''' </summary>
        Public Sub Imprimir_Listagem_Cadastros(ByVal Form As Form, ByVal Integracao As Integracao, ByVal Table As String, ByVal Criterion As String, ByVal Only_Active As Boolean)

            Dim ltbl As DataTable
            Try
                ltbl = Get_Table("SELECT `id`, `sigla`, `descricao`, `ativo` FROM `" & Table.Replace("`", "") & "` WHERE 1 = 1" & If(Only_Active, " AND `ativo` = 1", "") &
                                 If(Criterion.Trim.Length > 0, " AND (" & Criterion & ")", "") & " ORDER BY `id`")
            Catch ex As Exception
                Show_Error(ex)
                Exit Sub
            End Try

            Dim lstr_Lines As New List(Of String) From {"Código".PadRight(10) & "Sigla".PadRight(22) & "Descrição".PadRight(50) & "Ativo"}
            For Each lrow As DataRow In ltbl.Rows
                lstr_Lines.Add(CStr(lrow("id")).PadRight(10) & CStr(lrow("sigla")).PadRight(22) & Strings.Left(CStr(lrow("descricao")), 48).PadRight(50) & If(CBool(lrow("ativo")), "Sim", "Não"))
            Next

            Print_Lines(Form, lstr_Lines)

        End Sub

        ''' <summary>
        ''' Shows the form's title and the lines, page after page, in a print preview.
        ''' </summary>
        Private Sub Print_Lines(ByVal Form As Form, ByVal Lines As List(Of String))

            Dim lint_Line As Integer = 0
            Dim lsng_Scale As Single = 1

            Using ldoc As New PrintDocument With {.DocumentName = Form.Text},
                  lfnt As New Font(FontFamily.GenericMonospace, 9),
                  lfnt_Title As New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold),
                  ldlg As New Preview_Dialog With {.Name = "Ppd_Impressao", .Document = ldoc}

                AddHandler ldoc.BeginPrint, Sub() lint_Line = 0
                ' The page is laid out in hundredths of an inch, line heights too, so that the preview and
                ' the printer break the pages alike; lsng_Scale turns them into the printer's units.
                AddHandler ldoc.PrintPage, Sub(s, e)
                                               e.Graphics.ResetTransform()
                                               e.Graphics.ScaleTransform(lsng_Scale, lsng_Scale)
                                               Dim lsng_Line As Single = lfnt.GetHeight(100)
                                               Dim lsng_Y As Single = e.MarginBounds.Top
                                               e.Graphics.DrawString(Form.Text, lfnt_Title, Brushes.Black, e.MarginBounds.Left, lsng_Y)
                                               lsng_Y += lfnt_Title.GetHeight(100) * 2
                                               While lint_Line < Lines.Count AndAlso lsng_Y + lsng_Line <= e.MarginBounds.Bottom
                                                   e.Graphics.DrawString(Lines(lint_Line), lfnt, Brushes.Black, e.MarginBounds.Left, lsng_Y)
                                                   lsng_Y += lsng_Line
                                                   lint_Line += 1
                                               End While
                                               e.HasMorePages = lint_Line < Lines.Count
                                           End Sub

                ' Mono's preview has its print button first on a ToolBar, made on loading, and leaves it
                ' without an action; its preview also keeps the document on its own print controller.
                ' Its printer graphics draws page units as points: lsng_Scale turns hundredths of an
                ' inch into points while it prints.
                AddHandler ldlg.Load, Sub()
                                          For Each ltbr As ToolBar In ldlg.Controls.OfType(Of ToolBar)
                                              AddHandler ltbr.ButtonClick, Sub(s, e)
                                                                               If e.Button IsNot ltbr.Buttons(0) Then Exit Sub
                                                                               ldoc.PrintController = New StandardPrintController
                                                                               lsng_Scale = 0.72
                                                                               ldoc.Print()
                                                                               lsng_Scale = 1
                                                                           End Sub
                                          Next
                                      End Sub

                ldlg.ShowDialog(Form)
            End Using

        End Sub

        ''' <summary>
        ''' The print preview, which closes by its dialog result. Mono's form ignores a close while
        ''' another modal form is the active one, and with no window manager to move the focus to the
        ''' preview, the active form stays the registration form that opened it as a dialog.
        ''' </summary>
        Private Class Preview_Dialog
            Inherits PrintPreviewDialog

            Protected Overrides Sub WndProc(ByRef m As Message)
                Const WM_CLOSE As Integer = &H10
                If m.Msg = WM_CLOSE Then DialogResult = DialogResult.Cancel Else MyBase.WndProc(m)
            End Sub

        End Class

    End Module

End Namespace
