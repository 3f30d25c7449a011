<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Cadastro_Sub_Tabela
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Botão da barra de ferramentas com a imagem acima do texto
    Private Function New_Button(ByVal Name As String, ByVal Text As String, ByVal Image As System.Drawing.Image) As System.Windows.Forms.ToolStripButton
        Return New System.Windows.Forms.ToolStripButton With {.Name = "Tsp_Barra_Opcoes_Tsb_" & Name, .Text = Text, .Image = Image,
                                                               .ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None,
                                                               .TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText}
    End Function

    'Rótulo e caixa de texto de um campo
    Private Function New_Field(ByVal Name As String, ByVal Text As String, ByVal Top As Integer, ByVal Width As Integer, ByVal MaxLength As Integer) As System.Windows.Forms.TextBox
        Me.Gbx_Dados.Controls.Add(New System.Windows.Forms.Label With {.Name = "Lbl_" & Name, .Text = Text, .Location = New System.Drawing.Point(10, Top + 3), .AutoSize = True})
        Dim ltxt As New System.Windows.Forms.TextBox With {.Name = "Txt_" & Name, .Location = New System.Drawing.Point(90, Top), .Size = New System.Drawing.Size(Width, 23), .MaxLength = MaxLength}
        Me.Gbx_Dados.Controls.Add(ltxt)
        Return ltxt
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent(ByVal Sigla_Length As Integer, ByVal Logo_Marca As Boolean)
        Me.components = New System.ComponentModel.Container()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Ofd_Imagens = New System.Windows.Forms.OpenFileDialog()
        Me.Tsp_Barra_Opcoes = New System.Windows.Forms.ToolStrip With {.Name = "Tsp_Barra_Opcoes", .GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden,
                                                                         .ImageScalingSize = New System.Drawing.Size(32, 32)}
        Me.Tsp_Barra_Opcoes_Tsb_Novo = New_Button("Novo", "&Novo", My.Resources.Resources.add)
        Me.Tsp_Barra_Opcoes_Tsb_Salvar = New_Button("Salvar", "&Salvar", My.Resources.Resources.accept)
        Me.Tsp_Barra_Opcoes_Tsb_Excluir = New_Button("Excluir", "&Excluir", My.Resources.Resources.remove)
        Me.Tsp_Barra_Opcoes_Tsb_Localizar = New_Button("Localizar", "&Localizar", My.Resources.Resources.search)
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir = New_Button("Imprimir", "&Imprimir", My.Resources.Resources.Impressora32x32)
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro = New_Button("Primeiro", "P&rimeiro", My.Resources.Resources.seta_primeiro32x32)
        Me.Tsp_Barra_Opcoes_Tsb_Anterior = New_Button("Anterior", "&Anterior", My.Resources.Resources.seta_anterior32x32)
        Me.Tsp_Barra_Opcoes_Tsb_Proximo = New_Button("Proximo", "Pró&ximo", My.Resources.Resources.seta_proximo32x32)
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo = New_Button("Ultimo", "Úl&timo", My.Resources.Resources.seta_ultimo32x32)
        Me.Tsp_Barra_Opcoes_Tsb_Fechar = New_Button("Fechar", "&Fechar", My.Resources.Resources.home)
        Me.Tsp_Barra_Opcoes_Tsb_Padrao = New_Button("Padrao", "&Padrão", My.Resources.Resources.start32x32)
        For Each ltsb As System.Windows.Forms.ToolStripButton In {Me.Tsp_Barra_Opcoes_Tsb_Primeiro, Me.Tsp_Barra_Opcoes_Tsb_Anterior, Me.Tsp_Barra_Opcoes_Tsb_Proximo, Me.Tsp_Barra_Opcoes_Tsb_Ultimo}
            ltsb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Next
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcoes_Tsb_Novo, Me.Tsp_Barra_Opcoes_Tsb_Salvar, Me.Tsp_Barra_Opcoes_Tsb_Excluir,
                                           New System.Windows.Forms.ToolStripSeparator, Me.Tsp_Barra_Opcoes_Tsb_Localizar, Me.Tsp_Barra_Opcoes_Tsb_Imprimir,
                                           New System.Windows.Forms.ToolStripSeparator, Me.Tsp_Barra_Opcoes_Tsb_Primeiro, Me.Tsp_Barra_Opcoes_Tsb_Anterior,
                                           Me.Tsp_Barra_Opcoes_Tsb_Proximo, Me.Tsp_Barra_Opcoes_Tsb_Ultimo, Me.Tsp_Barra_Opcoes_Tsb_Fechar,
                                           New System.Windows.Forms.ToolStripSeparator With {.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right}, Me.Tsp_Barra_Opcoes_Tsb_Padrao})
        '
        'Sts_Barra_Situacao
        '
        Me.Sts_Barra_Situacao = New System.Windows.Forms.StatusStrip With {.Name = "Sts_Barra_Situacao"}
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro = New System.Windows.Forms.ToolStripStatusLabel With {.Name = "Sts_Barra_Situacao_Tssl_Data_Cadastro", .Text = "Cadastrado em:__/__/____"}
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao = New System.Windows.Forms.ToolStripStatusLabel With {.Name = "Sts_Barra_Situacao_Tssl_Ultima_Movimentacao", .Text = "Última Movimentação:"}
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data = New System.Windows.Forms.ToolStripStatusLabel With {.Name = "Sts_Barra_Situacao_Tssl_Usuario_Data"}
        Me.Sts_Barra_Situacao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Barra_Situacao_Tssl_Data_Cadastro, Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao, Me.Sts_Barra_Situacao_Tssl_Usuario_Data})
        '
        'Gbx_Dados
        '
        Me.Gbx_Dados = New System.Windows.Forms.GroupBox With {.Name = "Gbx_Dados", .Text = "Dados", .Location = New System.Drawing.Point(7, 57),
                                                                 .Size = New System.Drawing.Size(626, If(Logo_Marca, 220, 110))}
        Me.Txt_Id = New_Field("Id", "Código:", 22, 100, 20)
        Me.Txt_Id.Text = "0"
        Me.Txt_Id.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Sigla = New_Field("Sigla", "Sigla:", 50, 150, Sigla_Length)
        Me.Txt_Sigla.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Descricao = New_Field("Descricao", "Descrição:", 78, 526, 255)
        Me.Chk_Ativo = New System.Windows.Forms.CheckBox With {.Name = "Chk_Ativo", .Text = "Ativo:", .Checked = True, .Enabled = False, .TabStop = False, .AutoSize = True,
                                                                 .CheckAlign = System.Drawing.ContentAlignment.MiddleRight, .Location = New System.Drawing.Point(555, 22)}
        Me.Gbx_Dados.Controls.Add(Me.Chk_Ativo)
        If Logo_Marca Then
            Me.Gbx_Dados.Controls.Add(New System.Windows.Forms.Label With {.Name = "Lbl_Logo_Marca", .Text = "Logo Marca", .Location = New System.Drawing.Point(10, 109), .AutoSize = True})
            Me.Pbx_Logo_Marca = New System.Windows.Forms.PictureBox With {.Name = "Pbx_Logo_Marca", .Location = New System.Drawing.Point(90, 109), .Size = New System.Drawing.Size(130, 98),
                                                                           .BackColor = System.Drawing.SystemColors.Window, .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle,
                                                                           .SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom}
            Me.Ttp_TextoAjuda.SetToolTip(Me.Pbx_Logo_Marca, "Duplo Clique para Carregar a Logo da Marca")
            Me.Gbx_Dados.Controls.Add(Me.Pbx_Logo_Marca)
        End If
        '
        'Frm_Cadastro_Sub_Tabela
        '
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientSize = New System.Drawing.Size(640, Me.Gbx_Dados.Bottom + 30)
        Me.Controls.Add(Me.Gbx_Dados)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Tsp_Barra_Opcoes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    End Sub

    Friend WithEvents Tsp_Barra_Opcoes As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Novo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Salvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Excluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Localizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Imprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Primeiro As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Anterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Proximo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Ultimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Fechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Padrao As System.Windows.Forms.ToolStripButton
    Friend WithEvents Sts_Barra_Situacao As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Barra_Situacao_Tssl_Data_Cadastro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Situacao_Tssl_Ultima_Movimentacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Situacao_Tssl_Usuario_Data As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Gbx_Dados As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Id As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sigla As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Descricao As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Ativo As System.Windows.Forms.CheckBox
    Friend WithEvents Pbx_Logo_Marca As System.Windows.Forms.PictureBox
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Ofd_Imagens As System.Windows.Forms.OpenFileDialog
End Class
