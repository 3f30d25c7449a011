<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Cadastro_Veiculo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Tsp_Barra_Opcoes = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Barra_Opcoes_Tsb_Novo = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Salvar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Excluir = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Opcoes_Tsb_Localizar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Anterior = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Proximo = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tss_Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Opcoes_Tsb_Fechar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tss_Separator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Opcoes_Tsb_Padrao = New System.Windows.Forms.ToolStripButton()
        Me.Sts_Barra_Situacao = New System.Windows.Forms.StatusStrip()
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Gbx_Dados = New System.Windows.Forms.GroupBox()
        Me.Btn_Reg_Ult_Veiculo_Proprietario = New System.Windows.Forms.Button()
        Me.Btn_Reg_Pri_Veiculo_Proprietario = New System.Windows.Forms.Button()
        Me.Btn_Reg_Prox_Veiculo_Proprietario = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ant_Veiculo_Proprietario = New System.Windows.Forms.Button()
        Me.Btn_Cadastro_Veiculo_Proprietario = New System.Windows.Forms.Button()
        Me.Txt_Sg_Veiculo_Proprietario = New System.Windows.Forms.TextBox()
        Me.Lbl_Veiculo_Proprietario = New System.Windows.Forms.Label()
        Me.Txt_Ds_Veiculo_Proprietario = New System.Windows.Forms.TextBox()
        Me.Btn_Localiza_Veiculo_Proprietario = New System.Windows.Forms.Button()
        Me.Txt_Id_Veiculo_Proprietario = New System.Windows.Forms.TextBox()
        Me.Txt_Descricao = New System.Windows.Forms.TextBox()
        Me.Lbl_Descricao = New System.Windows.Forms.Label()
        Me.Txt_Sigla = New System.Windows.Forms.TextBox()
        Me.Lbl_Sigla = New System.Windows.Forms.Label()
        Me.Btn_Reg_Ult_Veiculo_BD_Veiculos = New System.Windows.Forms.Button()
        Me.Btn_Reg_Pri_Veiculo_BD_Veiculos = New System.Windows.Forms.Button()
        Me.Btn_Reg_Prox_Veiculo_BD_Veiculos = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ant_Veiculo_BD_Veiculos = New System.Windows.Forms.Button()
        Me.Lbl_Veiculo_BD_Veiculos = New System.Windows.Forms.Label()
        Me.Txt_Ds_Veiculo_BD_Veiculos = New System.Windows.Forms.TextBox()
        Me.Btn_Localiza_Veiculo_BD_Veiculos = New System.Windows.Forms.Button()
        Me.Txt_Id_Veiculo_BD_Veiculos = New System.Windows.Forms.TextBox()
        Me.Pnl_Veiculo = New System.Windows.Forms.Panel()
        Me.Lbl_Img_Placa = New System.Windows.Forms.Label()
        Me.Pbx_Logo_Marca = New System.Windows.Forms.PictureBox()
        Me.Pbx_Placa = New System.Windows.Forms.PictureBox()
        Me.Txt_Img_Indicativo = New System.Windows.Forms.TextBox()
        Me.Txt_Placa = New System.Windows.Forms.TextBox()
        Me.Txt_Img_Versao = New System.Windows.Forms.TextBox()
        Me.Txt_Indicativo = New System.Windows.Forms.TextBox()
        Me.Txt_Img_Modelo = New System.Windows.Forms.TextBox()
        Me.Txt_Img_Marca_Proprietario_Uso = New System.Windows.Forms.TextBox()
        Me.Chk_Munck = New System.Windows.Forms.CheckBox()
        Me.Pbx_Identificacao = New System.Windows.Forms.PictureBox()
        Me.Txt_Km_Atual = New System.Windows.Forms.TextBox()
        Me.Lbl_Indicativo = New System.Windows.Forms.Label()
        Me.Lbl_Placa = New System.Windows.Forms.Label()
        Me.Lbl_Km_Atual = New System.Windows.Forms.Label()
        Me.Pbx_Imagem_Lado = New System.Windows.Forms.PictureBox()
        Me.Txt_Km_Aquisicao = New System.Windows.Forms.TextBox()
        Me.Lbl_Km_Aquisicao = New System.Windows.Forms.Label()
        Me.Btn_Reg_Ult_Patrimonio = New System.Windows.Forms.Button()
        Me.Btn_Reg_Pri_Patrimonio = New System.Windows.Forms.Button()
        Me.Btn_Reg_Prox_Patrimonio = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ant_Patrimonio = New System.Windows.Forms.Button()
        Me.Lbl_Patrimonio = New System.Windows.Forms.Label()
        Me.Txt_Ds_Patrimonio = New System.Windows.Forms.TextBox()
        Me.Btn_Localiza_Patrimonio = New System.Windows.Forms.Button()
        Me.Txt_Id_Patrimonio = New System.Windows.Forms.TextBox()
        Me.Lbl_Dt_Aquisicao = New System.Windows.Forms.Label()
        Me.Dtp_Dt_Aquisicao = New System.Windows.Forms.DateTimePicker()
        Me.Txt_Capacidade = New System.Windows.Forms.TextBox()
        Me.Lbl_Capacidade = New System.Windows.Forms.Label()
        Me.Txt_Versao = New System.Windows.Forms.TextBox()
        Me.Lbl_Versao = New System.Windows.Forms.Label()
        Me.Lbl_Ano_Exercicio = New System.Windows.Forms.Label()
        Me.Txt_Ano_Exercicio = New System.Windows.Forms.TextBox()
        Me.Lbl_Ano_Modelo = New System.Windows.Forms.Label()
        Me.Txt_Ano_Modelo = New System.Windows.Forms.TextBox()
        Me.Lbl_Ano_Fabricacao = New System.Windows.Forms.Label()
        Me.Txt_Ano_Fabricacao = New System.Windows.Forms.TextBox()
        Me.Txt_Renavam = New System.Windows.Forms.TextBox()
        Me.Lbl_Renavam = New System.Windows.Forms.Label()
        Me.Btn_Reg_Ult_Tipo_Uso_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Reg_Pri_Tipo_Uso_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Reg_Prox_Tipo_Uso_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ant_Tipo_Uso_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Cadastro_Tipo_Uso_Veiculo = New System.Windows.Forms.Button()
        Me.Txt_Sg_Tipo_Uso_Veiculo = New System.Windows.Forms.TextBox()
        Me.Lbl_Tipo_Uso_Veiculo = New System.Windows.Forms.Label()
        Me.Txt_Ds_Tipo_Uso_Veiculo = New System.Windows.Forms.TextBox()
        Me.Btn_Localiza_Tipo_Uso_Veiculo = New System.Windows.Forms.Button()
        Me.Txt_Id_Tipo_Uso_Veiculo = New System.Windows.Forms.TextBox()
        Me.Btn_Reg_Ult_Tipo_Combustivel_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Reg_Pri_Tipo_Combustivel_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Reg_Prox_Tipo_Combustivel_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ant_Tipo_Combustivel_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Cadastro_Tipo_Combustivel_Veiculo = New System.Windows.Forms.Button()
        Me.Txt_Sg_Tipo_Combustivel_Veiculo = New System.Windows.Forms.TextBox()
        Me.Lbl_Tipo_Combustivel_Veiculo = New System.Windows.Forms.Label()
        Me.Txt_Ds_Tipo_Combustivel_Veiculo = New System.Windows.Forms.TextBox()
        Me.Btn_Localiza_Tipo_Combustivel_Veiculo = New System.Windows.Forms.Button()
        Me.Txt_Id_Tipo_Combustivel_Veiculo = New System.Windows.Forms.TextBox()
        Me.Btn_Reg_Ult_Tipo_Modelo_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Reg_Pri_Tipo_Modelo_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Reg_Prox_Tipo_Modelo_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ant_Tipo_Modelo_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Cadastro_Tipo_Modelo_Veiculo = New System.Windows.Forms.Button()
        Me.Txt_Sg_Tipo_Modelo_Veiculo = New System.Windows.Forms.TextBox()
        Me.Lbl_Tipo_Modelo_Veiculo = New System.Windows.Forms.Label()
        Me.Txt_Ds_Tipo_Modelo_Veiculo = New System.Windows.Forms.TextBox()
        Me.Btn_Localiza_Tipo_Modelo_Veiculo = New System.Windows.Forms.Button()
        Me.Txt_Id_Tipo_Modelo_Veiculo = New System.Windows.Forms.TextBox()
        Me.Btn_Reg_Ult_Tipo_Marca_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Reg_Pri_Tipo_Marca_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Reg_Prox_Tipo_Marca_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Reg_Ant_Tipo_Marca_Veiculo = New System.Windows.Forms.Button()
        Me.Btn_Cadastro_Tipo_Marca_Veiculo = New System.Windows.Forms.Button()
        Me.Txt_Sg_Tipo_Marca_Veiculo = New System.Windows.Forms.TextBox()
        Me.Txt_Ds_Tipo_Marca_Veiculo = New System.Windows.Forms.TextBox()
        Me.Btn_Localiza_Tipo_Marca_Veiculo = New System.Windows.Forms.Button()
        Me.Txt_Id_Tipo_Marca_Veiculo = New System.Windows.Forms.TextBox()
        Me.Lbl_Tipo_Marca_Veiculo = New System.Windows.Forms.Label()
        Me.Chk_Ativo = New System.Windows.Forms.CheckBox()
        Me.Txt_Id = New System.Windows.Forms.TextBox()
        Me.Lbl_Id = New System.Windows.Forms.Label()
        Me.Ttp_TextoAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tsp_Barra_Opcoes.SuspendLayout()
        Me.Sts_Barra_Situacao.SuspendLayout()
        Me.Gbx_Dados.SuspendLayout()
        Me.Pnl_Veiculo.SuspendLayout()
        CType(Me.Pbx_Logo_Marca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Placa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Identificacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Imagem_Lado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tsp_Barra_Opcoes
        '
        Me.Tsp_Barra_Opcoes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcoes.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Barra_Opcoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcoes_Tsb_Novo, Me.Tsp_Barra_Opcoes_Tsb_Salvar, Me.Tsp_Barra_Opcoes_Tsb_Excluir, Me.Tsp_Barra_Opcoes_Tss_Separator1, Me.Tsp_Barra_Opcoes_Tsb_Localizar, Me.Tsp_Barra_Opcoes_Tsb_Imprimir, Me.Tsp_Barra_Opcoes_Tss_Separator2, Me.Tsp_Barra_Opcoes_Tsb_Primeiro, Me.Tsp_Barra_Opcoes_Tsb_Anterior, Me.Tsp_Barra_Opcoes_Tsb_Proximo, Me.Tsp_Barra_Opcoes_Tsb_Ultimo, Me.Tsp_Barra_Opcoes_Tss_Separator3, Me.Tsp_Barra_Opcoes_Tsb_Fechar, Me.Tsp_Barra_Opcoes_Tss_Separator4, Me.Tsp_Barra_Opcoes_Tsb_Padrao})
        Me.Tsp_Barra_Opcoes.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcoes.Name = "Tsp_Barra_Opcoes"
        Me.Tsp_Barra_Opcoes.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Tsp_Barra_Opcoes.Size = New System.Drawing.Size(933, 54)
        Me.Tsp_Barra_Opcoes.TabIndex = 0
        Me.Tsp_Barra_Opcoes.Text = "ToolStrip1"
        '
        'Tsp_Barra_Opcoes_Tsb_Novo
        '
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Image = My.Resources.Resources.add
        Me.Tsp_Barra_Opcoes_Tsb_Novo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Novo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Name = "Tsp_Barra_Opcoes_Tsb_Novo"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Size = New System.Drawing.Size(40, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Text = "&Novo"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tsb_Salvar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Enabled = False
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Image = My.Resources.Resources.accept
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Name = "Tsp_Barra_Opcoes_Tsb_Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Text = "&Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tsb_Excluir
        '
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Enabled = False
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Image = My.Resources.Resources.remove
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Name = "Tsp_Barra_Opcoes_Tsb_Excluir"
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Text = "&Excluir"
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tss_Separator1
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Name = "Tsp_Barra_Opcoes_Tss_Separator1"
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Localizar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Image = My.Resources.Resources.search
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Name = "Tsp_Barra_Opcoes_Tsb_Localizar"
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Size = New System.Drawing.Size(57, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.Text = "&Localizar"
        Me.Tsp_Barra_Opcoes_Tsb_Localizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tsb_Imprimir
        '
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.Image = My.Resources.Resources.Impressora32x32
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.Name = "Tsp_Barra_Opcoes_Tsb_Imprimir"
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.Size = New System.Drawing.Size(57, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.Text = "&Imprimir"
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tss_Separator2
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator2.Name = "Tsp_Barra_Opcoes_Tss_Separator2"
        Me.Tsp_Barra_Opcoes_Tss_Separator2.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Primeiro
        '
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.Image = My.Resources.Resources.seta_primeiro32x32
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.Name = "Tsp_Barra_Opcoes_Tsb_Primeiro"
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.Size = New System.Drawing.Size(36, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.Text = "P&rimeiro"
        Me.Tsp_Barra_Opcoes_Tsb_Primeiro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tsb_Anterior
        '
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.Image = My.Resources.Resources.seta_anterior32x32
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.Name = "Tsp_Barra_Opcoes_Tsb_Anterior"
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.Size = New System.Drawing.Size(36, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.Text = "&Anterior"
        Me.Tsp_Barra_Opcoes_Tsb_Anterior.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tsb_Proximo
        '
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.Image = My.Resources.Resources.seta_proximo32x32
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.Name = "Tsp_Barra_Opcoes_Tsb_Proximo"
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.Size = New System.Drawing.Size(36, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.Text = "Pró&ximo"
        Me.Tsp_Barra_Opcoes_Tsb_Proximo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tsb_Ultimo
        '
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.Image = My.Resources.Resources.seta_ultimo32x32
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.Name = "Tsp_Barra_Opcoes_Tsb_Ultimo"
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.Size = New System.Drawing.Size(36, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.Text = "Úl&timo"
        Me.Tsp_Barra_Opcoes_Tsb_Ultimo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tss_Separator3
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator3.Name = "Tsp_Barra_Opcoes_Tss_Separator3"
        Me.Tsp_Barra_Opcoes_Tss_Separator3.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Fechar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Image = My.Resources.Resources.home
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Name = "Tsp_Barra_Opcoes_Tsb_Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Text = "&Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tss_Separator4
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes_Tss_Separator4.Name = "Tsp_Barra_Opcoes_Tss_Separator4"
        Me.Tsp_Barra_Opcoes_Tss_Separator4.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Padrao
        '
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.Image = My.Resources.Resources.start32x32
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.Name = "Tsp_Barra_Opcoes_Tsb_Padrao"
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.Size = New System.Drawing.Size(48, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.Text = "Padrão"
        Me.Tsp_Barra_Opcoes_Tsb_Padrao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Sts_Barra_Situacao
        '
        Me.Sts_Barra_Situacao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sts_Barra_Situacao_Tssl_Data_Cadastro, Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao, Me.Sts_Barra_Situacao_Tssl_Usuario_Data})
        Me.Sts_Barra_Situacao.Location = New System.Drawing.Point(0, 543)
        Me.Sts_Barra_Situacao.Name = "Sts_Barra_Situacao"
        Me.Sts_Barra_Situacao.Size = New System.Drawing.Size(933, 22)
        Me.Sts_Barra_Situacao.TabIndex = 2
        Me.Sts_Barra_Situacao.Text = "StatusStrip1"
        '
        'Sts_Barra_Situacao_Tssl_Data_Cadastro
        '
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro.Name = "Sts_Barra_Situacao_Tssl_Data_Cadastro"
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro.Size = New System.Drawing.Size(140, 17)
        Me.Sts_Barra_Situacao_Tssl_Data_Cadastro.Text = "Cadastrado em:__/__/____"
        '
        'Sts_Barra_Situacao_Tssl_Ultima_Movimentacao
        '
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao.Name = "Sts_Barra_Situacao_Tssl_Ultima_Movimentacao"
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao.Size = New System.Drawing.Size(128, 17)
        Me.Sts_Barra_Situacao_Tssl_Ultima_Movimentacao.Text = "Última Movimentação:"
        '
        'Sts_Barra_Situacao_Tssl_Usuario_Data
        '
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data.Name = "Sts_Barra_Situacao_Tssl_Usuario_Data"
        Me.Sts_Barra_Situacao_Tssl_Usuario_Data.Size = New System.Drawing.Size(0, 17)
        '
        'Gbx_Dados
        '
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ult_Veiculo_Proprietario)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Pri_Veiculo_Proprietario)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Prox_Veiculo_Proprietario)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ant_Veiculo_Proprietario)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Cadastro_Veiculo_Proprietario)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Sg_Veiculo_Proprietario)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Veiculo_Proprietario)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Veiculo_Proprietario)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Localiza_Veiculo_Proprietario)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Veiculo_Proprietario)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Descricao)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Descricao)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Sigla)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Sigla)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ult_Veiculo_BD_Veiculos)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Pri_Veiculo_BD_Veiculos)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Prox_Veiculo_BD_Veiculos)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ant_Veiculo_BD_Veiculos)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Veiculo_BD_Veiculos)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Veiculo_BD_Veiculos)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Localiza_Veiculo_BD_Veiculos)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Veiculo_BD_Veiculos)
        Me.Gbx_Dados.Controls.Add(Me.Pnl_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Km_Aquisicao)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Km_Aquisicao)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ult_Patrimonio)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Pri_Patrimonio)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Prox_Patrimonio)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ant_Patrimonio)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Patrimonio)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Patrimonio)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Localiza_Patrimonio)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Patrimonio)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Dt_Aquisicao)
        Me.Gbx_Dados.Controls.Add(Me.Dtp_Dt_Aquisicao)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Capacidade)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Capacidade)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Versao)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Versao)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Ano_Exercicio)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ano_Exercicio)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Ano_Modelo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ano_Modelo)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Ano_Fabricacao)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ano_Fabricacao)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Renavam)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Renavam)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ult_Tipo_Uso_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Pri_Tipo_Uso_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Prox_Tipo_Uso_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ant_Tipo_Uso_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Cadastro_Tipo_Uso_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Sg_Tipo_Uso_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Tipo_Uso_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Tipo_Uso_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Localiza_Tipo_Uso_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Tipo_Uso_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ult_Tipo_Combustivel_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Pri_Tipo_Combustivel_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Prox_Tipo_Combustivel_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ant_Tipo_Combustivel_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Cadastro_Tipo_Combustivel_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Sg_Tipo_Combustivel_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Tipo_Combustivel_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Tipo_Combustivel_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Localiza_Tipo_Combustivel_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Tipo_Combustivel_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ult_Tipo_Modelo_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Pri_Tipo_Modelo_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Prox_Tipo_Modelo_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ant_Tipo_Modelo_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Cadastro_Tipo_Modelo_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Sg_Tipo_Modelo_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Tipo_Modelo_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Tipo_Modelo_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Localiza_Tipo_Modelo_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Tipo_Modelo_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ult_Tipo_Marca_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Pri_Tipo_Marca_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Prox_Tipo_Marca_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Reg_Ant_Tipo_Marca_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Cadastro_Tipo_Marca_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Sg_Tipo_Marca_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Ds_Tipo_Marca_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Btn_Localiza_Tipo_Marca_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id_Tipo_Marca_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Tipo_Marca_Veiculo)
        Me.Gbx_Dados.Controls.Add(Me.Chk_Ativo)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Id)
        Me.Gbx_Dados.Location = New System.Drawing.Point(7, 57)
        Me.Gbx_Dados.Name = "Gbx_Dados"
        Me.Gbx_Dados.Size = New System.Drawing.Size(918, 486)
        Me.Gbx_Dados.TabIndex = 1
        Me.Gbx_Dados.TabStop = False
        Me.Gbx_Dados.Text = "Dados do Veículo"
        '
        'Btn_Reg_Ult_Veiculo_Proprietario
        '
        Me.Btn_Reg_Ult_Veiculo_Proprietario.Image = My.Resources.Resources.seta_ultimo
        Me.Btn_Reg_Ult_Veiculo_Proprietario.Location = New System.Drawing.Point(315, 165)
        Me.Btn_Reg_Ult_Veiculo_Proprietario.Name = "Btn_Reg_Ult_Veiculo_Proprietario"
        Me.Btn_Reg_Ult_Veiculo_Proprietario.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ult_Veiculo_Proprietario.TabIndex = 45
        Me.Btn_Reg_Ult_Veiculo_Proprietario.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ult_Veiculo_Proprietario, "Último Registro")
        Me.Btn_Reg_Ult_Veiculo_Proprietario.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Pri_Veiculo_Proprietario
        '
        Me.Btn_Reg_Pri_Veiculo_Proprietario.Image = My.Resources.Resources.seta_primeiro
        Me.Btn_Reg_Pri_Veiculo_Proprietario.Location = New System.Drawing.Point(246, 165)
        Me.Btn_Reg_Pri_Veiculo_Proprietario.Name = "Btn_Reg_Pri_Veiculo_Proprietario"
        Me.Btn_Reg_Pri_Veiculo_Proprietario.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Pri_Veiculo_Proprietario.TabIndex = 42
        Me.Btn_Reg_Pri_Veiculo_Proprietario.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Pri_Veiculo_Proprietario, "Primeiro Registro")
        Me.Btn_Reg_Pri_Veiculo_Proprietario.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Prox_Veiculo_Proprietario
        '
        Me.Btn_Reg_Prox_Veiculo_Proprietario.Image = My.Resources.Resources.seta_proximo
        Me.Btn_Reg_Prox_Veiculo_Proprietario.Location = New System.Drawing.Point(292, 165)
        Me.Btn_Reg_Prox_Veiculo_Proprietario.Name = "Btn_Reg_Prox_Veiculo_Proprietario"
        Me.Btn_Reg_Prox_Veiculo_Proprietario.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Prox_Veiculo_Proprietario.TabIndex = 44
        Me.Btn_Reg_Prox_Veiculo_Proprietario.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Prox_Veiculo_Proprietario, "Próximo Registro")
        Me.Btn_Reg_Prox_Veiculo_Proprietario.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ant_Veiculo_Proprietario
        '
        Me.Btn_Reg_Ant_Veiculo_Proprietario.Image = My.Resources.Resources.seta_anterior
        Me.Btn_Reg_Ant_Veiculo_Proprietario.Location = New System.Drawing.Point(269, 165)
        Me.Btn_Reg_Ant_Veiculo_Proprietario.Name = "Btn_Reg_Ant_Veiculo_Proprietario"
        Me.Btn_Reg_Ant_Veiculo_Proprietario.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ant_Veiculo_Proprietario.TabIndex = 43
        Me.Btn_Reg_Ant_Veiculo_Proprietario.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ant_Veiculo_Proprietario, "Registro Anterior")
        Me.Btn_Reg_Ant_Veiculo_Proprietario.UseVisualStyleBackColor = True
        '
        'Btn_Cadastro_Veiculo_Proprietario
        '
        Me.Btn_Cadastro_Veiculo_Proprietario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cadastro_Veiculo_Proprietario.Image = My.Resources.Resources.add1
        Me.Btn_Cadastro_Veiculo_Proprietario.Location = New System.Drawing.Point(338, 165)
        Me.Btn_Cadastro_Veiculo_Proprietario.Name = "Btn_Cadastro_Veiculo_Proprietario"
        Me.Btn_Cadastro_Veiculo_Proprietario.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Cadastro_Veiculo_Proprietario.TabIndex = 46
        Me.Btn_Cadastro_Veiculo_Proprietario.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Cadastro_Veiculo_Proprietario, "Cadastro")
        Me.Btn_Cadastro_Veiculo_Proprietario.UseVisualStyleBackColor = True
        '
        'Txt_Sg_Veiculo_Proprietario
        '
        Me.Txt_Sg_Veiculo_Proprietario.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Veiculo_Proprietario.Enabled = False
        Me.Txt_Sg_Veiculo_Proprietario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Veiculo_Proprietario.Location = New System.Drawing.Point(365, 165)
        Me.Txt_Sg_Veiculo_Proprietario.MaxLength = 20
        Me.Txt_Sg_Veiculo_Proprietario.Name = "Txt_Sg_Veiculo_Proprietario"
        Me.Txt_Sg_Veiculo_Proprietario.Size = New System.Drawing.Size(42, 23)
        Me.Txt_Sg_Veiculo_Proprietario.TabIndex = 47
        Me.Txt_Sg_Veiculo_Proprietario.TabStop = False
        Me.Txt_Sg_Veiculo_Proprietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Veiculo_Proprietario
        '
        Me.Lbl_Veiculo_Proprietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Veiculo_Proprietario.AutoSize = True
        Me.Lbl_Veiculo_Proprietario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Veiculo_Proprietario.Location = New System.Drawing.Point(6, 169)
        Me.Lbl_Veiculo_Proprietario.Name = "Lbl_Veiculo_Proprietario"
        Me.Lbl_Veiculo_Proprietario.Size = New System.Drawing.Size(72, 15)
        Me.Lbl_Veiculo_Proprietario.TabIndex = 39
        Me.Lbl_Veiculo_Proprietario.Text = "Proprietário:"
        Me.Lbl_Veiculo_Proprietario.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Veiculo_Proprietario
        '
        Me.Txt_Ds_Veiculo_Proprietario.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Veiculo_Proprietario.Enabled = False
        Me.Txt_Ds_Veiculo_Proprietario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Veiculo_Proprietario.Location = New System.Drawing.Point(413, 165)
        Me.Txt_Ds_Veiculo_Proprietario.MaxLength = 255
        Me.Txt_Ds_Veiculo_Proprietario.Name = "Txt_Ds_Veiculo_Proprietario"
        Me.Txt_Ds_Veiculo_Proprietario.Size = New System.Drawing.Size(496, 23)
        Me.Txt_Ds_Veiculo_Proprietario.TabIndex = 48
        Me.Txt_Ds_Veiculo_Proprietario.TabStop = False
        '
        'Btn_Localiza_Veiculo_Proprietario
        '
        Me.Btn_Localiza_Veiculo_Proprietario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Veiculo_Proprietario.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Veiculo_Proprietario.Location = New System.Drawing.Point(223, 165)
        Me.Btn_Localiza_Veiculo_Proprietario.Name = "Btn_Localiza_Veiculo_Proprietario"
        Me.Btn_Localiza_Veiculo_Proprietario.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Veiculo_Proprietario.TabIndex = 41
        Me.Btn_Localiza_Veiculo_Proprietario.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Veiculo_Proprietario, "Localiza")
        Me.Btn_Localiza_Veiculo_Proprietario.UseVisualStyleBackColor = True
        '
        'Txt_Id_Veiculo_Proprietario
        '
        Me.Txt_Id_Veiculo_Proprietario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Veiculo_Proprietario.Location = New System.Drawing.Point(89, 165)
        Me.Txt_Id_Veiculo_Proprietario.MaxLength = 20
        Me.Txt_Id_Veiculo_Proprietario.Name = "Txt_Id_Veiculo_Proprietario"
        Me.Txt_Id_Veiculo_Proprietario.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Veiculo_Proprietario.TabIndex = 40
        Me.Txt_Id_Veiculo_Proprietario.Text = "0"
        Me.Txt_Id_Veiculo_Proprietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Descricao
        '
        Me.Txt_Descricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao.Location = New System.Drawing.Point(456, 20)
        Me.Txt_Descricao.MaxLength = 255
        Me.Txt_Descricao.Name = "Txt_Descricao"
        Me.Txt_Descricao.ReadOnly = True
        Me.Txt_Descricao.Size = New System.Drawing.Size(390, 23)
        Me.Txt_Descricao.TabIndex = 5
        Me.Txt_Descricao.TabStop = False
        '
        'Lbl_Descricao
        '
        Me.Lbl_Descricao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Descricao.AutoSize = True
        Me.Lbl_Descricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Descricao.Location = New System.Drawing.Point(389, 24)
        Me.Lbl_Descricao.Name = "Lbl_Descricao"
        Me.Lbl_Descricao.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Descricao.TabIndex = 4
        Me.Lbl_Descricao.Text = "Descrição:"
        Me.Lbl_Descricao.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Sigla
        '
        Me.Txt_Sigla.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Sigla.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sigla.Location = New System.Drawing.Point(270, 20)
        Me.Txt_Sigla.MaxLength = 10
        Me.Txt_Sigla.Name = "Txt_Sigla"
        Me.Txt_Sigla.Size = New System.Drawing.Size(113, 23)
        Me.Txt_Sigla.TabIndex = 3
        '
        'Lbl_Sigla
        '
        Me.Lbl_Sigla.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Sigla.AutoSize = True
        Me.Lbl_Sigla.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sigla.Location = New System.Drawing.Point(229, 24)
        Me.Lbl_Sigla.Name = "Lbl_Sigla"
        Me.Lbl_Sigla.Size = New System.Drawing.Size(35, 15)
        Me.Lbl_Sigla.TabIndex = 2
        Me.Lbl_Sigla.Text = "Sigla:"
        Me.Lbl_Sigla.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Btn_Reg_Ult_Veiculo_BD_Veiculos
        '
        Me.Btn_Reg_Ult_Veiculo_BD_Veiculos.Image = My.Resources.Resources.seta_ultimo
        Me.Btn_Reg_Ult_Veiculo_BD_Veiculos.Location = New System.Drawing.Point(315, 252)
        Me.Btn_Reg_Ult_Veiculo_BD_Veiculos.Name = "Btn_Reg_Ult_Veiculo_BD_Veiculos"
        Me.Btn_Reg_Ult_Veiculo_BD_Veiculos.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ult_Veiculo_BD_Veiculos.TabIndex = 73
        Me.Btn_Reg_Ult_Veiculo_BD_Veiculos.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ult_Veiculo_BD_Veiculos, "Último Registro")
        Me.Btn_Reg_Ult_Veiculo_BD_Veiculos.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Pri_Veiculo_BD_Veiculos
        '
        Me.Btn_Reg_Pri_Veiculo_BD_Veiculos.Image = My.Resources.Resources.seta_primeiro
        Me.Btn_Reg_Pri_Veiculo_BD_Veiculos.Location = New System.Drawing.Point(246, 252)
        Me.Btn_Reg_Pri_Veiculo_BD_Veiculos.Name = "Btn_Reg_Pri_Veiculo_BD_Veiculos"
        Me.Btn_Reg_Pri_Veiculo_BD_Veiculos.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Pri_Veiculo_BD_Veiculos.TabIndex = 70
        Me.Btn_Reg_Pri_Veiculo_BD_Veiculos.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Pri_Veiculo_BD_Veiculos, "Primeiro Registro")
        Me.Btn_Reg_Pri_Veiculo_BD_Veiculos.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Prox_Veiculo_BD_Veiculos
        '
        Me.Btn_Reg_Prox_Veiculo_BD_Veiculos.Image = My.Resources.Resources.seta_proximo
        Me.Btn_Reg_Prox_Veiculo_BD_Veiculos.Location = New System.Drawing.Point(292, 252)
        Me.Btn_Reg_Prox_Veiculo_BD_Veiculos.Name = "Btn_Reg_Prox_Veiculo_BD_Veiculos"
        Me.Btn_Reg_Prox_Veiculo_BD_Veiculos.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Prox_Veiculo_BD_Veiculos.TabIndex = 72
        Me.Btn_Reg_Prox_Veiculo_BD_Veiculos.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Prox_Veiculo_BD_Veiculos, "Próximo Registro")
        Me.Btn_Reg_Prox_Veiculo_BD_Veiculos.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ant_Veiculo_BD_Veiculos
        '
        Me.Btn_Reg_Ant_Veiculo_BD_Veiculos.Image = My.Resources.Resources.seta_anterior
        Me.Btn_Reg_Ant_Veiculo_BD_Veiculos.Location = New System.Drawing.Point(269, 252)
        Me.Btn_Reg_Ant_Veiculo_BD_Veiculos.Name = "Btn_Reg_Ant_Veiculo_BD_Veiculos"
        Me.Btn_Reg_Ant_Veiculo_BD_Veiculos.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ant_Veiculo_BD_Veiculos.TabIndex = 71
        Me.Btn_Reg_Ant_Veiculo_BD_Veiculos.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ant_Veiculo_BD_Veiculos, "Registro Anterior")
        Me.Btn_Reg_Ant_Veiculo_BD_Veiculos.UseVisualStyleBackColor = True
        '
        'Lbl_Veiculo_BD_Veiculos
        '
        Me.Lbl_Veiculo_BD_Veiculos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Veiculo_BD_Veiculos.AutoSize = True
        Me.Lbl_Veiculo_BD_Veiculos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Veiculo_BD_Veiculos.Location = New System.Drawing.Point(6, 256)
        Me.Lbl_Veiculo_BD_Veiculos.Name = "Lbl_Veiculo_BD_Veiculos"
        Me.Lbl_Veiculo_BD_Veiculos.Size = New System.Drawing.Size(70, 15)
        Me.Lbl_Veiculo_BD_Veiculos.TabIndex = 67
        Me.Lbl_Veiculo_BD_Veiculos.Text = "Sis.Veículos:"
        Me.Lbl_Veiculo_BD_Veiculos.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Veiculo_BD_Veiculos
        '
        Me.Txt_Ds_Veiculo_BD_Veiculos.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Veiculo_BD_Veiculos.Enabled = False
        Me.Txt_Ds_Veiculo_BD_Veiculos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Veiculo_BD_Veiculos.Location = New System.Drawing.Point(344, 252)
        Me.Txt_Ds_Veiculo_BD_Veiculos.MaxLength = 255
        Me.Txt_Ds_Veiculo_BD_Veiculos.Name = "Txt_Ds_Veiculo_BD_Veiculos"
        Me.Txt_Ds_Veiculo_BD_Veiculos.Size = New System.Drawing.Size(565, 23)
        Me.Txt_Ds_Veiculo_BD_Veiculos.TabIndex = 74
        Me.Txt_Ds_Veiculo_BD_Veiculos.TabStop = False
        '
        'Btn_Localiza_Veiculo_BD_Veiculos
        '
        Me.Btn_Localiza_Veiculo_BD_Veiculos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Veiculo_BD_Veiculos.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Veiculo_BD_Veiculos.Location = New System.Drawing.Point(223, 252)
        Me.Btn_Localiza_Veiculo_BD_Veiculos.Name = "Btn_Localiza_Veiculo_BD_Veiculos"
        Me.Btn_Localiza_Veiculo_BD_Veiculos.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Veiculo_BD_Veiculos.TabIndex = 69
        Me.Btn_Localiza_Veiculo_BD_Veiculos.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Veiculo_BD_Veiculos, "Localiza")
        Me.Btn_Localiza_Veiculo_BD_Veiculos.UseVisualStyleBackColor = True
        '
        'Txt_Id_Veiculo_BD_Veiculos
        '
        Me.Txt_Id_Veiculo_BD_Veiculos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Veiculo_BD_Veiculos.Location = New System.Drawing.Point(89, 252)
        Me.Txt_Id_Veiculo_BD_Veiculos.MaxLength = 20
        Me.Txt_Id_Veiculo_BD_Veiculos.Name = "Txt_Id_Veiculo_BD_Veiculos"
        Me.Txt_Id_Veiculo_BD_Veiculos.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Veiculo_BD_Veiculos.TabIndex = 68
        Me.Txt_Id_Veiculo_BD_Veiculos.Text = "0"
        Me.Txt_Id_Veiculo_BD_Veiculos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pnl_Veiculo
        '
        Me.Pnl_Veiculo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Veiculo.Controls.Add(Me.Lbl_Img_Placa)
        Me.Pnl_Veiculo.Controls.Add(Me.Pbx_Logo_Marca)
        Me.Pnl_Veiculo.Controls.Add(Me.Pbx_Placa)
        Me.Pnl_Veiculo.Controls.Add(Me.Txt_Img_Indicativo)
        Me.Pnl_Veiculo.Controls.Add(Me.Txt_Placa)
        Me.Pnl_Veiculo.Controls.Add(Me.Txt_Img_Versao)
        Me.Pnl_Veiculo.Controls.Add(Me.Txt_Indicativo)
        Me.Pnl_Veiculo.Controls.Add(Me.Txt_Img_Modelo)
        Me.Pnl_Veiculo.Controls.Add(Me.Txt_Img_Marca_Proprietario_Uso)
        Me.Pnl_Veiculo.Controls.Add(Me.Chk_Munck)
        Me.Pnl_Veiculo.Controls.Add(Me.Pbx_Identificacao)
        Me.Pnl_Veiculo.Controls.Add(Me.Txt_Km_Atual)
        Me.Pnl_Veiculo.Controls.Add(Me.Lbl_Indicativo)
        Me.Pnl_Veiculo.Controls.Add(Me.Lbl_Placa)
        Me.Pnl_Veiculo.Controls.Add(Me.Lbl_Km_Atual)
        Me.Pnl_Veiculo.Controls.Add(Me.Pbx_Imagem_Lado)
        Me.Pnl_Veiculo.Location = New System.Drawing.Point(225, 281)
        Me.Pnl_Veiculo.Name = "Pnl_Veiculo"
        Me.Pnl_Veiculo.Size = New System.Drawing.Size(684, 197)
        Me.Pnl_Veiculo.TabIndex = 89
        '
        'Lbl_Img_Placa
        '
        Me.Lbl_Img_Placa.BackColor = System.Drawing.Color.Gainsboro
        Me.Lbl_Img_Placa.CausesValidation = False
        Me.Lbl_Img_Placa.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Img_Placa.Location = New System.Drawing.Point(546, 126)
        Me.Lbl_Img_Placa.Name = "Lbl_Img_Placa"
        Me.Lbl_Img_Placa.Size = New System.Drawing.Size(112, 26)
        Me.Lbl_Img_Placa.TabIndex = 9
        Me.Lbl_Img_Placa.Text = "XXX-0000"
        Me.Lbl_Img_Placa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Pbx_Logo_Marca
        '
        Me.Pbx_Logo_Marca.BackColor = System.Drawing.SystemColors.Control
        Me.Pbx_Logo_Marca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pbx_Logo_Marca.Location = New System.Drawing.Point(614, -1)
        Me.Pbx_Logo_Marca.Name = "Pbx_Logo_Marca"
        Me.Pbx_Logo_Marca.Size = New System.Drawing.Size(69, 36)
        Me.Pbx_Logo_Marca.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pbx_Logo_Marca.TabIndex = 76
        Me.Pbx_Logo_Marca.TabStop = False
        '
        'Pbx_Placa
        '
        Me.Pbx_Placa.BackColor = System.Drawing.SystemColors.Control
        Me.Pbx_Placa.Image = My.Resources.Resources.Placa_Mod_1_256x92
        Me.Pbx_Placa.Location = New System.Drawing.Point(523, 111)
        Me.Pbx_Placa.Name = "Pbx_Placa"
        Me.Pbx_Placa.Size = New System.Drawing.Size(159, 41)
        Me.Pbx_Placa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pbx_Placa.TabIndex = 77
        Me.Pbx_Placa.TabStop = False
        Me.Pbx_Placa.Tag = ""
        '
        'Txt_Img_Indicativo
        '
        Me.Txt_Img_Indicativo.BackColor = System.Drawing.Color.White
        Me.Txt_Img_Indicativo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Img_Indicativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Img_Indicativo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Img_Indicativo.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Img_Indicativo.Location = New System.Drawing.Point(530, 92)
        Me.Txt_Img_Indicativo.MaxLength = 20
        Me.Txt_Img_Indicativo.Name = "Txt_Img_Indicativo"
        Me.Txt_Img_Indicativo.ReadOnly = True
        Me.Txt_Img_Indicativo.Size = New System.Drawing.Size(147, 12)
        Me.Txt_Img_Indicativo.TabIndex = 8
        Me.Txt_Img_Indicativo.TabStop = False
        Me.Txt_Img_Indicativo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Placa
        '
        Me.Txt_Placa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Placa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Placa.Location = New System.Drawing.Point(47, 6)
        Me.Txt_Placa.MaxLength = 8
        Me.Txt_Placa.Name = "Txt_Placa"
        Me.Txt_Placa.Size = New System.Drawing.Size(101, 23)
        Me.Txt_Placa.TabIndex = 1
        Me.Txt_Placa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Img_Versao
        '
        Me.Txt_Img_Versao.BackColor = System.Drawing.Color.White
        Me.Txt_Img_Versao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Img_Versao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Img_Versao.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.Txt_Img_Versao.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Img_Versao.Location = New System.Drawing.Point(530, 67)
        Me.Txt_Img_Versao.MaxLength = 50
        Me.Txt_Img_Versao.Multiline = True
        Me.Txt_Img_Versao.Name = "Txt_Img_Versao"
        Me.Txt_Img_Versao.ReadOnly = True
        Me.Txt_Img_Versao.Size = New System.Drawing.Size(147, 23)
        Me.Txt_Img_Versao.TabIndex = 7
        Me.Txt_Img_Versao.TabStop = False
        Me.Txt_Img_Versao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Indicativo
        '
        Me.Txt_Indicativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Indicativo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Indicativo.Location = New System.Drawing.Point(222, 6)
        Me.Txt_Indicativo.MaxLength = 20
        Me.Txt_Indicativo.Name = "Txt_Indicativo"
        Me.Txt_Indicativo.Size = New System.Drawing.Size(229, 23)
        Me.Txt_Indicativo.TabIndex = 3
        '
        'Txt_Img_Modelo
        '
        Me.Txt_Img_Modelo.BackColor = System.Drawing.Color.White
        Me.Txt_Img_Modelo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Img_Modelo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Img_Modelo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.Txt_Img_Modelo.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Img_Modelo.Location = New System.Drawing.Point(530, 53)
        Me.Txt_Img_Modelo.MaxLength = 20
        Me.Txt_Img_Modelo.Name = "Txt_Img_Modelo"
        Me.Txt_Img_Modelo.ReadOnly = True
        Me.Txt_Img_Modelo.Size = New System.Drawing.Size(147, 12)
        Me.Txt_Img_Modelo.TabIndex = 6
        Me.Txt_Img_Modelo.TabStop = False
        Me.Txt_Img_Modelo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Img_Marca_Proprietario_Uso
        '
        Me.Txt_Img_Marca_Proprietario_Uso.BackColor = System.Drawing.Color.White
        Me.Txt_Img_Marca_Proprietario_Uso.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Img_Marca_Proprietario_Uso.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Img_Marca_Proprietario_Uso.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.Txt_Img_Marca_Proprietario_Uso.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Img_Marca_Proprietario_Uso.Location = New System.Drawing.Point(530, 41)
        Me.Txt_Img_Marca_Proprietario_Uso.MaxLength = 20
        Me.Txt_Img_Marca_Proprietario_Uso.Name = "Txt_Img_Marca_Proprietario_Uso"
        Me.Txt_Img_Marca_Proprietario_Uso.ReadOnly = True
        Me.Txt_Img_Marca_Proprietario_Uso.Size = New System.Drawing.Size(147, 12)
        Me.Txt_Img_Marca_Proprietario_Uso.TabIndex = 5
        Me.Txt_Img_Marca_Proprietario_Uso.TabStop = False
        Me.Txt_Img_Marca_Proprietario_Uso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chk_Munck
        '
        Me.Chk_Munck.AutoSize = True
        Me.Chk_Munck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_Munck.Location = New System.Drawing.Point(457, 8)
        Me.Chk_Munck.Name = "Chk_Munck"
        Me.Chk_Munck.Size = New System.Drawing.Size(103, 19)
        Me.Chk_Munck.TabIndex = 4
        Me.Chk_Munck.TabStop = False
        Me.Chk_Munck.Text = "Possuí Munck:"
        Me.Chk_Munck.UseVisualStyleBackColor = True
        '
        'Pbx_Identificacao
        '
        Me.Pbx_Identificacao.BackColor = System.Drawing.SystemColors.Control
        Me.Pbx_Identificacao.Image = My.Resources.Resources.Placa_256x92
        Me.Pbx_Identificacao.Location = New System.Drawing.Point(524, 34)
        Me.Pbx_Identificacao.Name = "Pbx_Identificacao"
        Me.Pbx_Identificacao.Size = New System.Drawing.Size(158, 77)
        Me.Pbx_Identificacao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pbx_Identificacao.TabIndex = 78
        Me.Pbx_Identificacao.TabStop = False
        Me.Pbx_Identificacao.Tag = ""
        '
        'Txt_Km_Atual
        '
        Me.Txt_Km_Atual.BackColor = System.Drawing.SystemColors.Info
        Me.Txt_Km_Atual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Km_Atual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Km_Atual.Location = New System.Drawing.Point(524, 173)
        Me.Txt_Km_Atual.MaxLength = 11
        Me.Txt_Km_Atual.Name = "Txt_Km_Atual"
        Me.Txt_Km_Atual.ReadOnly = True
        Me.Txt_Km_Atual.Size = New System.Drawing.Size(159, 23)
        Me.Txt_Km_Atual.TabIndex = 11
        Me.Txt_Km_Atual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Indicativo
        '
        Me.Lbl_Indicativo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Indicativo.AutoSize = True
        Me.Lbl_Indicativo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Indicativo.Location = New System.Drawing.Point(154, 10)
        Me.Lbl_Indicativo.Name = "Lbl_Indicativo"
        Me.Lbl_Indicativo.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_Indicativo.TabIndex = 2
        Me.Lbl_Indicativo.Text = "Indicativo:"
        Me.Lbl_Indicativo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Placa
        '
        Me.Lbl_Placa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Placa.AutoSize = True
        Me.Lbl_Placa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Placa.Location = New System.Drawing.Point(3, 10)
        Me.Lbl_Placa.Name = "Lbl_Placa"
        Me.Lbl_Placa.Size = New System.Drawing.Size(38, 15)
        Me.Lbl_Placa.TabIndex = 0
        Me.Lbl_Placa.Text = "Placa:"
        Me.Lbl_Placa.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Km_Atual
        '
        Me.Lbl_Km_Atual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Km_Atual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Km_Atual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Km_Atual.Location = New System.Drawing.Point(524, 152)
        Me.Lbl_Km_Atual.Name = "Lbl_Km_Atual"
        Me.Lbl_Km_Atual.Size = New System.Drawing.Size(159, 23)
        Me.Lbl_Km_Atual.TabIndex = 10
        Me.Lbl_Km_Atual.Text = "Último Km"
        Me.Lbl_Km_Atual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pbx_Imagem_Lado
        '
        Me.Pbx_Imagem_Lado.BackColor = System.Drawing.SystemColors.Control
        Me.Pbx_Imagem_Lado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pbx_Imagem_Lado.Location = New System.Drawing.Point(-1, 34)
        Me.Pbx_Imagem_Lado.Name = "Pbx_Imagem_Lado"
        Me.Pbx_Imagem_Lado.Size = New System.Drawing.Size(526, 162)
        Me.Pbx_Imagem_Lado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pbx_Imagem_Lado.TabIndex = 77
        Me.Pbx_Imagem_Lado.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Pbx_Imagem_Lado, "Duplo Clique para Carregar uma Imagem Lateral")
        '
        'Txt_Km_Aquisicao
        '
        Me.Txt_Km_Aquisicao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Km_Aquisicao.Location = New System.Drawing.Point(89, 455)
        Me.Txt_Km_Aquisicao.MaxLength = 11
        Me.Txt_Km_Aquisicao.Name = "Txt_Km_Aquisicao"
        Me.Txt_Km_Aquisicao.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Km_Aquisicao.TabIndex = 88
        Me.Txt_Km_Aquisicao.Text = "0"
        Me.Txt_Km_Aquisicao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Km_Aquisicao
        '
        Me.Lbl_Km_Aquisicao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Km_Aquisicao.AutoSize = True
        Me.Lbl_Km_Aquisicao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Km_Aquisicao.Location = New System.Drawing.Point(6, 459)
        Me.Lbl_Km_Aquisicao.Name = "Lbl_Km_Aquisicao"
        Me.Lbl_Km_Aquisicao.Size = New System.Drawing.Size(83, 15)
        Me.Lbl_Km_Aquisicao.TabIndex = 87
        Me.Lbl_Km_Aquisicao.Text = "Km Aquisição:"
        Me.Lbl_Km_Aquisicao.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Btn_Reg_Ult_Patrimonio
        '
        Me.Btn_Reg_Ult_Patrimonio.Image = My.Resources.Resources.seta_ultimo
        Me.Btn_Reg_Ult_Patrimonio.Location = New System.Drawing.Point(315, 223)
        Me.Btn_Reg_Ult_Patrimonio.Name = "Btn_Reg_Ult_Patrimonio"
        Me.Btn_Reg_Ult_Patrimonio.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ult_Patrimonio.TabIndex = 65
        Me.Btn_Reg_Ult_Patrimonio.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ult_Patrimonio, "Último Registro ")
        Me.Btn_Reg_Ult_Patrimonio.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Pri_Patrimonio
        '
        Me.Btn_Reg_Pri_Patrimonio.Image = My.Resources.Resources.seta_primeiro
        Me.Btn_Reg_Pri_Patrimonio.Location = New System.Drawing.Point(246, 223)
        Me.Btn_Reg_Pri_Patrimonio.Name = "Btn_Reg_Pri_Patrimonio"
        Me.Btn_Reg_Pri_Patrimonio.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Pri_Patrimonio.TabIndex = 62
        Me.Btn_Reg_Pri_Patrimonio.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Pri_Patrimonio, "Primeiro Registro ")
        Me.Btn_Reg_Pri_Patrimonio.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Prox_Patrimonio
        '
        Me.Btn_Reg_Prox_Patrimonio.Image = My.Resources.Resources.seta_proximo
        Me.Btn_Reg_Prox_Patrimonio.Location = New System.Drawing.Point(292, 223)
        Me.Btn_Reg_Prox_Patrimonio.Name = "Btn_Reg_Prox_Patrimonio"
        Me.Btn_Reg_Prox_Patrimonio.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Prox_Patrimonio.TabIndex = 64
        Me.Btn_Reg_Prox_Patrimonio.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Prox_Patrimonio, "Próximo Registro ")
        Me.Btn_Reg_Prox_Patrimonio.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ant_Patrimonio
        '
        Me.Btn_Reg_Ant_Patrimonio.Image = My.Resources.Resources.seta_anterior
        Me.Btn_Reg_Ant_Patrimonio.Location = New System.Drawing.Point(269, 223)
        Me.Btn_Reg_Ant_Patrimonio.Name = "Btn_Reg_Ant_Patrimonio"
        Me.Btn_Reg_Ant_Patrimonio.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ant_Patrimonio.TabIndex = 63
        Me.Btn_Reg_Ant_Patrimonio.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ant_Patrimonio, "Registro Anterior ")
        Me.Btn_Reg_Ant_Patrimonio.UseVisualStyleBackColor = True
        '
        'Lbl_Patrimonio
        '
        Me.Lbl_Patrimonio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Patrimonio.AutoSize = True
        Me.Lbl_Patrimonio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Patrimonio.Location = New System.Drawing.Point(6, 227)
        Me.Lbl_Patrimonio.Name = "Lbl_Patrimonio"
        Me.Lbl_Patrimonio.Size = New System.Drawing.Size(69, 15)
        Me.Lbl_Patrimonio.TabIndex = 59
        Me.Lbl_Patrimonio.Text = "Patrimônio:"
        Me.Lbl_Patrimonio.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Patrimonio
        '
        Me.Txt_Ds_Patrimonio.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Patrimonio.Enabled = False
        Me.Txt_Ds_Patrimonio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Patrimonio.Location = New System.Drawing.Point(344, 223)
        Me.Txt_Ds_Patrimonio.MaxLength = 255
        Me.Txt_Ds_Patrimonio.Name = "Txt_Ds_Patrimonio"
        Me.Txt_Ds_Patrimonio.Size = New System.Drawing.Size(565, 23)
        Me.Txt_Ds_Patrimonio.TabIndex = 66
        Me.Txt_Ds_Patrimonio.TabStop = False
        '
        'Btn_Localiza_Patrimonio
        '
        Me.Btn_Localiza_Patrimonio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Patrimonio.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Patrimonio.Location = New System.Drawing.Point(223, 223)
        Me.Btn_Localiza_Patrimonio.Name = "Btn_Localiza_Patrimonio"
        Me.Btn_Localiza_Patrimonio.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Patrimonio.TabIndex = 61
        Me.Btn_Localiza_Patrimonio.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Patrimonio, "Localiza ")
        Me.Btn_Localiza_Patrimonio.UseVisualStyleBackColor = True
        '
        'Txt_Id_Patrimonio
        '
        Me.Txt_Id_Patrimonio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Patrimonio.Location = New System.Drawing.Point(89, 223)
        Me.Txt_Id_Patrimonio.MaxLength = 20
        Me.Txt_Id_Patrimonio.Name = "Txt_Id_Patrimonio"
        Me.Txt_Id_Patrimonio.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Patrimonio.TabIndex = 60
        Me.Txt_Id_Patrimonio.Text = "0"
        Me.Txt_Id_Patrimonio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Dt_Aquisicao
        '
        Me.Lbl_Dt_Aquisicao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Dt_Aquisicao.AutoSize = True
        Me.Lbl_Dt_Aquisicao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dt_Aquisicao.Location = New System.Drawing.Point(6, 430)
        Me.Lbl_Dt_Aquisicao.Name = "Lbl_Dt_Aquisicao"
        Me.Lbl_Dt_Aquisicao.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_Dt_Aquisicao.TabIndex = 85
        Me.Lbl_Dt_Aquisicao.Text = "Aquisição:"
        Me.Lbl_Dt_Aquisicao.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Dtp_Dt_Aquisicao
        '
        Me.Dtp_Dt_Aquisicao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Dt_Aquisicao.Location = New System.Drawing.Point(89, 426)
        Me.Dtp_Dt_Aquisicao.Name = "Dtp_Dt_Aquisicao"
        Me.Dtp_Dt_Aquisicao.Size = New System.Drawing.Size(95, 23)
        Me.Dtp_Dt_Aquisicao.TabIndex = 86
        '
        'Txt_Capacidade
        '
        Me.Txt_Capacidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Capacidade.Location = New System.Drawing.Point(89, 310)
        Me.Txt_Capacidade.MaxLength = 17
        Me.Txt_Capacidade.Name = "Txt_Capacidade"
        Me.Txt_Capacidade.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Capacidade.TabIndex = 78
        Me.Txt_Capacidade.Text = "0"
        Me.Txt_Capacidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Capacidade
        '
        Me.Lbl_Capacidade.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Capacidade.AutoSize = True
        Me.Lbl_Capacidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Capacidade.Location = New System.Drawing.Point(6, 313)
        Me.Lbl_Capacidade.Name = "Lbl_Capacidade"
        Me.Lbl_Capacidade.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Capacidade.TabIndex = 77
        Me.Lbl_Capacidade.Text = "Cap.Carga:"
        Me.Lbl_Capacidade.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Versao
        '
        Me.Txt_Versao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Versao.Location = New System.Drawing.Point(89, 107)
        Me.Txt_Versao.MaxLength = 50
        Me.Txt_Versao.Name = "Txt_Versao"
        Me.Txt_Versao.Size = New System.Drawing.Size(820, 23)
        Me.Txt_Versao.TabIndex = 28
        '
        'Lbl_Versao
        '
        Me.Lbl_Versao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Versao.AutoSize = True
        Me.Lbl_Versao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Versao.Location = New System.Drawing.Point(6, 111)
        Me.Lbl_Versao.Name = "Lbl_Versao"
        Me.Lbl_Versao.Size = New System.Drawing.Size(44, 15)
        Me.Lbl_Versao.TabIndex = 27
        Me.Lbl_Versao.Text = "Versão:"
        Me.Lbl_Versao.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Ano_Exercicio
        '
        Me.Lbl_Ano_Exercicio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Ano_Exercicio.AutoSize = True
        Me.Lbl_Ano_Exercicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ano_Exercicio.Location = New System.Drawing.Point(6, 401)
        Me.Lbl_Ano_Exercicio.Name = "Lbl_Ano_Exercicio"
        Me.Lbl_Ano_Exercicio.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_Ano_Exercicio.TabIndex = 83
        Me.Lbl_Ano_Exercicio.Text = "Ano Exercício:"
        Me.Lbl_Ano_Exercicio.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ano_Exercicio
        '
        Me.Txt_Ano_Exercicio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ano_Exercicio.Location = New System.Drawing.Point(89, 397)
        Me.Txt_Ano_Exercicio.MaxLength = 4
        Me.Txt_Ano_Exercicio.Name = "Txt_Ano_Exercicio"
        Me.Txt_Ano_Exercicio.Size = New System.Drawing.Size(51, 23)
        Me.Txt_Ano_Exercicio.TabIndex = 84
        Me.Txt_Ano_Exercicio.Text = "0"
        Me.Txt_Ano_Exercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Ano_Modelo
        '
        Me.Lbl_Ano_Modelo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Ano_Modelo.AutoSize = True
        Me.Lbl_Ano_Modelo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ano_Modelo.Location = New System.Drawing.Point(6, 372)
        Me.Lbl_Ano_Modelo.Name = "Lbl_Ano_Modelo"
        Me.Lbl_Ano_Modelo.Size = New System.Drawing.Size(76, 15)
        Me.Lbl_Ano_Modelo.TabIndex = 81
        Me.Lbl_Ano_Modelo.Text = "Ano Modelo:"
        Me.Lbl_Ano_Modelo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ano_Modelo
        '
        Me.Txt_Ano_Modelo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ano_Modelo.Location = New System.Drawing.Point(89, 368)
        Me.Txt_Ano_Modelo.MaxLength = 4
        Me.Txt_Ano_Modelo.Name = "Txt_Ano_Modelo"
        Me.Txt_Ano_Modelo.Size = New System.Drawing.Size(51, 23)
        Me.Txt_Ano_Modelo.TabIndex = 82
        Me.Txt_Ano_Modelo.Text = "0"
        Me.Txt_Ano_Modelo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Ano_Fabricacao
        '
        Me.Lbl_Ano_Fabricacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Ano_Fabricacao.AutoSize = True
        Me.Lbl_Ano_Fabricacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ano_Fabricacao.Location = New System.Drawing.Point(6, 343)
        Me.Lbl_Ano_Fabricacao.Name = "Lbl_Ano_Fabricacao"
        Me.Lbl_Ano_Fabricacao.Size = New System.Drawing.Size(70, 15)
        Me.Lbl_Ano_Fabricacao.TabIndex = 79
        Me.Lbl_Ano_Fabricacao.Text = "Ano Fabric.:"
        Me.Lbl_Ano_Fabricacao.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ano_Fabricacao
        '
        Me.Txt_Ano_Fabricacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ano_Fabricacao.Location = New System.Drawing.Point(89, 339)
        Me.Txt_Ano_Fabricacao.MaxLength = 4
        Me.Txt_Ano_Fabricacao.Name = "Txt_Ano_Fabricacao"
        Me.Txt_Ano_Fabricacao.Size = New System.Drawing.Size(51, 23)
        Me.Txt_Ano_Fabricacao.TabIndex = 80
        Me.Txt_Ano_Fabricacao.Text = "0"
        Me.Txt_Ano_Fabricacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Renavam
        '
        Me.Txt_Renavam.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Renavam.Location = New System.Drawing.Point(89, 281)
        Me.Txt_Renavam.MaxLength = 20
        Me.Txt_Renavam.Name = "Txt_Renavam"
        Me.Txt_Renavam.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Renavam.TabIndex = 76
        '
        'Lbl_Renavam
        '
        Me.Lbl_Renavam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Renavam.AutoSize = True
        Me.Lbl_Renavam.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Renavam.Location = New System.Drawing.Point(6, 285)
        Me.Lbl_Renavam.Name = "Lbl_Renavam"
        Me.Lbl_Renavam.Size = New System.Drawing.Size(59, 15)
        Me.Lbl_Renavam.TabIndex = 75
        Me.Lbl_Renavam.Text = "Renavam:"
        Me.Lbl_Renavam.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Btn_Reg_Ult_Tipo_Uso_Veiculo
        '
        Me.Btn_Reg_Ult_Tipo_Uso_Veiculo.Image = My.Resources.Resources.seta_ultimo
        Me.Btn_Reg_Ult_Tipo_Uso_Veiculo.Location = New System.Drawing.Point(315, 194)
        Me.Btn_Reg_Ult_Tipo_Uso_Veiculo.Name = "Btn_Reg_Ult_Tipo_Uso_Veiculo"
        Me.Btn_Reg_Ult_Tipo_Uso_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ult_Tipo_Uso_Veiculo.TabIndex = 55
        Me.Btn_Reg_Ult_Tipo_Uso_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ult_Tipo_Uso_Veiculo, "Último Registro")
        Me.Btn_Reg_Ult_Tipo_Uso_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Pri_Tipo_Uso_Veiculo
        '
        Me.Btn_Reg_Pri_Tipo_Uso_Veiculo.Image = My.Resources.Resources.seta_primeiro
        Me.Btn_Reg_Pri_Tipo_Uso_Veiculo.Location = New System.Drawing.Point(246, 194)
        Me.Btn_Reg_Pri_Tipo_Uso_Veiculo.Name = "Btn_Reg_Pri_Tipo_Uso_Veiculo"
        Me.Btn_Reg_Pri_Tipo_Uso_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Pri_Tipo_Uso_Veiculo.TabIndex = 52
        Me.Btn_Reg_Pri_Tipo_Uso_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Pri_Tipo_Uso_Veiculo, "Primeiro Registro")
        Me.Btn_Reg_Pri_Tipo_Uso_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Prox_Tipo_Uso_Veiculo
        '
        Me.Btn_Reg_Prox_Tipo_Uso_Veiculo.Image = My.Resources.Resources.seta_proximo
        Me.Btn_Reg_Prox_Tipo_Uso_Veiculo.Location = New System.Drawing.Point(292, 194)
        Me.Btn_Reg_Prox_Tipo_Uso_Veiculo.Name = "Btn_Reg_Prox_Tipo_Uso_Veiculo"
        Me.Btn_Reg_Prox_Tipo_Uso_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Prox_Tipo_Uso_Veiculo.TabIndex = 54
        Me.Btn_Reg_Prox_Tipo_Uso_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Prox_Tipo_Uso_Veiculo, "Próximo Registro")
        Me.Btn_Reg_Prox_Tipo_Uso_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ant_Tipo_Uso_Veiculo
        '
        Me.Btn_Reg_Ant_Tipo_Uso_Veiculo.Image = My.Resources.Resources.seta_anterior
        Me.Btn_Reg_Ant_Tipo_Uso_Veiculo.Location = New System.Drawing.Point(269, 194)
        Me.Btn_Reg_Ant_Tipo_Uso_Veiculo.Name = "Btn_Reg_Ant_Tipo_Uso_Veiculo"
        Me.Btn_Reg_Ant_Tipo_Uso_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ant_Tipo_Uso_Veiculo.TabIndex = 53
        Me.Btn_Reg_Ant_Tipo_Uso_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ant_Tipo_Uso_Veiculo, "Registro Anterior")
        Me.Btn_Reg_Ant_Tipo_Uso_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Cadastro_Tipo_Uso_Veiculo
        '
        Me.Btn_Cadastro_Tipo_Uso_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cadastro_Tipo_Uso_Veiculo.Image = My.Resources.Resources.add1
        Me.Btn_Cadastro_Tipo_Uso_Veiculo.Location = New System.Drawing.Point(338, 194)
        Me.Btn_Cadastro_Tipo_Uso_Veiculo.Name = "Btn_Cadastro_Tipo_Uso_Veiculo"
        Me.Btn_Cadastro_Tipo_Uso_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Cadastro_Tipo_Uso_Veiculo.TabIndex = 56
        Me.Btn_Cadastro_Tipo_Uso_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Cadastro_Tipo_Uso_Veiculo, "Cadastro")
        Me.Btn_Cadastro_Tipo_Uso_Veiculo.UseVisualStyleBackColor = True
        '
        'Txt_Sg_Tipo_Uso_Veiculo
        '
        Me.Txt_Sg_Tipo_Uso_Veiculo.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Tipo_Uso_Veiculo.Enabled = False
        Me.Txt_Sg_Tipo_Uso_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Tipo_Uso_Veiculo.Location = New System.Drawing.Point(365, 194)
        Me.Txt_Sg_Tipo_Uso_Veiculo.MaxLength = 20
        Me.Txt_Sg_Tipo_Uso_Veiculo.Name = "Txt_Sg_Tipo_Uso_Veiculo"
        Me.Txt_Sg_Tipo_Uso_Veiculo.Size = New System.Drawing.Size(42, 23)
        Me.Txt_Sg_Tipo_Uso_Veiculo.TabIndex = 57
        Me.Txt_Sg_Tipo_Uso_Veiculo.TabStop = False
        Me.Txt_Sg_Tipo_Uso_Veiculo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Tipo_Uso_Veiculo
        '
        Me.Lbl_Tipo_Uso_Veiculo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Tipo_Uso_Veiculo.AutoSize = True
        Me.Lbl_Tipo_Uso_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tipo_Uso_Veiculo.Location = New System.Drawing.Point(6, 198)
        Me.Lbl_Tipo_Uso_Veiculo.Name = "Lbl_Tipo_Uso_Veiculo"
        Me.Lbl_Tipo_Uso_Veiculo.Size = New System.Drawing.Size(56, 15)
        Me.Lbl_Tipo_Uso_Veiculo.TabIndex = 49
        Me.Lbl_Tipo_Uso_Veiculo.Text = "Tipo Uso:"
        Me.Lbl_Tipo_Uso_Veiculo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Tipo_Uso_Veiculo
        '
        Me.Txt_Ds_Tipo_Uso_Veiculo.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Tipo_Uso_Veiculo.Enabled = False
        Me.Txt_Ds_Tipo_Uso_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Tipo_Uso_Veiculo.Location = New System.Drawing.Point(413, 194)
        Me.Txt_Ds_Tipo_Uso_Veiculo.MaxLength = 255
        Me.Txt_Ds_Tipo_Uso_Veiculo.Name = "Txt_Ds_Tipo_Uso_Veiculo"
        Me.Txt_Ds_Tipo_Uso_Veiculo.Size = New System.Drawing.Size(496, 23)
        Me.Txt_Ds_Tipo_Uso_Veiculo.TabIndex = 58
        Me.Txt_Ds_Tipo_Uso_Veiculo.TabStop = False
        '
        'Btn_Localiza_Tipo_Uso_Veiculo
        '
        Me.Btn_Localiza_Tipo_Uso_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Tipo_Uso_Veiculo.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Tipo_Uso_Veiculo.Location = New System.Drawing.Point(223, 194)
        Me.Btn_Localiza_Tipo_Uso_Veiculo.Name = "Btn_Localiza_Tipo_Uso_Veiculo"
        Me.Btn_Localiza_Tipo_Uso_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Tipo_Uso_Veiculo.TabIndex = 51
        Me.Btn_Localiza_Tipo_Uso_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Tipo_Uso_Veiculo, "Localiza")
        Me.Btn_Localiza_Tipo_Uso_Veiculo.UseVisualStyleBackColor = True
        '
        'Txt_Id_Tipo_Uso_Veiculo
        '
        Me.Txt_Id_Tipo_Uso_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Tipo_Uso_Veiculo.Location = New System.Drawing.Point(89, 194)
        Me.Txt_Id_Tipo_Uso_Veiculo.MaxLength = 20
        Me.Txt_Id_Tipo_Uso_Veiculo.Name = "Txt_Id_Tipo_Uso_Veiculo"
        Me.Txt_Id_Tipo_Uso_Veiculo.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Tipo_Uso_Veiculo.TabIndex = 50
        Me.Txt_Id_Tipo_Uso_Veiculo.Text = "0"
        Me.Txt_Id_Tipo_Uso_Veiculo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_Reg_Ult_Tipo_Combustivel_Veiculo
        '
        Me.Btn_Reg_Ult_Tipo_Combustivel_Veiculo.Image = My.Resources.Resources.seta_ultimo
        Me.Btn_Reg_Ult_Tipo_Combustivel_Veiculo.Location = New System.Drawing.Point(315, 136)
        Me.Btn_Reg_Ult_Tipo_Combustivel_Veiculo.Name = "Btn_Reg_Ult_Tipo_Combustivel_Veiculo"
        Me.Btn_Reg_Ult_Tipo_Combustivel_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ult_Tipo_Combustivel_Veiculo.TabIndex = 35
        Me.Btn_Reg_Ult_Tipo_Combustivel_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ult_Tipo_Combustivel_Veiculo, "Último Registro")
        Me.Btn_Reg_Ult_Tipo_Combustivel_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Pri_Tipo_Combustivel_Veiculo
        '
        Me.Btn_Reg_Pri_Tipo_Combustivel_Veiculo.Image = My.Resources.Resources.seta_primeiro
        Me.Btn_Reg_Pri_Tipo_Combustivel_Veiculo.Location = New System.Drawing.Point(246, 136)
        Me.Btn_Reg_Pri_Tipo_Combustivel_Veiculo.Name = "Btn_Reg_Pri_Tipo_Combustivel_Veiculo"
        Me.Btn_Reg_Pri_Tipo_Combustivel_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Pri_Tipo_Combustivel_Veiculo.TabIndex = 32
        Me.Btn_Reg_Pri_Tipo_Combustivel_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Pri_Tipo_Combustivel_Veiculo, "Primeiro Registro")
        Me.Btn_Reg_Pri_Tipo_Combustivel_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Prox_Tipo_Combustivel_Veiculo
        '
        Me.Btn_Reg_Prox_Tipo_Combustivel_Veiculo.Image = My.Resources.Resources.seta_proximo
        Me.Btn_Reg_Prox_Tipo_Combustivel_Veiculo.Location = New System.Drawing.Point(292, 136)
        Me.Btn_Reg_Prox_Tipo_Combustivel_Veiculo.Name = "Btn_Reg_Prox_Tipo_Combustivel_Veiculo"
        Me.Btn_Reg_Prox_Tipo_Combustivel_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Prox_Tipo_Combustivel_Veiculo.TabIndex = 34
        Me.Btn_Reg_Prox_Tipo_Combustivel_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Prox_Tipo_Combustivel_Veiculo, "Próximo Registro")
        Me.Btn_Reg_Prox_Tipo_Combustivel_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ant_Tipo_Combustivel_Veiculo
        '
        Me.Btn_Reg_Ant_Tipo_Combustivel_Veiculo.Image = My.Resources.Resources.seta_anterior
        Me.Btn_Reg_Ant_Tipo_Combustivel_Veiculo.Location = New System.Drawing.Point(269, 136)
        Me.Btn_Reg_Ant_Tipo_Combustivel_Veiculo.Name = "Btn_Reg_Ant_Tipo_Combustivel_Veiculo"
        Me.Btn_Reg_Ant_Tipo_Combustivel_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ant_Tipo_Combustivel_Veiculo.TabIndex = 33
        Me.Btn_Reg_Ant_Tipo_Combustivel_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ant_Tipo_Combustivel_Veiculo, "Registro Anterior")
        Me.Btn_Reg_Ant_Tipo_Combustivel_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Cadastro_Tipo_Combustivel_Veiculo
        '
        Me.Btn_Cadastro_Tipo_Combustivel_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cadastro_Tipo_Combustivel_Veiculo.Image = My.Resources.Resources.add1
        Me.Btn_Cadastro_Tipo_Combustivel_Veiculo.Location = New System.Drawing.Point(338, 136)
        Me.Btn_Cadastro_Tipo_Combustivel_Veiculo.Name = "Btn_Cadastro_Tipo_Combustivel_Veiculo"
        Me.Btn_Cadastro_Tipo_Combustivel_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Cadastro_Tipo_Combustivel_Veiculo.TabIndex = 36
        Me.Btn_Cadastro_Tipo_Combustivel_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Cadastro_Tipo_Combustivel_Veiculo, "Cadastro")
        Me.Btn_Cadastro_Tipo_Combustivel_Veiculo.UseVisualStyleBackColor = True
        '
        'Txt_Sg_Tipo_Combustivel_Veiculo
        '
        Me.Txt_Sg_Tipo_Combustivel_Veiculo.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Tipo_Combustivel_Veiculo.Enabled = False
        Me.Txt_Sg_Tipo_Combustivel_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Tipo_Combustivel_Veiculo.Location = New System.Drawing.Point(365, 136)
        Me.Txt_Sg_Tipo_Combustivel_Veiculo.MaxLength = 3
        Me.Txt_Sg_Tipo_Combustivel_Veiculo.Name = "Txt_Sg_Tipo_Combustivel_Veiculo"
        Me.Txt_Sg_Tipo_Combustivel_Veiculo.Size = New System.Drawing.Size(42, 23)
        Me.Txt_Sg_Tipo_Combustivel_Veiculo.TabIndex = 37
        Me.Txt_Sg_Tipo_Combustivel_Veiculo.TabStop = False
        Me.Txt_Sg_Tipo_Combustivel_Veiculo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Tipo_Combustivel_Veiculo
        '
        Me.Lbl_Tipo_Combustivel_Veiculo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Tipo_Combustivel_Veiculo.AutoSize = True
        Me.Lbl_Tipo_Combustivel_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tipo_Combustivel_Veiculo.Location = New System.Drawing.Point(6, 140)
        Me.Lbl_Tipo_Combustivel_Veiculo.Name = "Lbl_Tipo_Combustivel_Veiculo"
        Me.Lbl_Tipo_Combustivel_Veiculo.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_Tipo_Combustivel_Veiculo.TabIndex = 29
        Me.Lbl_Tipo_Combustivel_Veiculo.Text = "Combustível:"
        Me.Lbl_Tipo_Combustivel_Veiculo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Tipo_Combustivel_Veiculo
        '
        Me.Txt_Ds_Tipo_Combustivel_Veiculo.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Tipo_Combustivel_Veiculo.Enabled = False
        Me.Txt_Ds_Tipo_Combustivel_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Tipo_Combustivel_Veiculo.Location = New System.Drawing.Point(413, 136)
        Me.Txt_Ds_Tipo_Combustivel_Veiculo.MaxLength = 255
        Me.Txt_Ds_Tipo_Combustivel_Veiculo.Name = "Txt_Ds_Tipo_Combustivel_Veiculo"
        Me.Txt_Ds_Tipo_Combustivel_Veiculo.Size = New System.Drawing.Size(496, 23)
        Me.Txt_Ds_Tipo_Combustivel_Veiculo.TabIndex = 38
        Me.Txt_Ds_Tipo_Combustivel_Veiculo.TabStop = False
        '
        'Btn_Localiza_Tipo_Combustivel_Veiculo
        '
        Me.Btn_Localiza_Tipo_Combustivel_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Tipo_Combustivel_Veiculo.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Tipo_Combustivel_Veiculo.Location = New System.Drawing.Point(223, 136)
        Me.Btn_Localiza_Tipo_Combustivel_Veiculo.Name = "Btn_Localiza_Tipo_Combustivel_Veiculo"
        Me.Btn_Localiza_Tipo_Combustivel_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Tipo_Combustivel_Veiculo.TabIndex = 31
        Me.Btn_Localiza_Tipo_Combustivel_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Tipo_Combustivel_Veiculo, "Localiza")
        Me.Btn_Localiza_Tipo_Combustivel_Veiculo.UseVisualStyleBackColor = True
        '
        'Txt_Id_Tipo_Combustivel_Veiculo
        '
        Me.Txt_Id_Tipo_Combustivel_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Tipo_Combustivel_Veiculo.Location = New System.Drawing.Point(89, 136)
        Me.Txt_Id_Tipo_Combustivel_Veiculo.MaxLength = 20
        Me.Txt_Id_Tipo_Combustivel_Veiculo.Name = "Txt_Id_Tipo_Combustivel_Veiculo"
        Me.Txt_Id_Tipo_Combustivel_Veiculo.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Tipo_Combustivel_Veiculo.TabIndex = 30
        Me.Txt_Id_Tipo_Combustivel_Veiculo.Text = "0"
        Me.Txt_Id_Tipo_Combustivel_Veiculo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_Reg_Ult_Tipo_Modelo_Veiculo
        '
        Me.Btn_Reg_Ult_Tipo_Modelo_Veiculo.Image = My.Resources.Resources.seta_ultimo
        Me.Btn_Reg_Ult_Tipo_Modelo_Veiculo.Location = New System.Drawing.Point(315, 78)
        Me.Btn_Reg_Ult_Tipo_Modelo_Veiculo.Name = "Btn_Reg_Ult_Tipo_Modelo_Veiculo"
        Me.Btn_Reg_Ult_Tipo_Modelo_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ult_Tipo_Modelo_Veiculo.TabIndex = 23
        Me.Btn_Reg_Ult_Tipo_Modelo_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ult_Tipo_Modelo_Veiculo, "Último Registro")
        Me.Btn_Reg_Ult_Tipo_Modelo_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Pri_Tipo_Modelo_Veiculo
        '
        Me.Btn_Reg_Pri_Tipo_Modelo_Veiculo.Image = My.Resources.Resources.seta_primeiro
        Me.Btn_Reg_Pri_Tipo_Modelo_Veiculo.Location = New System.Drawing.Point(246, 78)
        Me.Btn_Reg_Pri_Tipo_Modelo_Veiculo.Name = "Btn_Reg_Pri_Tipo_Modelo_Veiculo"
        Me.Btn_Reg_Pri_Tipo_Modelo_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Pri_Tipo_Modelo_Veiculo.TabIndex = 20
        Me.Btn_Reg_Pri_Tipo_Modelo_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Pri_Tipo_Modelo_Veiculo, "Primeiro Registro")
        Me.Btn_Reg_Pri_Tipo_Modelo_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Prox_Tipo_Modelo_Veiculo
        '
        Me.Btn_Reg_Prox_Tipo_Modelo_Veiculo.Image = My.Resources.Resources.seta_proximo
        Me.Btn_Reg_Prox_Tipo_Modelo_Veiculo.Location = New System.Drawing.Point(292, 78)
        Me.Btn_Reg_Prox_Tipo_Modelo_Veiculo.Name = "Btn_Reg_Prox_Tipo_Modelo_Veiculo"
        Me.Btn_Reg_Prox_Tipo_Modelo_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Prox_Tipo_Modelo_Veiculo.TabIndex = 22
        Me.Btn_Reg_Prox_Tipo_Modelo_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Prox_Tipo_Modelo_Veiculo, "Próximo Registro")
        Me.Btn_Reg_Prox_Tipo_Modelo_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ant_Tipo_Modelo_Veiculo
        '
        Me.Btn_Reg_Ant_Tipo_Modelo_Veiculo.Image = My.Resources.Resources.seta_anterior
        Me.Btn_Reg_Ant_Tipo_Modelo_Veiculo.Location = New System.Drawing.Point(269, 78)
        Me.Btn_Reg_Ant_Tipo_Modelo_Veiculo.Name = "Btn_Reg_Ant_Tipo_Modelo_Veiculo"
        Me.Btn_Reg_Ant_Tipo_Modelo_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ant_Tipo_Modelo_Veiculo.TabIndex = 21
        Me.Btn_Reg_Ant_Tipo_Modelo_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ant_Tipo_Modelo_Veiculo, "Registro Anterior")
        Me.Btn_Reg_Ant_Tipo_Modelo_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Cadastro_Tipo_Modelo_Veiculo
        '
        Me.Btn_Cadastro_Tipo_Modelo_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cadastro_Tipo_Modelo_Veiculo.Image = My.Resources.Resources.add1
        Me.Btn_Cadastro_Tipo_Modelo_Veiculo.Location = New System.Drawing.Point(338, 78)
        Me.Btn_Cadastro_Tipo_Modelo_Veiculo.Name = "Btn_Cadastro_Tipo_Modelo_Veiculo"
        Me.Btn_Cadastro_Tipo_Modelo_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Cadastro_Tipo_Modelo_Veiculo.TabIndex = 24
        Me.Btn_Cadastro_Tipo_Modelo_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Cadastro_Tipo_Modelo_Veiculo, "Cadastro")
        Me.Btn_Cadastro_Tipo_Modelo_Veiculo.UseVisualStyleBackColor = True
        '
        'Txt_Sg_Tipo_Modelo_Veiculo
        '
        Me.Txt_Sg_Tipo_Modelo_Veiculo.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Tipo_Modelo_Veiculo.Enabled = False
        Me.Txt_Sg_Tipo_Modelo_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Tipo_Modelo_Veiculo.Location = New System.Drawing.Point(365, 78)
        Me.Txt_Sg_Tipo_Modelo_Veiculo.MaxLength = 20
        Me.Txt_Sg_Tipo_Modelo_Veiculo.Name = "Txt_Sg_Tipo_Modelo_Veiculo"
        Me.Txt_Sg_Tipo_Modelo_Veiculo.Size = New System.Drawing.Size(224, 23)
        Me.Txt_Sg_Tipo_Modelo_Veiculo.TabIndex = 25
        Me.Txt_Sg_Tipo_Modelo_Veiculo.TabStop = False
        '
        'Lbl_Tipo_Modelo_Veiculo
        '
        Me.Lbl_Tipo_Modelo_Veiculo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Tipo_Modelo_Veiculo.AutoSize = True
        Me.Lbl_Tipo_Modelo_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tipo_Modelo_Veiculo.Location = New System.Drawing.Point(6, 82)
        Me.Lbl_Tipo_Modelo_Veiculo.Name = "Lbl_Tipo_Modelo_Veiculo"
        Me.Lbl_Tipo_Modelo_Veiculo.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_Tipo_Modelo_Veiculo.TabIndex = 17
        Me.Lbl_Tipo_Modelo_Veiculo.Text = "Modelo:"
        Me.Lbl_Tipo_Modelo_Veiculo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Txt_Ds_Tipo_Modelo_Veiculo
        '
        Me.Txt_Ds_Tipo_Modelo_Veiculo.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Tipo_Modelo_Veiculo.Enabled = False
        Me.Txt_Ds_Tipo_Modelo_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Tipo_Modelo_Veiculo.Location = New System.Drawing.Point(595, 78)
        Me.Txt_Ds_Tipo_Modelo_Veiculo.MaxLength = 255
        Me.Txt_Ds_Tipo_Modelo_Veiculo.Name = "Txt_Ds_Tipo_Modelo_Veiculo"
        Me.Txt_Ds_Tipo_Modelo_Veiculo.Size = New System.Drawing.Size(314, 23)
        Me.Txt_Ds_Tipo_Modelo_Veiculo.TabIndex = 26
        Me.Txt_Ds_Tipo_Modelo_Veiculo.TabStop = False
        '
        'Btn_Localiza_Tipo_Modelo_Veiculo
        '
        Me.Btn_Localiza_Tipo_Modelo_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Tipo_Modelo_Veiculo.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Tipo_Modelo_Veiculo.Location = New System.Drawing.Point(223, 78)
        Me.Btn_Localiza_Tipo_Modelo_Veiculo.Name = "Btn_Localiza_Tipo_Modelo_Veiculo"
        Me.Btn_Localiza_Tipo_Modelo_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Tipo_Modelo_Veiculo.TabIndex = 19
        Me.Btn_Localiza_Tipo_Modelo_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Tipo_Modelo_Veiculo, "Localiza")
        Me.Btn_Localiza_Tipo_Modelo_Veiculo.UseVisualStyleBackColor = True
        '
        'Txt_Id_Tipo_Modelo_Veiculo
        '
        Me.Txt_Id_Tipo_Modelo_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Tipo_Modelo_Veiculo.Location = New System.Drawing.Point(89, 78)
        Me.Txt_Id_Tipo_Modelo_Veiculo.MaxLength = 20
        Me.Txt_Id_Tipo_Modelo_Veiculo.Name = "Txt_Id_Tipo_Modelo_Veiculo"
        Me.Txt_Id_Tipo_Modelo_Veiculo.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Tipo_Modelo_Veiculo.TabIndex = 18
        Me.Txt_Id_Tipo_Modelo_Veiculo.Text = "0"
        Me.Txt_Id_Tipo_Modelo_Veiculo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_Reg_Ult_Tipo_Marca_Veiculo
        '
        Me.Btn_Reg_Ult_Tipo_Marca_Veiculo.Image = My.Resources.Resources.seta_ultimo
        Me.Btn_Reg_Ult_Tipo_Marca_Veiculo.Location = New System.Drawing.Point(315, 49)
        Me.Btn_Reg_Ult_Tipo_Marca_Veiculo.Name = "Btn_Reg_Ult_Tipo_Marca_Veiculo"
        Me.Btn_Reg_Ult_Tipo_Marca_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ult_Tipo_Marca_Veiculo.TabIndex = 13
        Me.Btn_Reg_Ult_Tipo_Marca_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ult_Tipo_Marca_Veiculo, "Último Registro")
        Me.Btn_Reg_Ult_Tipo_Marca_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Pri_Tipo_Marca_Veiculo
        '
        Me.Btn_Reg_Pri_Tipo_Marca_Veiculo.Image = My.Resources.Resources.seta_primeiro
        Me.Btn_Reg_Pri_Tipo_Marca_Veiculo.Location = New System.Drawing.Point(246, 49)
        Me.Btn_Reg_Pri_Tipo_Marca_Veiculo.Name = "Btn_Reg_Pri_Tipo_Marca_Veiculo"
        Me.Btn_Reg_Pri_Tipo_Marca_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Pri_Tipo_Marca_Veiculo.TabIndex = 10
        Me.Btn_Reg_Pri_Tipo_Marca_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Pri_Tipo_Marca_Veiculo, "Primeiro Registro")
        Me.Btn_Reg_Pri_Tipo_Marca_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Prox_Tipo_Marca_Veiculo
        '
        Me.Btn_Reg_Prox_Tipo_Marca_Veiculo.Image = My.Resources.Resources.seta_proximo
        Me.Btn_Reg_Prox_Tipo_Marca_Veiculo.Location = New System.Drawing.Point(292, 49)
        Me.Btn_Reg_Prox_Tipo_Marca_Veiculo.Name = "Btn_Reg_Prox_Tipo_Marca_Veiculo"
        Me.Btn_Reg_Prox_Tipo_Marca_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Prox_Tipo_Marca_Veiculo.TabIndex = 12
        Me.Btn_Reg_Prox_Tipo_Marca_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Prox_Tipo_Marca_Veiculo, "Próximo Registro")
        Me.Btn_Reg_Prox_Tipo_Marca_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Reg_Ant_Tipo_Marca_Veiculo
        '
        Me.Btn_Reg_Ant_Tipo_Marca_Veiculo.Image = My.Resources.Resources.seta_anterior
        Me.Btn_Reg_Ant_Tipo_Marca_Veiculo.Location = New System.Drawing.Point(269, 49)
        Me.Btn_Reg_Ant_Tipo_Marca_Veiculo.Name = "Btn_Reg_Ant_Tipo_Marca_Veiculo"
        Me.Btn_Reg_Ant_Tipo_Marca_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Reg_Ant_Tipo_Marca_Veiculo.TabIndex = 11
        Me.Btn_Reg_Ant_Tipo_Marca_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Reg_Ant_Tipo_Marca_Veiculo, "Registro Anterior")
        Me.Btn_Reg_Ant_Tipo_Marca_Veiculo.UseVisualStyleBackColor = True
        '
        'Btn_Cadastro_Tipo_Marca_Veiculo
        '
        Me.Btn_Cadastro_Tipo_Marca_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cadastro_Tipo_Marca_Veiculo.Image = My.Resources.Resources.add1
        Me.Btn_Cadastro_Tipo_Marca_Veiculo.Location = New System.Drawing.Point(338, 49)
        Me.Btn_Cadastro_Tipo_Marca_Veiculo.Name = "Btn_Cadastro_Tipo_Marca_Veiculo"
        Me.Btn_Cadastro_Tipo_Marca_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Cadastro_Tipo_Marca_Veiculo.TabIndex = 14
        Me.Btn_Cadastro_Tipo_Marca_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Cadastro_Tipo_Marca_Veiculo, "Cadastro")
        Me.Btn_Cadastro_Tipo_Marca_Veiculo.UseVisualStyleBackColor = True
        '
        'Txt_Sg_Tipo_Marca_Veiculo
        '
        Me.Txt_Sg_Tipo_Marca_Veiculo.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Sg_Tipo_Marca_Veiculo.Enabled = False
        Me.Txt_Sg_Tipo_Marca_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sg_Tipo_Marca_Veiculo.Location = New System.Drawing.Point(365, 49)
        Me.Txt_Sg_Tipo_Marca_Veiculo.MaxLength = 3
        Me.Txt_Sg_Tipo_Marca_Veiculo.Name = "Txt_Sg_Tipo_Marca_Veiculo"
        Me.Txt_Sg_Tipo_Marca_Veiculo.Size = New System.Drawing.Size(42, 23)
        Me.Txt_Sg_Tipo_Marca_Veiculo.TabIndex = 15
        Me.Txt_Sg_Tipo_Marca_Veiculo.TabStop = False
        Me.Txt_Sg_Tipo_Marca_Veiculo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Ds_Tipo_Marca_Veiculo
        '
        Me.Txt_Ds_Tipo_Marca_Veiculo.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Ds_Tipo_Marca_Veiculo.Enabled = False
        Me.Txt_Ds_Tipo_Marca_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ds_Tipo_Marca_Veiculo.Location = New System.Drawing.Point(413, 49)
        Me.Txt_Ds_Tipo_Marca_Veiculo.MaxLength = 255
        Me.Txt_Ds_Tipo_Marca_Veiculo.Name = "Txt_Ds_Tipo_Marca_Veiculo"
        Me.Txt_Ds_Tipo_Marca_Veiculo.Size = New System.Drawing.Size(496, 23)
        Me.Txt_Ds_Tipo_Marca_Veiculo.TabIndex = 16
        Me.Txt_Ds_Tipo_Marca_Veiculo.TabStop = False
        '
        'Btn_Localiza_Tipo_Marca_Veiculo
        '
        Me.Btn_Localiza_Tipo_Marca_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Tipo_Marca_Veiculo.Image = My.Resources.Resources.search1
        Me.Btn_Localiza_Tipo_Marca_Veiculo.Location = New System.Drawing.Point(223, 49)
        Me.Btn_Localiza_Tipo_Marca_Veiculo.Name = "Btn_Localiza_Tipo_Marca_Veiculo"
        Me.Btn_Localiza_Tipo_Marca_Veiculo.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localiza_Tipo_Marca_Veiculo.TabIndex = 9
        Me.Btn_Localiza_Tipo_Marca_Veiculo.TabStop = False
        Me.Ttp_TextoAjuda.SetToolTip(Me.Btn_Localiza_Tipo_Marca_Veiculo, "Localiza")
        Me.Btn_Localiza_Tipo_Marca_Veiculo.UseVisualStyleBackColor = True
        '
        'Txt_Id_Tipo_Marca_Veiculo
        '
        Me.Txt_Id_Tipo_Marca_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Tipo_Marca_Veiculo.Location = New System.Drawing.Point(89, 49)
        Me.Txt_Id_Tipo_Marca_Veiculo.MaxLength = 20
        Me.Txt_Id_Tipo_Marca_Veiculo.Name = "Txt_Id_Tipo_Marca_Veiculo"
        Me.Txt_Id_Tipo_Marca_Veiculo.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id_Tipo_Marca_Veiculo.TabIndex = 8
        Me.Txt_Id_Tipo_Marca_Veiculo.Text = "0"
        Me.Txt_Id_Tipo_Marca_Veiculo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Tipo_Marca_Veiculo
        '
        Me.Lbl_Tipo_Marca_Veiculo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Tipo_Marca_Veiculo.AutoSize = True
        Me.Lbl_Tipo_Marca_Veiculo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tipo_Marca_Veiculo.Location = New System.Drawing.Point(6, 53)
        Me.Lbl_Tipo_Marca_Veiculo.Name = "Lbl_Tipo_Marca_Veiculo"
        Me.Lbl_Tipo_Marca_Veiculo.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_Tipo_Marca_Veiculo.TabIndex = 7
        Me.Lbl_Tipo_Marca_Veiculo.Text = "Marca:"
        Me.Lbl_Tipo_Marca_Veiculo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Chk_Ativo
        '
        Me.Chk_Ativo.AutoSize = True
        Me.Chk_Ativo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_Ativo.Checked = True
        Me.Chk_Ativo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_Ativo.Enabled = False
        Me.Chk_Ativo.Location = New System.Drawing.Point(852, 22)
        Me.Chk_Ativo.Name = "Chk_Ativo"
        Me.Chk_Ativo.Size = New System.Drawing.Size(57, 19)
        Me.Chk_Ativo.TabIndex = 6
        Me.Chk_Ativo.TabStop = False
        Me.Chk_Ativo.Text = "Ativo:"
        Me.Chk_Ativo.UseVisualStyleBackColor = True
        '
        'Txt_Id
        '
        Me.Txt_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id.Location = New System.Drawing.Point(89, 20)
        Me.Txt_Id.MaxLength = 20
        Me.Txt_Id.Name = "Txt_Id"
        Me.Txt_Id.Size = New System.Drawing.Size(130, 23)
        Me.Txt_Id.TabIndex = 1
        Me.Txt_Id.Text = "0"
        Me.Txt_Id.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Id
        '
        Me.Lbl_Id.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Lbl_Id.AutoSize = True
        Me.Lbl_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id.Location = New System.Drawing.Point(6, 24)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id.TabIndex = 0
        Me.Lbl_Id.Text = "Código:"
        Me.Lbl_Id.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Ttp_TextoAjuda
        '
        Me.Ttp_TextoAjuda.AutoPopDelay = 5000
        Me.Ttp_TextoAjuda.InitialDelay = 1000
        Me.Ttp_TextoAjuda.ReshowDelay = 500
        Me.Ttp_TextoAjuda.ShowAlways = True
        '
        'Frm_Cadastro_Veiculo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(933, 565)
        Me.Controls.Add(Me.Gbx_Dados)
        Me.Controls.Add(Me.Sts_Barra_Situacao)
        Me.Controls.Add(Me.Tsp_Barra_Opcoes)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Cadastro_Veiculo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Veículo"
        Me.Tsp_Barra_Opcoes.ResumeLayout(False)
        Me.Tsp_Barra_Opcoes.PerformLayout()
        Me.Sts_Barra_Situacao.ResumeLayout(False)
        Me.Sts_Barra_Situacao.PerformLayout()
        Me.Gbx_Dados.ResumeLayout(False)
        Me.Gbx_Dados.PerformLayout()
        Me.Pnl_Veiculo.ResumeLayout(False)
        Me.Pnl_Veiculo.PerformLayout()
        CType(Me.Pbx_Logo_Marca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Placa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Identificacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Imagem_Lado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents Tsp_Barra_Opcoes As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Novo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Salvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Excluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Localizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Primeiro As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Anterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Proximo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Ultimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Fechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Sts_Barra_Situacao As System.Windows.Forms.StatusStrip
    Friend WithEvents Sts_Barra_Situacao_Tssl_Data_Cadastro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Situacao_Tssl_Ultima_Movimentacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Sts_Barra_Situacao_Tssl_Usuario_Data As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Gbx_Dados As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Ativo As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Id As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id As System.Windows.Forms.Label
    Friend WithEvents Ttp_TextoAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_Reg_Ult_Tipo_Marca_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Pri_Tipo_Marca_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Prox_Tipo_Marca_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ant_Tipo_Marca_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Cadastro_Tipo_Marca_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Txt_Sg_Tipo_Marca_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ds_Tipo_Marca_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Tipo_Marca_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Txt_Id_Tipo_Marca_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Tipo_Marca_Veiculo As System.Windows.Forms.Label
    Friend WithEvents Btn_Reg_Ult_Tipo_Modelo_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Pri_Tipo_Modelo_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Prox_Tipo_Modelo_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ant_Tipo_Modelo_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Cadastro_Tipo_Modelo_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Txt_Sg_Tipo_Modelo_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Tipo_Modelo_Veiculo As System.Windows.Forms.Label
    Friend WithEvents Txt_Ds_Tipo_Modelo_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Tipo_Modelo_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Txt_Id_Tipo_Modelo_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Reg_Ult_Tipo_Combustivel_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Pri_Tipo_Combustivel_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Prox_Tipo_Combustivel_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ant_Tipo_Combustivel_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Cadastro_Tipo_Combustivel_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Txt_Sg_Tipo_Combustivel_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Tipo_Combustivel_Veiculo As System.Windows.Forms.Label
    Friend WithEvents Txt_Ds_Tipo_Combustivel_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Tipo_Combustivel_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Txt_Id_Tipo_Combustivel_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Reg_Ult_Tipo_Uso_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Pri_Tipo_Uso_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Prox_Tipo_Uso_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ant_Tipo_Uso_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Btn_Cadastro_Tipo_Uso_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Txt_Sg_Tipo_Uso_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Tipo_Uso_Veiculo As System.Windows.Forms.Label
    Friend WithEvents Txt_Ds_Tipo_Uso_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Tipo_Uso_Veiculo As System.Windows.Forms.Button
    Friend WithEvents Txt_Id_Tipo_Uso_Veiculo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Renavam As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Renavam As System.Windows.Forms.Label
    Friend WithEvents Lbl_Placa As System.Windows.Forms.Label
    Friend WithEvents Txt_Placa As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Ano_Exercicio As System.Windows.Forms.Label
    Friend WithEvents Txt_Ano_Exercicio As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Ano_Modelo As System.Windows.Forms.Label
    Friend WithEvents Txt_Ano_Modelo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Ano_Fabricacao As System.Windows.Forms.Label
    Friend WithEvents Txt_Ano_Fabricacao As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Versao As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Versao As System.Windows.Forms.Label
    Friend WithEvents Chk_Munck As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Capacidade As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Capacidade As System.Windows.Forms.Label
    Friend WithEvents Txt_Indicativo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Indicativo As System.Windows.Forms.Label
    Friend WithEvents Lbl_Dt_Aquisicao As System.Windows.Forms.Label
    Friend WithEvents Dtp_Dt_Aquisicao As System.Windows.Forms.DateTimePicker
    Friend WithEvents Btn_Reg_Ult_Patrimonio As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Pri_Patrimonio As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Prox_Patrimonio As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ant_Patrimonio As System.Windows.Forms.Button
    Friend WithEvents Lbl_Patrimonio As System.Windows.Forms.Label
    Friend WithEvents Txt_Ds_Patrimonio As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Patrimonio As System.Windows.Forms.Button
    Friend WithEvents Txt_Id_Patrimonio As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_Veiculo As System.Windows.Forms.Panel
    Friend WithEvents Txt_Km_Atual As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Km_Atual As System.Windows.Forms.Label
    Friend WithEvents Txt_Km_Aquisicao As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Km_Aquisicao As System.Windows.Forms.Label
    Friend WithEvents Pbx_Logo_Marca As System.Windows.Forms.PictureBox
    Friend WithEvents Pbx_Imagem_Lado As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Reg_Ult_Veiculo_BD_Veiculos As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Pri_Veiculo_BD_Veiculos As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Prox_Veiculo_BD_Veiculos As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ant_Veiculo_BD_Veiculos As System.Windows.Forms.Button
    Friend WithEvents Lbl_Veiculo_BD_Veiculos As System.Windows.Forms.Label
    Friend WithEvents Txt_Ds_Veiculo_BD_Veiculos As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Veiculo_BD_Veiculos As System.Windows.Forms.Button
    Friend WithEvents Txt_Id_Veiculo_BD_Veiculos As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Img_Placa As System.Windows.Forms.Label
    Friend WithEvents Pbx_Placa As System.Windows.Forms.PictureBox
    Friend WithEvents Pbx_Identificacao As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_Sigla As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Sigla As System.Windows.Forms.Label
    Friend WithEvents Txt_Descricao As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Descricao As System.Windows.Forms.Label
    Friend WithEvents Btn_Reg_Ult_Veiculo_Proprietario As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Pri_Veiculo_Proprietario As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Prox_Veiculo_Proprietario As System.Windows.Forms.Button
    Friend WithEvents Btn_Reg_Ant_Veiculo_Proprietario As System.Windows.Forms.Button
    Friend WithEvents Btn_Cadastro_Veiculo_Proprietario As System.Windows.Forms.Button
    Friend WithEvents Txt_Sg_Veiculo_Proprietario As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Veiculo_Proprietario As System.Windows.Forms.Label
    Friend WithEvents Txt_Ds_Veiculo_Proprietario As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Localiza_Veiculo_Proprietario As System.Windows.Forms.Button
    Friend WithEvents Txt_Id_Veiculo_Proprietario As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Img_Marca_Proprietario_Uso As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Img_Modelo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Img_Versao As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Img_Indicativo As System.Windows.Forms.TextBox
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Padrao As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Imprimir As System.Windows.Forms.ToolStripButton

    Private ICtrl_Fields_Control_Search() As System.Windows.Forms.Control
End Class
