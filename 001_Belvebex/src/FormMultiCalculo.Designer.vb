<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMultiCalculo
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim LblEmissao As System.Windows.Forms.Label
        Dim lblDataFat As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMultiCalculo))
        Me.painelCabecalho = New System.Windows.Forms.Panel()
        Me.pdVencimento = New System.Windows.Forms.DateTimePicker()
        Me.BtExportarExcel_1 = New System.Windows.Forms.Button()
        Me.btComissaoSel = New System.Windows.Forms.Button()
        Me.btComissaoTodas = New System.Windows.Forms.Button()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.btCalculoComissao = New System.Windows.Forms.Button()
        Me.pdCompComissao = New System.Windows.Forms.DateTimePicker()
        Me.btReabrirComissoes = New System.Windows.Forms.Button()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.btConsultaPlanos = New System.Windows.Forms.Button()
        Me.btCalculaPlanos = New System.Windows.Forms.Button()
        Me.pdCompPlano = New System.Windows.Forms.DateTimePicker()
        Me.bt_reabrir = New System.Windows.Forms.Button()
        Me.btImprimir = New System.Windows.Forms.Button()
        Me.gpFatura = New System.Windows.Forms.GroupBox()
        Me.tbPedido = New System.Windows.Forms.TextBox()
        Me.tbTitulo = New System.Windows.Forms.TextBox()
        Me.pdRelComissao = New System.Windows.Forms.DateTimePicker()
        Me.LblRepresentante = New System.Windows.Forms.Label()
        Me.cbRepres = New C1.Win.C1List.C1Combo()
        Me.btConsultaComissoes = New System.Windows.Forms.Button()
        Me.gpItens = New System.Windows.Forms.GroupBox()
        Me.painelGrid = New System.Windows.Forms.Panel()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.DialogoBox = New System.Windows.Forms.SaveFileDialog()
        Me.btConsultaComGerentes = New System.Windows.Forms.Button()
        Me.label5 = New System.Windows.Forms.Label()
        Me.cbGerente = New C1.Win.C1List.C1Combo()
        LblEmissao = New System.Windows.Forms.Label()
        lblDataFat = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Me.painelCabecalho.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.gpFatura.SuspendLayout()
        CType(Me.cbRepres, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpItens.SuspendLayout()
        CType(Me.cbGerente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblEmissao
        '
        LblEmissao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblEmissao.AutoSize = True
        LblEmissao.Location = New System.Drawing.Point(41, 23)
        LblEmissao.Name = "LblEmissao"
        LblEmissao.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        LblEmissao.Size = New System.Drawing.Size(69, 13)
        LblEmissao.TabIndex = 208
        LblEmissao.Text = "Competência"
        LblEmissao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDataFat
        '
        lblDataFat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblDataFat.AutoSize = True
        lblDataFat.Location = New System.Drawing.Point(41, 23)
        lblDataFat.Name = "label1"
        lblDataFat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        lblDataFat.Size = New System.Drawing.Size(69, 13)
        lblDataFat.TabIndex = 208
        lblDataFat.Text = "Competência"
        lblDataFat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(67, 26)
        Label1.Name = "label2"
        Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Label1.Size = New System.Drawing.Size(69, 13)
        Label1.TabIndex = 295
        Label1.Text = "Competência"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(46, 89)
        Label2.Name = "label3"
        Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Label2.Size = New System.Drawing.Size(67, 13)
        Label2.TabIndex = 298
        Label2.Text = "Listar Planos"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(242, 139)
        Label3.Name = "label4"
        Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Label3.Size = New System.Drawing.Size(35, 13)
        Label3.TabIndex = 298
        Label3.Text = "Título"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(1079, 111)
        Label4.Name = "label6"
        Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Label4.Size = New System.Drawing.Size(63, 13)
        Label4.TabIndex = 299
        Label4.Text = "Vencimento"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(242, 110)
        Label6.Name = "label7"
        Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Label6.Size = New System.Drawing.Size(40, 13)
        Label6.TabIndex = 300
        Label6.Text = "Pedido"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'painelCabecalho
        '
        Me.painelCabecalho.Controls.Add(Me.pdVencimento)
        Me.painelCabecalho.Controls.Add(Label4)
        Me.painelCabecalho.Controls.Add(Me.BtExportarExcel_1)
        Me.painelCabecalho.Controls.Add(Me.btComissaoSel)
        Me.painelCabecalho.Controls.Add(Me.btComissaoTodas)
        Me.painelCabecalho.Controls.Add(Me.groupBox2)
        Me.painelCabecalho.Controls.Add(Me.groupBox1)
        Me.painelCabecalho.Controls.Add(Me.btImprimir)
        Me.painelCabecalho.Controls.Add(Me.gpFatura)
        Me.painelCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.painelCabecalho.Name = "painelCabecalho"
        Me.painelCabecalho.Size = New System.Drawing.Size(1270, 184)
        Me.painelCabecalho.TabIndex = 284
        '
        'pdVencimento
        '
        Me.pdVencimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.pdVencimento.Location = New System.Drawing.Point(1154, 108)
        Me.pdVencimento.Name = "pdVencimento"
        Me.pdVencimento.Size = New System.Drawing.Size(104, 20)
        Me.pdVencimento.TabIndex = 300
        '
        'BtExportarExcel_1
        '
        Me.BtExportarExcel_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtExportarExcel_1.Image = CType(resources.GetObject("BtExportarExcel_1.Image"), System.Drawing.Image)
        Me.BtExportarExcel_1.Location = New System.Drawing.Point(1129, 6)
        Me.BtExportarExcel_1.Name = "BtExportarExcel_1"
        Me.BtExportarExcel_1.Size = New System.Drawing.Size(44, 29)
        Me.BtExportarExcel_1.TabIndex = 298
        Me.BtExportarExcel_1.UseVisualStyleBackColor = True
        AddHandler Me.BtExportarExcel_1.Click, AddressOf Me.BtExportarExcel_1_Click
        '
        'btComissaoSel
        '
        Me.btComissaoSel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btComissaoSel.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btComissaoSel.Image = Global.Belvebex.My.Resources.Resources.lock_large_locked
        Me.btComissaoSel.Location = New System.Drawing.Point(999, 74)
        Me.btComissaoSel.Name = "btComissaoSel"
        Me.btComissaoSel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btComissaoSel.Size = New System.Drawing.Size(259, 28)
        Me.btComissaoSel.TabIndex = 297
        Me.btComissaoSel.Text = "Gerar Titulos Comissões Selecionadas"
        Me.btComissaoSel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btComissaoSel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btComissaoSel.UseVisualStyleBackColor = True
        AddHandler Me.btComissaoSel.Click, AddressOf Me.btComissaoSel_Click
        '
        'btComissaoTodas
        '
        Me.btComissaoTodas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btComissaoTodas.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btComissaoTodas.Image = Global.Belvebex.My.Resources.Resources.lock_large_locked
        Me.btComissaoTodas.Location = New System.Drawing.Point(999, 41)
        Me.btComissaoTodas.Name = "btComissaoTodas"
        Me.btComissaoTodas.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btComissaoTodas.Size = New System.Drawing.Size(259, 28)
        Me.btComissaoTodas.TabIndex = 296
        Me.btComissaoTodas.Text = "Gerar Titulos de Todas Comissões"
        Me.btComissaoTodas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btComissaoTodas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btComissaoTodas.UseVisualStyleBackColor = True
        AddHandler Me.btComissaoTodas.Click, AddressOf Me.btComissaoTodas_Click
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.btCalculoComissao)
        Me.groupBox2.Controls.Add(Me.pdCompComissao)
        Me.groupBox2.Controls.Add(Me.btReabrirComissoes)
        Me.groupBox2.Controls.Add(lblDataFat)
        Me.groupBox2.Location = New System.Drawing.Point(254, 12)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(241, 83)
        Me.groupBox2.TabIndex = 295
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Calcular Comissões"
        '
        'btCalculoComissao
        '
        Me.btCalculoComissao.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btCalculoComissao.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCalculoComissao.Image = Global.Belvebex.My.Resources.Resources.gem_okay
        Me.btCalculoComissao.Location = New System.Drawing.Point(6, 49)
        Me.btCalculoComissao.Name = "btCalculoComissao"
        Me.btCalculoComissao.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btCalculoComissao.Size = New System.Drawing.Size(104, 28)
        Me.btCalculoComissao.TabIndex = 294
        Me.btCalculoComissao.Text = "Calcular"
        Me.btCalculoComissao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btCalculoComissao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btCalculoComissao.UseVisualStyleBackColor = True
        AddHandler Me.btCalculoComissao.Click, AddressOf Me.btCalculoComissao_Click
        '
        'pdCompComissao
        '
        Me.pdCompComissao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pdCompComissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.pdCompComissao.Location = New System.Drawing.Point(116, 19)
        Me.pdCompComissao.Name = "pdCompComissao"
        Me.pdCompComissao.Size = New System.Drawing.Size(104, 20)
        Me.pdCompComissao.TabIndex = 264
        '
        'btReabrirComissoes
        '
        Me.btReabrirComissoes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btReabrirComissoes.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btReabrirComissoes.Image = CType(resources.GetObject("btReabrirComissoes.Image"), System.Drawing.Image)
        Me.btReabrirComissoes.Location = New System.Drawing.Point(116, 49)
        Me.btReabrirComissoes.Name = "btReabrirComissoes"
        Me.btReabrirComissoes.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btReabrirComissoes.Size = New System.Drawing.Size(104, 28)
        Me.btReabrirComissoes.TabIndex = 291
        Me.btReabrirComissoes.Text = "Reabrir"
        Me.btReabrirComissoes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btReabrirComissoes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btReabrirComissoes.UseVisualStyleBackColor = True
        AddHandler Me.btReabrirComissoes.Click, AddressOf Me.btReabrirComissoes_Click
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Label2)
        Me.groupBox1.Controls.Add(Me.btConsultaPlanos)
        Me.groupBox1.Controls.Add(Me.btCalculaPlanos)
        Me.groupBox1.Controls.Add(Me.pdCompPlano)
        Me.groupBox1.Controls.Add(Me.bt_reabrir)
        Me.groupBox1.Controls.Add(LblEmissao)
        Me.groupBox1.Location = New System.Drawing.Point(12, 12)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(236, 119)
        Me.groupBox1.TabIndex = 267
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Calcular Planos"
        '
        'btConsultaPlanos
        '
        Me.btConsultaPlanos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btConsultaPlanos.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btConsultaPlanos.Image = Global.Belvebex.My.Resources.Resources.zoom
        Me.btConsultaPlanos.Location = New System.Drawing.Point(116, 78)
        Me.btConsultaPlanos.Name = "btConsultaPlanos"
        Me.btConsultaPlanos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btConsultaPlanos.Size = New System.Drawing.Size(84, 34)
        Me.btConsultaPlanos.TabIndex = 297
        Me.btConsultaPlanos.Text = "Consultar"
        Me.btConsultaPlanos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btConsultaPlanos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btConsultaPlanos.UseVisualStyleBackColor = True
        AddHandler Me.btConsultaPlanos.Click, AddressOf Me.btConsultaPlanos_Click
        '
        'btCalculaPlanos
        '
        Me.btCalculaPlanos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btCalculaPlanos.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCalculaPlanos.Image = Global.Belvebex.My.Resources.Resources.gem_okay
        Me.btCalculaPlanos.Location = New System.Drawing.Point(6, 49)
        Me.btCalculaPlanos.Name = "btCalculaPlanos"
        Me.btCalculaPlanos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btCalculaPlanos.Size = New System.Drawing.Size(104, 28)
        Me.btCalculaPlanos.TabIndex = 294
        Me.btCalculaPlanos.Text = "Calcular"
        Me.btCalculaPlanos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btCalculaPlanos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btCalculaPlanos.UseVisualStyleBackColor = True
        AddHandler Me.btCalculaPlanos.Click, AddressOf Me.btCalculaPlanos_Click
        '
        'pdCompPlano
        '
        Me.pdCompPlano.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pdCompPlano.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.pdCompPlano.Location = New System.Drawing.Point(116, 19)
        Me.pdCompPlano.Name = "pdCompPlano"
        Me.pdCompPlano.Size = New System.Drawing.Size(104, 20)
        Me.pdCompPlano.TabIndex = 264
        '
        'bt_reabrir
        '
        Me.bt_reabrir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bt_reabrir.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_reabrir.Image = CType(resources.GetObject("bt_reabrir.Image"), System.Drawing.Image)
        Me.bt_reabrir.Location = New System.Drawing.Point(116, 49)
        Me.bt_reabrir.Name = "bt_reabrir"
        Me.bt_reabrir.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.bt_reabrir.Size = New System.Drawing.Size(104, 28)
        Me.bt_reabrir.TabIndex = 291
        Me.bt_reabrir.Text = "Reabrir"
        Me.bt_reabrir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_reabrir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_reabrir.UseVisualStyleBackColor = True
        AddHandler Me.bt_reabrir.Click, AddressOf Me.bt_reabrir_Click
        '
        'btImprimir
        '
        Me.btImprimir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btImprimir.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btImprimir.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.btImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btImprimir.Location = New System.Drawing.Point(1179, 6)
        Me.btImprimir.Name = "btImprimir"
        Me.btImprimir.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btImprimir.Size = New System.Drawing.Size(79, 29)
        Me.btImprimir.TabIndex = 289
        Me.btImprimir.Text = "Imprimir"
        Me.btImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btImprimir.UseVisualStyleBackColor = True
        AddHandler Me.btImprimir.Click, AddressOf Me.btImprimir_Click
        '
        'gpFatura
        '
        Me.gpFatura.Controls.Add(Me.label5)
        Me.gpFatura.Controls.Add(Me.cbGerente)
        Me.gpFatura.Controls.Add(Me.btConsultaComGerentes)
        Me.gpFatura.Controls.Add(Label6)
        Me.gpFatura.Controls.Add(Me.tbPedido)
        Me.gpFatura.Controls.Add(Label3)
        Me.gpFatura.Controls.Add(Me.tbTitulo)
        Me.gpFatura.Controls.Add(Me.pdRelComissao)
        Me.gpFatura.Controls.Add(Me.LblRepresentante)
        Me.gpFatura.Controls.Add(Label1)
        Me.gpFatura.Controls.Add(Me.cbRepres)
        Me.gpFatura.Controls.Add(Me.btConsultaComissoes)
        Me.gpFatura.Location = New System.Drawing.Point(501, 12)
        Me.gpFatura.Name = "gpFatura"
        Me.gpFatura.Size = New System.Drawing.Size(394, 166)
        Me.gpFatura.TabIndex = 214
        Me.gpFatura.TabStop = False
        Me.gpFatura.Text = "Listar Comissões"
        '
        'tbPedido
        '
        Me.tbPedido.Location = New System.Drawing.Point(284, 106)
        Me.tbPedido.Name = "tbPedido"
        Me.tbPedido.Size = New System.Drawing.Size(104, 20)
        Me.tbPedido.TabIndex = 299
        '
        'tbTitulo
        '
        Me.tbTitulo.Location = New System.Drawing.Point(284, 136)
        Me.tbTitulo.Name = "tbTitulo"
        Me.tbTitulo.Size = New System.Drawing.Size(104, 20)
        Me.tbTitulo.TabIndex = 297
        '
        'pdRelComissao
        '
        Me.pdRelComissao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pdRelComissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.pdRelComissao.Location = New System.Drawing.Point(142, 23)
        Me.pdRelComissao.Name = "pdRelComissao"
        Me.pdRelComissao.Size = New System.Drawing.Size(104, 20)
        Me.pdRelComissao.TabIndex = 296
        '
        'LblRepresentante
        '
        Me.LblRepresentante.AutoSize = True
        Me.LblRepresentante.ForeColor = System.Drawing.Color.Black
        Me.LblRepresentante.Location = New System.Drawing.Point(59, 49)
        Me.LblRepresentante.Name = "LblRepresentante"
        Me.LblRepresentante.Size = New System.Drawing.Size(77, 13)
        Me.LblRepresentante.TabIndex = 266
        Me.LblRepresentante.Text = "Representante"
        '
        'cbRepres
        '
        Me.cbRepres.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cbRepres.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbRepres.AutoSize = False
        Me.cbRepres.Caption = ""
        Me.cbRepres.CaptionHeight = 14
        Me.cbRepres.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbRepres.ColumnCaptionHeight = 14
        Me.cbRepres.ColumnFooterHeight = 14
        Me.cbRepres.ContentHeight = 12
        Me.cbRepres.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cbRepres.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cbRepres.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRepres.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cbRepres.EditorHeight = 12
        Me.cbRepres.Images.Add(CType(resources.GetObject("cbRepres.Images"), System.Drawing.Image))
        Me.cbRepres.ItemHeight = 15
        Me.cbRepres.Location = New System.Drawing.Point(142, 49)
        Me.cbRepres.MatchEntryTimeout = CType(2000, Long)
        Me.cbRepres.MaxDropDownItems = CType(5, Short)
        Me.cbRepres.MaxLength = 32767
        Me.cbRepres.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cbRepres.Name = "cbRepres"
        Me.cbRepres.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cbRepres.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cbRepres.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cbRepres.Size = New System.Drawing.Size(246, 18)
        Me.cbRepres.TabIndex = 1
        Me.cbRepres.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.cbRepres.PropBag = resources.GetString("cbRepres.PropBag")
        '
        'btConsultaComissoes
        '
        Me.btConsultaComissoes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btConsultaComissoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btConsultaComissoes.Image = Global.Belvebex.My.Resources.Resources.zoom
        Me.btConsultaComissoes.Location = New System.Drawing.Point(11, 106)
        Me.btConsultaComissoes.Name = "btConsultaComissoes"
        Me.btConsultaComissoes.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btConsultaComissoes.Size = New System.Drawing.Size(122, 24)
        Me.btConsultaComissoes.TabIndex = 281
        Me.btConsultaComissoes.Text = "Representantes"
        Me.btConsultaComissoes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btConsultaComissoes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btConsultaComissoes.UseVisualStyleBackColor = True
        AddHandler Me.btConsultaComissoes.Click, AddressOf Me.btConsultaComissoes_Click
        '
        'gpItens
        '
        Me.gpItens.Controls.Add(Me.painelGrid)
        Me.gpItens.Controls.Add(Me.panel1)
        Me.gpItens.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gpItens.Location = New System.Drawing.Point(0, 184)
        Me.gpItens.Name = "gpItens"
        Me.gpItens.Size = New System.Drawing.Size(1270, 556)
        Me.gpItens.TabIndex = 285
        Me.gpItens.TabStop = False
        Me.gpItens.Text = "Planos por Competencia / Titulos Recebidos"
        '
        'painelGrid
        '
        Me.painelGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelGrid.Location = New System.Drawing.Point(3, 16)
        Me.painelGrid.Name = "painelGrid"
        Me.painelGrid.Size = New System.Drawing.Size(1264, 513)
        Me.painelGrid.TabIndex = 2
        '
        'panel1
        '
        Me.panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panel1.Location = New System.Drawing.Point(3, 529)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(1264, 24)
        Me.panel1.TabIndex = 1
        '
        'btConsultaComGerentes
        '
        Me.btConsultaComGerentes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btConsultaComGerentes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btConsultaComGerentes.Image = Global.Belvebex.My.Resources.Resources.zoom
        Me.btConsultaComGerentes.Location = New System.Drawing.Point(11, 136)
        Me.btConsultaComGerentes.Name = "btConsultaComGerentes"
        Me.btConsultaComGerentes.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btConsultaComGerentes.Size = New System.Drawing.Size(122, 24)
        Me.btConsultaComGerentes.TabIndex = 301
        Me.btConsultaComGerentes.Text = "Gerentes"
        Me.btConsultaComGerentes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btConsultaComGerentes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btConsultaComGerentes.UseVisualStyleBackColor = True
        AddHandler Me.btConsultaComGerentes.Click, AddressOf Me.btConsultaComGerentes_Click
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.ForeColor = System.Drawing.Color.Black
        Me.label5.Location = New System.Drawing.Point(88, 73)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(45, 13)
        Me.label5.TabIndex = 303
        Me.label5.Text = "Gerente"
        '
        'cbGerente
        '
        Me.cbGerente.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cbGerente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbGerente.AutoSize = False
        Me.cbGerente.Caption = ""
        Me.cbGerente.CaptionHeight = 14
        Me.cbGerente.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbGerente.ColumnCaptionHeight = 14
        Me.cbGerente.ColumnFooterHeight = 14
        Me.cbGerente.ContentHeight = 12
        Me.cbGerente.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cbGerente.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cbGerente.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGerente.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cbGerente.EditorHeight = 12
        Me.cbGerente.Images.Add(CType(resources.GetObject("cbGerente.Images"), System.Drawing.Image))
        Me.cbGerente.ItemHeight = 15
        Me.cbGerente.Location = New System.Drawing.Point(142, 73)
        Me.cbGerente.MatchEntryTimeout = CType(2000, Long)
        Me.cbGerente.MaxDropDownItems = CType(5, Short)
        Me.cbGerente.MaxLength = 32767
        Me.cbGerente.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cbGerente.Name = "cbGerente"
        Me.cbGerente.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cbGerente.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cbGerente.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cbGerente.Size = New System.Drawing.Size(246, 18)
        Me.cbGerente.TabIndex = 302
        Me.cbGerente.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.cbGerente.PropBag = resources.GetString("cbGerente.PropBag")
        '
        'FormMultiCalculo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(1270, 740)
        Me.Controls.Add(Me.gpItens)
        Me.Controls.Add(Me.painelCabecalho)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormMultiCalculo"
        Me.Text = "Cálculo Planos e Comissões - Multinivel"
        AddHandler Me.Load, AddressOf Me.FormMultiCalculo_Load
        Me.painelCabecalho.ResumeLayout(False)
        Me.painelCabecalho.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.gpFatura.ResumeLayout(False)
        Me.gpFatura.PerformLayout()
        CType(Me.cbRepres, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpItens.ResumeLayout(False)
        CType(Me.cbGerente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private painelCabecalho As System.Windows.Forms.Panel
    Private gpFatura As System.Windows.Forms.GroupBox
    Private LblRepresentante As System.Windows.Forms.Label
    Private cbRepres As C1.Win.C1List.C1Combo
    Private pdCompPlano As System.Windows.Forms.DateTimePicker
    Private btConsultaComissoes As System.Windows.Forms.Button
    Private bt_reabrir As System.Windows.Forms.Button
    Private btImprimir As System.Windows.Forms.Button
    Private gpItens As System.Windows.Forms.GroupBox
    Private painelGrid As System.Windows.Forms.Panel
    Private panel1 As System.Windows.Forms.Panel
    Private groupBox1 As System.Windows.Forms.GroupBox
    Private btCalculaPlanos As System.Windows.Forms.Button
    Private groupBox2 As System.Windows.Forms.GroupBox
    Private btCalculoComissao As System.Windows.Forms.Button
    Private pdCompComissao As System.Windows.Forms.DateTimePicker
    Private btReabrirComissoes As System.Windows.Forms.Button
    Private pdRelComissao As System.Windows.Forms.DateTimePicker
    Private btComissaoSel As System.Windows.Forms.Button
    Private btComissaoTodas As System.Windows.Forms.Button
    Private btConsultaPlanos As System.Windows.Forms.Button
    Private tbTitulo As System.Windows.Forms.TextBox
    Private BtExportarExcel_1 As System.Windows.Forms.Button
    Private DialogoBox As System.Windows.Forms.SaveFileDialog
    Private pdVencimento As System.Windows.Forms.DateTimePicker
    Private tbPedido As System.Windows.Forms.TextBox
    Private btConsultaComGerentes As System.Windows.Forms.Button
    Private label5 As System.Windows.Forms.Label
    Private cbGerente As C1.Win.C1List.C1Combo

End Class
