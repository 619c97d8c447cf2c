<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTabelasProduto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTabelasProduto))
        Me.c1DockingTab1 = New C1.Win.C1Command.C1DockingTab()
        Me.c1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1PainelGradeTipoXEstoque = New C1.Win.C1InputPanel.C1InputPanel()
        Me.c1PainelTipoXEstoqueNav = New C1.Win.C1InputPanel.C1InputPanel()
        Me.NavEngeTipoProdutoXEstoque = New C1.Win.C1InputPanel.InputDataNavigator()
        Me.c1PainelGradeTipoProduto = New C1.Win.C1InputPanel.C1InputPanel()
        Me.c1PainelTipoProduto = New C1.Win.C1InputPanel.C1InputPanel()
        Me.NavEnge_produto_tipo = New C1.Win.C1InputPanel.InputDataNavigator()
        Me.btSalvarTipoProduto = New C1.Win.C1InputPanel.InputButton()
        Me.BtSalvarTipoProtecao = New C1.Win.C1InputPanel.InputButton()
        Me.c1DockingTabPage5 = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1painelGradeLinha = New C1.Win.C1InputPanel.C1InputPanel()
        Me.c1painelLinha = New C1.Win.C1InputPanel.C1InputPanel()
        Me.NavEnge_Linha = New C1.Win.C1InputPanel.InputDataNavigator()
        Me.c1painelGradeColecao = New C1.Win.C1InputPanel.C1InputPanel()
        Me.c1painelColecao = New C1.Win.C1InputPanel.C1InputPanel()
        Me.NavEnge_colecao = New C1.Win.C1InputPanel.InputDataNavigator()
        Me.BtGravarColecao = New C1.Win.C1InputPanel.InputButton()
        Me.BtRefreshColecao = New C1.Win.C1InputPanel.InputButton()
        Me.c1DockingTabPage10 = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1PainelGradeMarcaProduto = New C1.Win.C1InputPanel.C1InputPanel()
        Me.c1PainelMarcaProduto = New C1.Win.C1InputPanel.C1InputPanel()
        Me.NavEnge_produto_marca = New C1.Win.C1InputPanel.InputDataNavigator()
        Me.BtGravarMarca = New C1.Win.C1InputPanel.InputButton()
        Me.BtRefreshMarca = New C1.Win.C1InputPanel.InputButton()
        Me.c1DockingTabPage11 = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1PainelGradeTamanho = New C1.Win.C1InputPanel.C1InputPanel()
        Me.c1PainelTamanho = New C1.Win.C1InputPanel.C1InputPanel()
        Me.NavEnge_Tamanho = New C1.Win.C1InputPanel.InputDataNavigator()
        Me.BtGravarTamanho = New C1.Win.C1InputPanel.InputButton()
        Me.BtRefreshTamanho = New C1.Win.C1InputPanel.InputButton()
        Me.c1DockingTabPage4 = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1PainelGradeCor = New C1.Win.C1InputPanel.C1InputPanel()
        Me.c1PainelCor = New C1.Win.C1InputPanel.C1InputPanel()
        Me.NavEnge_produto_cor = New C1.Win.C1InputPanel.InputDataNavigator()
        Me.BtGravarCor = New C1.Win.C1InputPanel.InputButton()
        Me.BtRefreshCor = New C1.Win.C1InputPanel.InputButton()
        Me.c1DockingTabPage16 = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1PainelGradeFormato = New C1.Win.C1InputPanel.C1InputPanel()
        Me.c1PainelFormato = New C1.Win.C1InputPanel.C1InputPanel()
        Me.NavEnge_formato = New C1.Win.C1InputPanel.InputDataNavigator()
        Me.BtGravarFormato = New C1.Win.C1InputPanel.InputButton()
        Me.BtRefreshFormato = New C1.Win.C1InputPanel.InputButton()
        Me.c1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1PainelGradeFamilia = New C1.Win.C1InputPanel.C1InputPanel()
        Me.c1PainelFamilia = New C1.Win.C1InputPanel.C1InputPanel()
        Me.NavAdmm_familia_produto = New C1.Win.C1InputPanel.InputDataNavigator()
        Me.BtGravarFamilia = New C1.Win.C1InputPanel.InputButton()
        Me.BtRefreshFamilia = New C1.Win.C1InputPanel.InputButton()
        Me.c1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1painelGradeSubGrupo = New C1.Win.C1InputPanel.C1InputPanel()
        Me.c1InputPanel1 = New C1.Win.C1InputPanel.C1InputPanel()
        Me.NavSubGrupo = New C1.Win.C1InputPanel.InputDataNavigator()
        Me.c1painelGradeGrupo = New C1.Win.C1InputPanel.C1InputPanel()
        Me.c1painelGrupo = New C1.Win.C1InputPanel.C1InputPanel()
        Me.NavAdmmGrupo = New C1.Win.C1InputPanel.InputDataNavigator()
        Me.BtGravarGrupo = New C1.Win.C1InputPanel.InputButton()
        Me.BtRefreshGrupo = New C1.Win.C1InputPanel.InputButton()
        Me.c1DockingTabPage7 = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1PainelGradeSistUnidade = New C1.Win.C1InputPanel.C1InputPanel()
        Me.c1PainelSistUnidade = New C1.Win.C1InputPanel.C1InputPanel()
        Me.NavSist_unidade = New C1.Win.C1InputPanel.InputDataNavigator()
        Me.BtGravarSistUnidade = New C1.Win.C1InputPanel.InputButton()
        Me.BtRefreshSistUnidade = New C1.Win.C1InputPanel.InputButton()
        Me.BtImprimirLocaisEstoque = New C1.Win.C1InputPanel.InputButton()
        Me.inputButton1 = New C1.Win.C1InputPanel.InputButton()
        Me.BtImprimirTipoProduto = New C1.Win.C1InputPanel.InputButton()
        Me.BtImprimirColecao = New C1.Win.C1InputPanel.InputButton()
        Me.BtImprimirMarca = New C1.Win.C1InputPanel.InputButton()
        Me.BtImprimirTamanho = New C1.Win.C1InputPanel.InputButton()
        Me.BtImprimirCor = New C1.Win.C1InputPanel.InputButton()
        Me.BtImprimirFormato = New C1.Win.C1InputPanel.InputButton()
        Me.BtImprimirFamilia = New C1.Win.C1InputPanel.InputButton()
        Me.BtImprimirGrupoSubGrupo = New C1.Win.C1InputPanel.InputButton()
        Me.BtImprimirUnidade = New C1.Win.C1InputPanel.InputButton()
        CType(Me.c1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTab1.SuspendLayout()
        Me.c1DockingTabPage2.SuspendLayout()
        CType(Me.c1PainelGradeTipoXEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1PainelTipoXEstoqueNav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1PainelGradeTipoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1PainelTipoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage5.SuspendLayout()
        CType(Me.c1painelGradeLinha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1painelLinha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1painelGradeColecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1painelColecao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage10.SuspendLayout()
        CType(Me.c1PainelGradeMarcaProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1PainelMarcaProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage11.SuspendLayout()
        CType(Me.c1PainelGradeTamanho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1PainelTamanho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage4.SuspendLayout()
        CType(Me.c1PainelGradeCor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1PainelCor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage16.SuspendLayout()
        CType(Me.c1PainelGradeFormato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1PainelFormato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage1.SuspendLayout()
        CType(Me.c1PainelGradeFamilia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1PainelFamilia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage3.SuspendLayout()
        CType(Me.c1painelGradeSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1InputPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1painelGradeGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1painelGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage7.SuspendLayout()
        CType(Me.c1PainelGradeSistUnidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1PainelSistUnidade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'c1DockingTab1
        '
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage2)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage5)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage10)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage11)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage4)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage16)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage1)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage3)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage7)
        Me.c1DockingTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1DockingTab1.Indent = 0
        Me.c1DockingTab1.Location = New System.Drawing.Point(0, 0)
        Me.c1DockingTab1.MultiLine = True
        Me.c1DockingTab1.Name = "c1DockingTab1"
        Me.c1DockingTab1.Size = New System.Drawing.Size(756, 437)
        Me.c1DockingTab1.TabIndex = 0
        Me.c1DockingTab1.TabsSpacing = 5
        Me.c1DockingTab1.TabStyle = CType(6, C1.Win.C1Command.TabStyleEnum)
        Me.c1DockingTab1.VisualStyle = CType(2, C1.Win.C1Command.VisualStyle)
        Me.c1DockingTab1.VisualStyleBase = CType(2, C1.Win.C1Command.VisualStyle)
        '
        'c1DockingTabPage2
        '
        Me.c1DockingTabPage2.Controls.Add(Me.c1PainelGradeTipoXEstoque)
        Me.c1DockingTabPage2.Controls.Add(Me.c1PainelTipoXEstoqueNav)
        Me.c1DockingTabPage2.Controls.Add(Me.c1PainelGradeTipoProduto)
        Me.c1DockingTabPage2.Controls.Add(Me.c1PainelTipoProduto)
        Me.c1DockingTabPage2.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage2.Name = "c1DockingTabPage2"
        Me.c1DockingTabPage2.Size = New System.Drawing.Size(754, 412)
        Me.c1DockingTabPage2.TabIndex = 1
        Me.c1DockingTabPage2.Text = "Tipo de Produto"
        '
        'c1PainelGradeTipoXEstoque
        '
        Me.c1PainelGradeTipoXEstoque.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1PainelGradeTipoXEstoque.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelGradeTipoXEstoque.Location = New System.Drawing.Point(0, 288)
        Me.c1PainelGradeTipoXEstoque.Name = "c1PainelGradeTipoXEstoque"
        Me.c1PainelGradeTipoXEstoque.Size = New System.Drawing.Size(754, 124)
        Me.c1PainelGradeTipoXEstoque.TabIndex = 22
        '
        'c1PainelTipoXEstoqueNav
        '
        Me.c1PainelTipoXEstoqueNav.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1PainelTipoXEstoqueNav.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelTipoXEstoqueNav.Items.Add(Me.NavEngeTipoProdutoXEstoque)
        Me.c1PainelTipoXEstoqueNav.Location = New System.Drawing.Point(0, 247)
        Me.c1PainelTipoXEstoqueNav.Name = "c1PainelTipoXEstoqueNav"
        Me.c1PainelTipoXEstoqueNav.Size = New System.Drawing.Size(754, 41)
        Me.c1PainelTipoXEstoqueNav.TabIndex = 23
        Me.c1PainelTipoXEstoqueNav.VisualStyle = CType(1, C1.Win.C1InputPanel.VisualStyle)
        '
        'NavEngeTipoProdutoXEstoque
        '
        Me.NavEngeTipoProdutoXEstoque.AddNewImage = CType(resources.GetObject("NavEngeTipoProdutoXEstoque.AddNewImage"), System.Drawing.Image)
        Me.NavEngeTipoProdutoXEstoque.AddNewToolTip = "Novo"
        Me.NavEngeTipoProdutoXEstoque.ApplyImage = CType(resources.GetObject("NavEngeTipoProdutoXEstoque.ApplyImage"), System.Drawing.Image)
        Me.NavEngeTipoProdutoXEstoque.ApplyToolTip = "Aplicar alterações"
        Me.NavEngeTipoProdutoXEstoque.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavEngeTipoProdutoXEstoque.CancelImage = CType(resources.GetObject("NavEngeTipoProdutoXEstoque.CancelImage"), System.Drawing.Image)
        Me.NavEngeTipoProdutoXEstoque.CancelToolTip = "Cancelar alterações"
        Me.NavEngeTipoProdutoXEstoque.CountLabelFormat = "de {0}"
        Me.NavEngeTipoProdutoXEstoque.DeleteImage = CType(resources.GetObject("NavEngeTipoProdutoXEstoque.DeleteImage"), System.Drawing.Image)
        Me.NavEngeTipoProdutoXEstoque.DeleteToolTip = "Excluir"
        Me.NavEngeTipoProdutoXEstoque.Height = 35
        Me.NavEngeTipoProdutoXEstoque.MoveFirstImage = CType(resources.GetObject("NavEngeTipoProdutoXEstoque.MoveFirstImage"), System.Drawing.Image)
        Me.NavEngeTipoProdutoXEstoque.MoveFirstToolTip = "Primeiro"
        Me.NavEngeTipoProdutoXEstoque.MoveLastImage = CType(resources.GetObject("NavEngeTipoProdutoXEstoque.MoveLastImage"), System.Drawing.Image)
        Me.NavEngeTipoProdutoXEstoque.MoveLastToolTip = "Último"
        Me.NavEngeTipoProdutoXEstoque.MoveNextImage = CType(resources.GetObject("NavEngeTipoProdutoXEstoque.MoveNextImage"), System.Drawing.Image)
        Me.NavEngeTipoProdutoXEstoque.MoveNextToolTip = "Próximo"
        Me.NavEngeTipoProdutoXEstoque.MovePreviousImage = CType(resources.GetObject("NavEngeTipoProdutoXEstoque.MovePreviousImage"), System.Drawing.Image)
        Me.NavEngeTipoProdutoXEstoque.MovePreviousToolTip = "Anterior"
        Me.NavEngeTipoProdutoXEstoque.Name = "NavEngeTipoProdutoXEstoque"
        Me.NavEngeTipoProdutoXEstoque.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavEngeTipoProdutoXEstoque.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'c1PainelGradeTipoProduto
        '
        Me.c1PainelGradeTipoProduto.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1PainelGradeTipoProduto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelGradeTipoProduto.Location = New System.Drawing.Point(0, 41)
        Me.c1PainelGradeTipoProduto.Name = "c1PainelGradeTipoProduto"
        Me.c1PainelGradeTipoProduto.Size = New System.Drawing.Size(754, 206)
        Me.c1PainelGradeTipoProduto.TabIndex = 20
        '
        'c1PainelTipoProduto
        '
        Me.c1PainelTipoProduto.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1PainelTipoProduto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelTipoProduto.Items.Add(Me.NavEnge_produto_tipo)
        Me.c1PainelTipoProduto.Items.Add(Me.btSalvarTipoProduto)
        Me.c1PainelTipoProduto.Items.Add(Me.BtSalvarTipoProtecao)
        Me.c1PainelTipoProduto.Items.Add(Me.BtImprimirTipoProduto)
        Me.c1PainelTipoProduto.Location = New System.Drawing.Point(0, 0)
        Me.c1PainelTipoProduto.Name = "c1PainelTipoProduto"
        Me.c1PainelTipoProduto.Size = New System.Drawing.Size(754, 41)
        Me.c1PainelTipoProduto.TabIndex = 21
        Me.c1PainelTipoProduto.VisualStyle = CType(1, C1.Win.C1InputPanel.VisualStyle)
        '
        'NavEnge_produto_tipo
        '
        Me.NavEnge_produto_tipo.AddNewImage = CType(resources.GetObject("NavEnge_produto_tipo.AddNewImage"), System.Drawing.Image)
        Me.NavEnge_produto_tipo.AddNewToolTip = "Novo"
        Me.NavEnge_produto_tipo.ApplyImage = CType(resources.GetObject("NavEnge_produto_tipo.ApplyImage"), System.Drawing.Image)
        Me.NavEnge_produto_tipo.ApplyToolTip = "Aplicar alterações"
        Me.NavEnge_produto_tipo.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavEnge_produto_tipo.CancelImage = CType(resources.GetObject("NavEnge_produto_tipo.CancelImage"), System.Drawing.Image)
        Me.NavEnge_produto_tipo.CancelToolTip = "Cancelar alterações"
        Me.NavEnge_produto_tipo.CountLabelFormat = "de {0}"
        Me.NavEnge_produto_tipo.DeleteImage = CType(resources.GetObject("NavEnge_produto_tipo.DeleteImage"), System.Drawing.Image)
        Me.NavEnge_produto_tipo.DeleteToolTip = "Excluir"
        Me.NavEnge_produto_tipo.Height = 35
        Me.NavEnge_produto_tipo.MoveFirstImage = CType(resources.GetObject("NavEnge_produto_tipo.MoveFirstImage"), System.Drawing.Image)
        Me.NavEnge_produto_tipo.MoveFirstToolTip = "Primeiro"
        Me.NavEnge_produto_tipo.MoveLastImage = CType(resources.GetObject("NavEnge_produto_tipo.MoveLastImage"), System.Drawing.Image)
        Me.NavEnge_produto_tipo.MoveLastToolTip = "Último"
        Me.NavEnge_produto_tipo.MoveNextImage = CType(resources.GetObject("NavEnge_produto_tipo.MoveNextImage"), System.Drawing.Image)
        Me.NavEnge_produto_tipo.MoveNextToolTip = "Próximo"
        Me.NavEnge_produto_tipo.MovePreviousImage = CType(resources.GetObject("NavEnge_produto_tipo.MovePreviousImage"), System.Drawing.Image)
        Me.NavEnge_produto_tipo.MovePreviousToolTip = "Anterior"
        Me.NavEnge_produto_tipo.Name = "NavEnge_produto_tipo"
        Me.NavEnge_produto_tipo.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavEnge_produto_tipo.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'btSalvarTipoProduto
        '
        Me.btSalvarTipoProduto.Break = C1.Win.C1InputPanel.BreakType.None
        Me.btSalvarTipoProduto.Image = CType(resources.GetObject("btSalvarTipoProduto.Image"), System.Drawing.Image)
        Me.btSalvarTipoProduto.Name = "btSalvarTipoProduto"
        Me.btSalvarTipoProduto.Text = "Gravar"
        '
        'BtSalvarTipoProtecao
        '
        Me.BtSalvarTipoProtecao.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtSalvarTipoProtecao.Image = CType(resources.GetObject("BtSalvarTipoProtecao.Image"), System.Drawing.Image)
        Me.BtSalvarTipoProtecao.Name = "BtSalvarTipoProtecao"
        Me.BtSalvarTipoProtecao.Text = "Refresh"
        '
        'c1DockingTabPage5
        '
        Me.c1DockingTabPage5.Controls.Add(Me.c1painelGradeLinha)
        Me.c1DockingTabPage5.Controls.Add(Me.c1painelLinha)
        Me.c1DockingTabPage5.Controls.Add(Me.c1painelGradeColecao)
        Me.c1DockingTabPage5.Controls.Add(Me.c1painelColecao)
        Me.c1DockingTabPage5.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage5.Name = "c1DockingTabPage5"
        Me.c1DockingTabPage5.Size = New System.Drawing.Size(754, 412)
        Me.c1DockingTabPage5.TabIndex = 4
        Me.c1DockingTabPage5.Text = "Coleção/Linha"
        '
        'c1painelGradeLinha
        '
        Me.c1painelGradeLinha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1painelGradeLinha.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1painelGradeLinha.Location = New System.Drawing.Point(0, 336)
        Me.c1painelGradeLinha.Name = "c1painelGradeLinha"
        Me.c1painelGradeLinha.Size = New System.Drawing.Size(754, 76)
        Me.c1painelGradeLinha.TabIndex = 35
        '
        'c1painelLinha
        '
        Me.c1painelLinha.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1painelLinha.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1painelLinha.Items.Add(Me.NavEnge_Linha)
        Me.c1painelLinha.Location = New System.Drawing.Point(0, 295)
        Me.c1painelLinha.Name = "c1painelLinha"
        Me.c1painelLinha.Size = New System.Drawing.Size(754, 41)
        Me.c1painelLinha.TabIndex = 34
        Me.c1painelLinha.VisualStyle = CType(1, C1.Win.C1InputPanel.VisualStyle)
        '
        'NavEnge_Linha
        '
        Me.NavEnge_Linha.AddNewImage = CType(resources.GetObject("NavEnge_Linha.AddNewImage"), System.Drawing.Image)
        Me.NavEnge_Linha.AddNewToolTip = "Novo"
        Me.NavEnge_Linha.ApplyImage = CType(resources.GetObject("NavEnge_Linha.ApplyImage"), System.Drawing.Image)
        Me.NavEnge_Linha.ApplyToolTip = "Aplicar alterações"
        Me.NavEnge_Linha.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavEnge_Linha.CancelImage = CType(resources.GetObject("NavEnge_Linha.CancelImage"), System.Drawing.Image)
        Me.NavEnge_Linha.CancelToolTip = "Cancelar alterações"
        Me.NavEnge_Linha.CountLabelFormat = "de {0}"
        Me.NavEnge_Linha.DeleteImage = CType(resources.GetObject("NavEnge_Linha.DeleteImage"), System.Drawing.Image)
        Me.NavEnge_Linha.DeleteToolTip = "Excluir linha"
        Me.NavEnge_Linha.Height = 35
        Me.NavEnge_Linha.MoveFirstImage = CType(resources.GetObject("NavEnge_Linha.MoveFirstImage"), System.Drawing.Image)
        Me.NavEnge_Linha.MoveFirstToolTip = "Primeiro"
        Me.NavEnge_Linha.MoveLastImage = CType(resources.GetObject("NavEnge_Linha.MoveLastImage"), System.Drawing.Image)
        Me.NavEnge_Linha.MoveLastToolTip = "Último"
        Me.NavEnge_Linha.MoveNextImage = CType(resources.GetObject("NavEnge_Linha.MoveNextImage"), System.Drawing.Image)
        Me.NavEnge_Linha.MoveNextToolTip = "Próximo"
        Me.NavEnge_Linha.MovePreviousImage = CType(resources.GetObject("NavEnge_Linha.MovePreviousImage"), System.Drawing.Image)
        Me.NavEnge_Linha.MovePreviousToolTip = "Anterior"
        Me.NavEnge_Linha.Name = "NavEnge_Linha"
        Me.NavEnge_Linha.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavEnge_Linha.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'c1painelGradeColecao
        '
        Me.c1painelGradeColecao.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1painelGradeColecao.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1painelGradeColecao.Location = New System.Drawing.Point(0, 41)
        Me.c1painelGradeColecao.Name = "c1painelGradeColecao"
        Me.c1painelGradeColecao.Size = New System.Drawing.Size(754, 254)
        Me.c1painelGradeColecao.TabIndex = 33
        '
        'c1painelColecao
        '
        Me.c1painelColecao.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1painelColecao.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1painelColecao.Items.Add(Me.NavEnge_colecao)
        Me.c1painelColecao.Items.Add(Me.BtGravarColecao)
        Me.c1painelColecao.Items.Add(Me.BtRefreshColecao)
        Me.c1painelColecao.Items.Add(Me.BtImprimirColecao)
        Me.c1painelColecao.Location = New System.Drawing.Point(0, 0)
        Me.c1painelColecao.Name = "c1painelColecao"
        Me.c1painelColecao.Size = New System.Drawing.Size(754, 41)
        Me.c1painelColecao.TabIndex = 32
        Me.c1painelColecao.VisualStyle = CType(1, C1.Win.C1InputPanel.VisualStyle)
        '
        'NavEnge_colecao
        '
        Me.NavEnge_colecao.AddNewImage = CType(resources.GetObject("NavEnge_colecao.AddNewImage"), System.Drawing.Image)
        Me.NavEnge_colecao.AddNewToolTip = "Novo"
        Me.NavEnge_colecao.ApplyImage = CType(resources.GetObject("NavEnge_colecao.ApplyImage"), System.Drawing.Image)
        Me.NavEnge_colecao.ApplyToolTip = "Aplicar alterações"
        Me.NavEnge_colecao.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavEnge_colecao.CancelImage = CType(resources.GetObject("NavEnge_colecao.CancelImage"), System.Drawing.Image)
        Me.NavEnge_colecao.CancelToolTip = "Cancelar alterações"
        Me.NavEnge_colecao.CountLabelFormat = "de {0}"
        Me.NavEnge_colecao.DeleteImage = CType(resources.GetObject("NavEnge_colecao.DeleteImage"), System.Drawing.Image)
        Me.NavEnge_colecao.DeleteToolTip = "Excluir coleção"
        Me.NavEnge_colecao.Height = 35
        Me.NavEnge_colecao.MoveFirstImage = CType(resources.GetObject("NavEnge_colecao.MoveFirstImage"), System.Drawing.Image)
        Me.NavEnge_colecao.MoveFirstToolTip = "Primeiro"
        Me.NavEnge_colecao.MoveLastImage = CType(resources.GetObject("NavEnge_colecao.MoveLastImage"), System.Drawing.Image)
        Me.NavEnge_colecao.MoveLastToolTip = "Último"
        Me.NavEnge_colecao.MoveNextImage = CType(resources.GetObject("NavEnge_colecao.MoveNextImage"), System.Drawing.Image)
        Me.NavEnge_colecao.MoveNextToolTip = "Próximo"
        Me.NavEnge_colecao.MovePreviousImage = CType(resources.GetObject("NavEnge_colecao.MovePreviousImage"), System.Drawing.Image)
        Me.NavEnge_colecao.MovePreviousToolTip = "Anterior"
        Me.NavEnge_colecao.Name = "NavEnge_colecao"
        Me.NavEnge_colecao.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavEnge_colecao.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarColecao
        '
        Me.BtGravarColecao.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarColecao.Image = CType(resources.GetObject("BtGravarColecao.Image"), System.Drawing.Image)
        Me.BtGravarColecao.Name = "BtGravarColecao"
        Me.BtGravarColecao.Text = "Gravar"
        '
        'BtRefreshColecao
        '
        Me.BtRefreshColecao.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshColecao.Image = CType(resources.GetObject("BtRefreshColecao.Image"), System.Drawing.Image)
        Me.BtRefreshColecao.Name = "BtRefreshColecao"
        Me.BtRefreshColecao.Text = "Refresh"
        '
        'c1DockingTabPage10
        '
        Me.c1DockingTabPage10.Controls.Add(Me.c1PainelGradeMarcaProduto)
        Me.c1DockingTabPage10.Controls.Add(Me.c1PainelMarcaProduto)
        Me.c1DockingTabPage10.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage10.Name = "c1DockingTabPage10"
        Me.c1DockingTabPage10.Size = New System.Drawing.Size(754, 412)
        Me.c1DockingTabPage10.TabIndex = 9
        Me.c1DockingTabPage10.Text = "Marca"
        '
        'c1PainelGradeMarcaProduto
        '
        Me.c1PainelGradeMarcaProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1PainelGradeMarcaProduto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelGradeMarcaProduto.Location = New System.Drawing.Point(0, 41)
        Me.c1PainelGradeMarcaProduto.Name = "c1PainelGradeMarcaProduto"
        Me.c1PainelGradeMarcaProduto.Size = New System.Drawing.Size(754, 371)
        Me.c1PainelGradeMarcaProduto.TabIndex = 20
        '
        'c1PainelMarcaProduto
        '
        Me.c1PainelMarcaProduto.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1PainelMarcaProduto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelMarcaProduto.Items.Add(Me.NavEnge_produto_marca)
        Me.c1PainelMarcaProduto.Items.Add(Me.BtGravarMarca)
        Me.c1PainelMarcaProduto.Items.Add(Me.BtRefreshMarca)
        Me.c1PainelMarcaProduto.Items.Add(Me.BtImprimirMarca)
        Me.c1PainelMarcaProduto.Location = New System.Drawing.Point(0, 0)
        Me.c1PainelMarcaProduto.Name = "c1PainelMarcaProduto"
        Me.c1PainelMarcaProduto.Size = New System.Drawing.Size(754, 41)
        Me.c1PainelMarcaProduto.TabIndex = 21
        Me.c1PainelMarcaProduto.VisualStyle = CType(1, C1.Win.C1InputPanel.VisualStyle)
        '
        'NavEnge_produto_marca
        '
        Me.NavEnge_produto_marca.AddNewImage = CType(resources.GetObject("NavEnge_produto_marca.AddNewImage"), System.Drawing.Image)
        Me.NavEnge_produto_marca.AddNewToolTip = "Novo"
        Me.NavEnge_produto_marca.ApplyImage = CType(resources.GetObject("NavEnge_produto_marca.ApplyImage"), System.Drawing.Image)
        Me.NavEnge_produto_marca.ApplyToolTip = "Aplicar alterações"
        Me.NavEnge_produto_marca.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavEnge_produto_marca.CancelImage = CType(resources.GetObject("NavEnge_produto_marca.CancelImage"), System.Drawing.Image)
        Me.NavEnge_produto_marca.CancelToolTip = "Cancelar alterações"
        Me.NavEnge_produto_marca.CountLabelFormat = "de {0}"
        Me.NavEnge_produto_marca.DeleteImage = CType(resources.GetObject("NavEnge_produto_marca.DeleteImage"), System.Drawing.Image)
        Me.NavEnge_produto_marca.DeleteToolTip = "Excluir"
        Me.NavEnge_produto_marca.Height = 35
        Me.NavEnge_produto_marca.MoveFirstImage = CType(resources.GetObject("NavEnge_produto_marca.MoveFirstImage"), System.Drawing.Image)
        Me.NavEnge_produto_marca.MoveFirstToolTip = "Primeiro"
        Me.NavEnge_produto_marca.MoveLastImage = CType(resources.GetObject("NavEnge_produto_marca.MoveLastImage"), System.Drawing.Image)
        Me.NavEnge_produto_marca.MoveLastToolTip = "Último"
        Me.NavEnge_produto_marca.MoveNextImage = CType(resources.GetObject("NavEnge_produto_marca.MoveNextImage"), System.Drawing.Image)
        Me.NavEnge_produto_marca.MoveNextToolTip = "Próximo"
        Me.NavEnge_produto_marca.MovePreviousImage = CType(resources.GetObject("NavEnge_produto_marca.MovePreviousImage"), System.Drawing.Image)
        Me.NavEnge_produto_marca.MovePreviousToolTip = "Anterior"
        Me.NavEnge_produto_marca.Name = "NavEnge_produto_marca"
        Me.NavEnge_produto_marca.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavEnge_produto_marca.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarMarca
        '
        Me.BtGravarMarca.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarMarca.Image = CType(resources.GetObject("BtGravarMarca.Image"), System.Drawing.Image)
        Me.BtGravarMarca.Name = "BtGravarMarca"
        Me.BtGravarMarca.Text = "Gravar"
        '
        'BtRefreshMarca
        '
        Me.BtRefreshMarca.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshMarca.Image = CType(resources.GetObject("BtRefreshMarca.Image"), System.Drawing.Image)
        Me.BtRefreshMarca.Name = "BtRefreshMarca"
        Me.BtRefreshMarca.Text = "Refresh"
        '
        'c1DockingTabPage11
        '
        Me.c1DockingTabPage11.Controls.Add(Me.c1PainelGradeTamanho)
        Me.c1DockingTabPage11.Controls.Add(Me.c1PainelTamanho)
        Me.c1DockingTabPage11.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage11.Name = "c1DockingTabPage11"
        Me.c1DockingTabPage11.Size = New System.Drawing.Size(754, 412)
        Me.c1DockingTabPage11.TabIndex = 10
        Me.c1DockingTabPage11.Text = "Tamanho"
        '
        'c1PainelGradeTamanho
        '
        Me.c1PainelGradeTamanho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1PainelGradeTamanho.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelGradeTamanho.Location = New System.Drawing.Point(0, 41)
        Me.c1PainelGradeTamanho.Name = "c1PainelGradeTamanho"
        Me.c1PainelGradeTamanho.Size = New System.Drawing.Size(754, 371)
        Me.c1PainelGradeTamanho.TabIndex = 25
        '
        'c1PainelTamanho
        '
        Me.c1PainelTamanho.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1PainelTamanho.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelTamanho.Items.Add(Me.NavEnge_Tamanho)
        Me.c1PainelTamanho.Items.Add(Me.BtGravarTamanho)
        Me.c1PainelTamanho.Items.Add(Me.BtRefreshTamanho)
        Me.c1PainelTamanho.Items.Add(Me.BtImprimirTamanho)
        Me.c1PainelTamanho.Location = New System.Drawing.Point(0, 0)
        Me.c1PainelTamanho.Name = "c1PainelTamanho"
        Me.c1PainelTamanho.Size = New System.Drawing.Size(754, 41)
        Me.c1PainelTamanho.TabIndex = 24
        Me.c1PainelTamanho.VisualStyle = CType(1, C1.Win.C1InputPanel.VisualStyle)
        '
        'NavEnge_Tamanho
        '
        Me.NavEnge_Tamanho.AddNewImage = CType(resources.GetObject("NavEnge_Tamanho.AddNewImage"), System.Drawing.Image)
        Me.NavEnge_Tamanho.AddNewToolTip = "Novo"
        Me.NavEnge_Tamanho.ApplyImage = CType(resources.GetObject("NavEnge_Tamanho.ApplyImage"), System.Drawing.Image)
        Me.NavEnge_Tamanho.ApplyToolTip = "Aplicar alterações"
        Me.NavEnge_Tamanho.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavEnge_Tamanho.CancelImage = CType(resources.GetObject("NavEnge_Tamanho.CancelImage"), System.Drawing.Image)
        Me.NavEnge_Tamanho.CancelToolTip = "Cancelar alterações"
        Me.NavEnge_Tamanho.CountLabelFormat = "de {0}"
        Me.NavEnge_Tamanho.DeleteImage = CType(resources.GetObject("NavEnge_Tamanho.DeleteImage"), System.Drawing.Image)
        Me.NavEnge_Tamanho.DeleteToolTip = "Excluir"
        Me.NavEnge_Tamanho.Height = 35
        Me.NavEnge_Tamanho.MoveFirstImage = CType(resources.GetObject("NavEnge_Tamanho.MoveFirstImage"), System.Drawing.Image)
        Me.NavEnge_Tamanho.MoveFirstToolTip = "Primeiro"
        Me.NavEnge_Tamanho.MoveLastImage = CType(resources.GetObject("NavEnge_Tamanho.MoveLastImage"), System.Drawing.Image)
        Me.NavEnge_Tamanho.MoveLastToolTip = "Último"
        Me.NavEnge_Tamanho.MoveNextImage = CType(resources.GetObject("NavEnge_Tamanho.MoveNextImage"), System.Drawing.Image)
        Me.NavEnge_Tamanho.MoveNextToolTip = "Próximo"
        Me.NavEnge_Tamanho.MovePreviousImage = CType(resources.GetObject("NavEnge_Tamanho.MovePreviousImage"), System.Drawing.Image)
        Me.NavEnge_Tamanho.MovePreviousToolTip = "Anterior"
        Me.NavEnge_Tamanho.Name = "NavEnge_Tamanho"
        Me.NavEnge_Tamanho.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavEnge_Tamanho.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarTamanho
        '
        Me.BtGravarTamanho.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarTamanho.Image = CType(resources.GetObject("BtGravarTamanho.Image"), System.Drawing.Image)
        Me.BtGravarTamanho.Name = "BtGravarTamanho"
        Me.BtGravarTamanho.Text = "Gravar"
        '
        'BtRefreshTamanho
        '
        Me.BtRefreshTamanho.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshTamanho.Image = CType(resources.GetObject("BtRefreshTamanho.Image"), System.Drawing.Image)
        Me.BtRefreshTamanho.Name = "BtRefreshTamanho"
        Me.BtRefreshTamanho.Text = "Refresh"
        '
        'c1DockingTabPage4
        '
        Me.c1DockingTabPage4.Controls.Add(Me.c1PainelGradeCor)
        Me.c1DockingTabPage4.Controls.Add(Me.c1PainelCor)
        Me.c1DockingTabPage4.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage4.Name = "c1DockingTabPage4"
        Me.c1DockingTabPage4.Size = New System.Drawing.Size(754, 412)
        Me.c1DockingTabPage4.TabIndex = 20
        Me.c1DockingTabPage4.Text = "Cor"
        '
        'c1PainelGradeCor
        '
        Me.c1PainelGradeCor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1PainelGradeCor.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelGradeCor.Location = New System.Drawing.Point(0, 41)
        Me.c1PainelGradeCor.Name = "c1PainelGradeCor"
        Me.c1PainelGradeCor.Size = New System.Drawing.Size(754, 371)
        Me.c1PainelGradeCor.TabIndex = 25
        '
        'c1PainelCor
        '
        Me.c1PainelCor.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1PainelCor.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelCor.Items.Add(Me.NavEnge_produto_cor)
        Me.c1PainelCor.Items.Add(Me.BtGravarCor)
        Me.c1PainelCor.Items.Add(Me.BtRefreshCor)
        Me.c1PainelCor.Items.Add(Me.BtImprimirCor)
        Me.c1PainelCor.Location = New System.Drawing.Point(0, 0)
        Me.c1PainelCor.Name = "c1PainelCor"
        Me.c1PainelCor.Size = New System.Drawing.Size(754, 41)
        Me.c1PainelCor.TabIndex = 24
        Me.c1PainelCor.VisualStyle = CType(1, C1.Win.C1InputPanel.VisualStyle)
        '
        'NavEnge_produto_cor
        '
        Me.NavEnge_produto_cor.AddNewImage = CType(resources.GetObject("NavEnge_produto_cor.AddNewImage"), System.Drawing.Image)
        Me.NavEnge_produto_cor.AddNewToolTip = "Novo"
        Me.NavEnge_produto_cor.ApplyImage = CType(resources.GetObject("NavEnge_produto_cor.ApplyImage"), System.Drawing.Image)
        Me.NavEnge_produto_cor.ApplyToolTip = "Aplicar alterações"
        Me.NavEnge_produto_cor.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavEnge_produto_cor.CancelImage = CType(resources.GetObject("NavEnge_produto_cor.CancelImage"), System.Drawing.Image)
        Me.NavEnge_produto_cor.CancelToolTip = "Cancelar alterações"
        Me.NavEnge_produto_cor.CountLabelFormat = "de {0}"
        Me.NavEnge_produto_cor.DeleteImage = CType(resources.GetObject("NavEnge_produto_cor.DeleteImage"), System.Drawing.Image)
        Me.NavEnge_produto_cor.DeleteToolTip = "Excluir"
        Me.NavEnge_produto_cor.Height = 35
        Me.NavEnge_produto_cor.MoveFirstImage = CType(resources.GetObject("NavEnge_produto_cor.MoveFirstImage"), System.Drawing.Image)
        Me.NavEnge_produto_cor.MoveFirstToolTip = "Primeiro"
        Me.NavEnge_produto_cor.MoveLastImage = CType(resources.GetObject("NavEnge_produto_cor.MoveLastImage"), System.Drawing.Image)
        Me.NavEnge_produto_cor.MoveLastToolTip = "Último"
        Me.NavEnge_produto_cor.MoveNextImage = CType(resources.GetObject("NavEnge_produto_cor.MoveNextImage"), System.Drawing.Image)
        Me.NavEnge_produto_cor.MoveNextToolTip = "Próximo"
        Me.NavEnge_produto_cor.MovePreviousImage = CType(resources.GetObject("NavEnge_produto_cor.MovePreviousImage"), System.Drawing.Image)
        Me.NavEnge_produto_cor.MovePreviousToolTip = "Anterior"
        Me.NavEnge_produto_cor.Name = "NavEnge_produto_cor"
        Me.NavEnge_produto_cor.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavEnge_produto_cor.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarCor
        '
        Me.BtGravarCor.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarCor.Image = CType(resources.GetObject("BtGravarCor.Image"), System.Drawing.Image)
        Me.BtGravarCor.Name = "BtGravarCor"
        Me.BtGravarCor.Text = "Gravar"
        '
        'BtRefreshCor
        '
        Me.BtRefreshCor.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshCor.Image = CType(resources.GetObject("BtRefreshCor.Image"), System.Drawing.Image)
        Me.BtRefreshCor.Name = "BtRefreshCor"
        Me.BtRefreshCor.Text = "Refresh"
        '
        'c1DockingTabPage16
        '
        Me.c1DockingTabPage16.CaptionText = "Formato"
        Me.c1DockingTabPage16.Controls.Add(Me.c1PainelGradeFormato)
        Me.c1DockingTabPage16.Controls.Add(Me.c1PainelFormato)
        Me.c1DockingTabPage16.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage16.Name = "c1DockingTabPage16"
        Me.c1DockingTabPage16.Size = New System.Drawing.Size(754, 412)
        Me.c1DockingTabPage16.TabIndex = 15
        Me.c1DockingTabPage16.Text = "Formato"
        '
        'c1PainelGradeFormato
        '
        Me.c1PainelGradeFormato.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1PainelGradeFormato.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelGradeFormato.Location = New System.Drawing.Point(0, 41)
        Me.c1PainelGradeFormato.Name = "c1PainelGradeFormato"
        Me.c1PainelGradeFormato.Size = New System.Drawing.Size(754, 371)
        Me.c1PainelGradeFormato.TabIndex = 25
        '
        'c1PainelFormato
        '
        Me.c1PainelFormato.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1PainelFormato.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelFormato.Items.Add(Me.NavEnge_formato)
        Me.c1PainelFormato.Items.Add(Me.BtGravarFormato)
        Me.c1PainelFormato.Items.Add(Me.BtRefreshFormato)
        Me.c1PainelFormato.Items.Add(Me.BtImprimirFormato)
        Me.c1PainelFormato.Location = New System.Drawing.Point(0, 0)
        Me.c1PainelFormato.Name = "c1PainelFormato"
        Me.c1PainelFormato.Size = New System.Drawing.Size(754, 41)
        Me.c1PainelFormato.TabIndex = 24
        Me.c1PainelFormato.VisualStyle = CType(1, C1.Win.C1InputPanel.VisualStyle)
        '
        'NavEnge_formato
        '
        Me.NavEnge_formato.AddNewImage = CType(resources.GetObject("NavEnge_formato.AddNewImage"), System.Drawing.Image)
        Me.NavEnge_formato.AddNewToolTip = "Novo"
        Me.NavEnge_formato.ApplyImage = CType(resources.GetObject("NavEnge_formato.ApplyImage"), System.Drawing.Image)
        Me.NavEnge_formato.ApplyToolTip = "Aplicar alterações"
        Me.NavEnge_formato.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavEnge_formato.CancelImage = CType(resources.GetObject("NavEnge_formato.CancelImage"), System.Drawing.Image)
        Me.NavEnge_formato.CancelToolTip = "Cancelar alterações"
        Me.NavEnge_formato.CountLabelFormat = "de {0}"
        Me.NavEnge_formato.DeleteImage = CType(resources.GetObject("NavEnge_formato.DeleteImage"), System.Drawing.Image)
        Me.NavEnge_formato.DeleteToolTip = "Excluir"
        Me.NavEnge_formato.Height = 35
        Me.NavEnge_formato.MoveFirstImage = CType(resources.GetObject("NavEnge_formato.MoveFirstImage"), System.Drawing.Image)
        Me.NavEnge_formato.MoveFirstToolTip = "Primeiro"
        Me.NavEnge_formato.MoveLastImage = CType(resources.GetObject("NavEnge_formato.MoveLastImage"), System.Drawing.Image)
        Me.NavEnge_formato.MoveLastToolTip = "Último"
        Me.NavEnge_formato.MoveNextImage = CType(resources.GetObject("NavEnge_formato.MoveNextImage"), System.Drawing.Image)
        Me.NavEnge_formato.MoveNextToolTip = "Próximo"
        Me.NavEnge_formato.MovePreviousImage = CType(resources.GetObject("NavEnge_formato.MovePreviousImage"), System.Drawing.Image)
        Me.NavEnge_formato.MovePreviousToolTip = "Anterior"
        Me.NavEnge_formato.Name = "NavEnge_formato"
        Me.NavEnge_formato.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavEnge_formato.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarFormato
        '
        Me.BtGravarFormato.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarFormato.Image = CType(resources.GetObject("BtGravarFormato.Image"), System.Drawing.Image)
        Me.BtGravarFormato.Name = "BtGravarFormato"
        Me.BtGravarFormato.Text = "Gravar"
        '
        'BtRefreshFormato
        '
        Me.BtRefreshFormato.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshFormato.Image = CType(resources.GetObject("BtRefreshFormato.Image"), System.Drawing.Image)
        Me.BtRefreshFormato.Name = "BtRefreshFormato"
        Me.BtRefreshFormato.Text = "Refresh"
        '
        'c1DockingTabPage1
        '
        Me.c1DockingTabPage1.Controls.Add(Me.c1PainelGradeFamilia)
        Me.c1DockingTabPage1.Controls.Add(Me.c1PainelFamilia)
        Me.c1DockingTabPage1.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage1.Name = "c1DockingTabPage1"
        Me.c1DockingTabPage1.Size = New System.Drawing.Size(754, 412)
        Me.c1DockingTabPage1.TabIndex = 16
        Me.c1DockingTabPage1.Text = "Família"
        '
        'c1PainelGradeFamilia
        '
        Me.c1PainelGradeFamilia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1PainelGradeFamilia.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelGradeFamilia.Location = New System.Drawing.Point(0, 41)
        Me.c1PainelGradeFamilia.Name = "c1PainelGradeFamilia"
        Me.c1PainelGradeFamilia.Size = New System.Drawing.Size(754, 371)
        Me.c1PainelGradeFamilia.TabIndex = 27
        '
        'c1PainelFamilia
        '
        Me.c1PainelFamilia.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1PainelFamilia.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelFamilia.Items.Add(Me.NavAdmm_familia_produto)
        Me.c1PainelFamilia.Items.Add(Me.BtGravarFamilia)
        Me.c1PainelFamilia.Items.Add(Me.BtRefreshFamilia)
        Me.c1PainelFamilia.Items.Add(Me.BtImprimirFamilia)
        Me.c1PainelFamilia.Location = New System.Drawing.Point(0, 0)
        Me.c1PainelFamilia.Name = "c1PainelFamilia"
        Me.c1PainelFamilia.Size = New System.Drawing.Size(754, 41)
        Me.c1PainelFamilia.TabIndex = 26
        Me.c1PainelFamilia.VisualStyle = CType(1, C1.Win.C1InputPanel.VisualStyle)
        '
        'NavAdmm_familia_produto
        '
        Me.NavAdmm_familia_produto.AddNewImage = CType(resources.GetObject("NavAdmm_familia_produto.AddNewImage"), System.Drawing.Image)
        Me.NavAdmm_familia_produto.AddNewToolTip = "Novo"
        Me.NavAdmm_familia_produto.ApplyImage = CType(resources.GetObject("NavAdmm_familia_produto.ApplyImage"), System.Drawing.Image)
        Me.NavAdmm_familia_produto.ApplyToolTip = "Aplicar alterações"
        Me.NavAdmm_familia_produto.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavAdmm_familia_produto.CancelImage = CType(resources.GetObject("NavAdmm_familia_produto.CancelImage"), System.Drawing.Image)
        Me.NavAdmm_familia_produto.CancelToolTip = "Cancelar alterações"
        Me.NavAdmm_familia_produto.CountLabelFormat = "de {0}"
        Me.NavAdmm_familia_produto.DeleteImage = CType(resources.GetObject("NavAdmm_familia_produto.DeleteImage"), System.Drawing.Image)
        Me.NavAdmm_familia_produto.DeleteToolTip = "Excluir"
        Me.NavAdmm_familia_produto.Height = 35
        Me.NavAdmm_familia_produto.MoveFirstImage = CType(resources.GetObject("NavAdmm_familia_produto.MoveFirstImage"), System.Drawing.Image)
        Me.NavAdmm_familia_produto.MoveFirstToolTip = "Primeiro"
        Me.NavAdmm_familia_produto.MoveLastImage = CType(resources.GetObject("NavAdmm_familia_produto.MoveLastImage"), System.Drawing.Image)
        Me.NavAdmm_familia_produto.MoveLastToolTip = "Último"
        Me.NavAdmm_familia_produto.MoveNextImage = CType(resources.GetObject("NavAdmm_familia_produto.MoveNextImage"), System.Drawing.Image)
        Me.NavAdmm_familia_produto.MoveNextToolTip = "Próximo"
        Me.NavAdmm_familia_produto.MovePreviousImage = CType(resources.GetObject("NavAdmm_familia_produto.MovePreviousImage"), System.Drawing.Image)
        Me.NavAdmm_familia_produto.MovePreviousToolTip = "Anterior"
        Me.NavAdmm_familia_produto.Name = "NavAdmm_familia_produto"
        Me.NavAdmm_familia_produto.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavAdmm_familia_produto.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarFamilia
        '
        Me.BtGravarFamilia.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarFamilia.Image = CType(resources.GetObject("BtGravarFamilia.Image"), System.Drawing.Image)
        Me.BtGravarFamilia.Name = "BtGravarFamilia"
        Me.BtGravarFamilia.Text = "Gravar"
        '
        'BtRefreshFamilia
        '
        Me.BtRefreshFamilia.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshFamilia.Image = CType(resources.GetObject("BtRefreshFamilia.Image"), System.Drawing.Image)
        Me.BtRefreshFamilia.Name = "BtRefreshFamilia"
        Me.BtRefreshFamilia.Text = "Refresh"
        '
        'c1DockingTabPage3
        '
        Me.c1DockingTabPage3.Controls.Add(Me.c1painelGradeSubGrupo)
        Me.c1DockingTabPage3.Controls.Add(Me.c1InputPanel1)
        Me.c1DockingTabPage3.Controls.Add(Me.c1painelGradeGrupo)
        Me.c1DockingTabPage3.Controls.Add(Me.c1painelGrupo)
        Me.c1DockingTabPage3.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage3.Name = "c1DockingTabPage3"
        Me.c1DockingTabPage3.Size = New System.Drawing.Size(754, 412)
        Me.c1DockingTabPage3.TabIndex = 17
        Me.c1DockingTabPage3.Text = "Grupo/Sub-grupo"
        '
        'c1painelGradeSubGrupo
        '
        Me.c1painelGradeSubGrupo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1painelGradeSubGrupo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1painelGradeSubGrupo.Location = New System.Drawing.Point(0, 336)
        Me.c1painelGradeSubGrupo.Name = "c1painelGradeSubGrupo"
        Me.c1painelGradeSubGrupo.Size = New System.Drawing.Size(754, 76)
        Me.c1painelGradeSubGrupo.TabIndex = 31
        '
        'c1InputPanel1
        '
        Me.c1InputPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1InputPanel1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1InputPanel1.Items.Add(Me.NavSubGrupo)
        Me.c1InputPanel1.Location = New System.Drawing.Point(0, 295)
        Me.c1InputPanel1.Name = "c1InputPanel1"
        Me.c1InputPanel1.Size = New System.Drawing.Size(754, 41)
        Me.c1InputPanel1.TabIndex = 30
        Me.c1InputPanel1.VisualStyle = CType(1, C1.Win.C1InputPanel.VisualStyle)
        '
        'NavSubGrupo
        '
        Me.NavSubGrupo.AddNewImage = CType(resources.GetObject("NavSubGrupo.AddNewImage"), System.Drawing.Image)
        Me.NavSubGrupo.AddNewToolTip = "Novo"
        Me.NavSubGrupo.ApplyImage = CType(resources.GetObject("NavSubGrupo.ApplyImage"), System.Drawing.Image)
        Me.NavSubGrupo.ApplyToolTip = "Aplicar alterações"
        Me.NavSubGrupo.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavSubGrupo.CancelImage = CType(resources.GetObject("NavSubGrupo.CancelImage"), System.Drawing.Image)
        Me.NavSubGrupo.CancelToolTip = "Cancelar alterações"
        Me.NavSubGrupo.CountLabelFormat = "de {0}"
        Me.NavSubGrupo.DeleteImage = CType(resources.GetObject("NavSubGrupo.DeleteImage"), System.Drawing.Image)
        Me.NavSubGrupo.DeleteToolTip = "Excluir Sub-grupo"
        Me.NavSubGrupo.Height = 35
        Me.NavSubGrupo.MoveFirstImage = CType(resources.GetObject("NavSubGrupo.MoveFirstImage"), System.Drawing.Image)
        Me.NavSubGrupo.MoveFirstToolTip = "Primeiro"
        Me.NavSubGrupo.MoveLastImage = CType(resources.GetObject("NavSubGrupo.MoveLastImage"), System.Drawing.Image)
        Me.NavSubGrupo.MoveLastToolTip = "Último"
        Me.NavSubGrupo.MoveNextImage = CType(resources.GetObject("NavSubGrupo.MoveNextImage"), System.Drawing.Image)
        Me.NavSubGrupo.MoveNextToolTip = "Próximo"
        Me.NavSubGrupo.MovePreviousImage = CType(resources.GetObject("NavSubGrupo.MovePreviousImage"), System.Drawing.Image)
        Me.NavSubGrupo.MovePreviousToolTip = "Anterior"
        Me.NavSubGrupo.Name = "NavSubGrupo"
        Me.NavSubGrupo.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavSubGrupo.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'c1painelGradeGrupo
        '
        Me.c1painelGradeGrupo.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1painelGradeGrupo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1painelGradeGrupo.Location = New System.Drawing.Point(0, 41)
        Me.c1painelGradeGrupo.Name = "c1painelGradeGrupo"
        Me.c1painelGradeGrupo.Size = New System.Drawing.Size(754, 254)
        Me.c1painelGradeGrupo.TabIndex = 29
        '
        'c1painelGrupo
        '
        Me.c1painelGrupo.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1painelGrupo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1painelGrupo.Items.Add(Me.NavAdmmGrupo)
        Me.c1painelGrupo.Items.Add(Me.BtGravarGrupo)
        Me.c1painelGrupo.Items.Add(Me.BtRefreshGrupo)
        Me.c1painelGrupo.Items.Add(Me.BtImprimirGrupoSubGrupo)
        Me.c1painelGrupo.Location = New System.Drawing.Point(0, 0)
        Me.c1painelGrupo.Name = "c1painelGrupo"
        Me.c1painelGrupo.Size = New System.Drawing.Size(754, 41)
        Me.c1painelGrupo.TabIndex = 28
        Me.c1painelGrupo.VisualStyle = CType(1, C1.Win.C1InputPanel.VisualStyle)
        '
        'NavAdmmGrupo
        '
        Me.NavAdmmGrupo.AddNewImage = CType(resources.GetObject("NavAdmmGrupo.AddNewImage"), System.Drawing.Image)
        Me.NavAdmmGrupo.AddNewToolTip = "Novo"
        Me.NavAdmmGrupo.ApplyImage = CType(resources.GetObject("NavAdmmGrupo.ApplyImage"), System.Drawing.Image)
        Me.NavAdmmGrupo.ApplyToolTip = "Aplicar alterações"
        Me.NavAdmmGrupo.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavAdmmGrupo.CancelImage = CType(resources.GetObject("NavAdmmGrupo.CancelImage"), System.Drawing.Image)
        Me.NavAdmmGrupo.CancelToolTip = "Cancelar alterações"
        Me.NavAdmmGrupo.CountLabelFormat = "de {0}"
        Me.NavAdmmGrupo.DeleteImage = CType(resources.GetObject("NavAdmmGrupo.DeleteImage"), System.Drawing.Image)
        Me.NavAdmmGrupo.DeleteToolTip = "Excluir sub-grupo"
        Me.NavAdmmGrupo.Height = 35
        Me.NavAdmmGrupo.MoveFirstImage = CType(resources.GetObject("NavAdmmGrupo.MoveFirstImage"), System.Drawing.Image)
        Me.NavAdmmGrupo.MoveFirstToolTip = "Primeiro"
        Me.NavAdmmGrupo.MoveLastImage = CType(resources.GetObject("NavAdmmGrupo.MoveLastImage"), System.Drawing.Image)
        Me.NavAdmmGrupo.MoveLastToolTip = "Último"
        Me.NavAdmmGrupo.MoveNextImage = CType(resources.GetObject("NavAdmmGrupo.MoveNextImage"), System.Drawing.Image)
        Me.NavAdmmGrupo.MoveNextToolTip = "Próximo"
        Me.NavAdmmGrupo.MovePreviousImage = CType(resources.GetObject("NavAdmmGrupo.MovePreviousImage"), System.Drawing.Image)
        Me.NavAdmmGrupo.MovePreviousToolTip = "Anterior"
        Me.NavAdmmGrupo.Name = "NavAdmmGrupo"
        Me.NavAdmmGrupo.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavAdmmGrupo.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarGrupo
        '
        Me.BtGravarGrupo.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarGrupo.Image = CType(resources.GetObject("BtGravarGrupo.Image"), System.Drawing.Image)
        Me.BtGravarGrupo.Name = "BtGravarGrupo"
        Me.BtGravarGrupo.Text = "Gravar"
        '
        'BtRefreshGrupo
        '
        Me.BtRefreshGrupo.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshGrupo.Image = CType(resources.GetObject("BtRefreshGrupo.Image"), System.Drawing.Image)
        Me.BtRefreshGrupo.Name = "BtRefreshGrupo"
        Me.BtRefreshGrupo.Text = "Refresh"
        '
        'c1DockingTabPage7
        '
        Me.c1DockingTabPage7.Controls.Add(Me.c1PainelGradeSistUnidade)
        Me.c1DockingTabPage7.Controls.Add(Me.c1PainelSistUnidade)
        Me.c1DockingTabPage7.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage7.Name = "c1DockingTabPage7"
        Me.c1DockingTabPage7.Size = New System.Drawing.Size(754, 412)
        Me.c1DockingTabPage7.TabIndex = 19
        Me.c1DockingTabPage7.Text = "Unidade"
        '
        'c1PainelGradeSistUnidade
        '
        Me.c1PainelGradeSistUnidade.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1PainelGradeSistUnidade.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelGradeSistUnidade.Location = New System.Drawing.Point(0, 41)
        Me.c1PainelGradeSistUnidade.Name = "c1PainelGradeSistUnidade"
        Me.c1PainelGradeSistUnidade.Size = New System.Drawing.Size(754, 371)
        Me.c1PainelGradeSistUnidade.TabIndex = 23
        '
        'c1PainelSistUnidade
        '
        Me.c1PainelSistUnidade.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1PainelSistUnidade.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelSistUnidade.Items.Add(Me.NavSist_unidade)
        Me.c1PainelSistUnidade.Items.Add(Me.BtGravarSistUnidade)
        Me.c1PainelSistUnidade.Items.Add(Me.BtRefreshSistUnidade)
        Me.c1PainelSistUnidade.Items.Add(Me.BtImprimirUnidade)
        Me.c1PainelSistUnidade.Location = New System.Drawing.Point(0, 0)
        Me.c1PainelSistUnidade.Name = "c1PainelSistUnidade"
        Me.c1PainelSistUnidade.Size = New System.Drawing.Size(754, 41)
        Me.c1PainelSistUnidade.TabIndex = 22
        Me.c1PainelSistUnidade.VisualStyle = CType(1, C1.Win.C1InputPanel.VisualStyle)
        '
        'NavSist_unidade
        '
        Me.NavSist_unidade.AddNewImage = CType(resources.GetObject("NavSist_unidade.AddNewImage"), System.Drawing.Image)
        Me.NavSist_unidade.AddNewToolTip = "Novo"
        Me.NavSist_unidade.ApplyImage = CType(resources.GetObject("NavSist_unidade.ApplyImage"), System.Drawing.Image)
        Me.NavSist_unidade.ApplyToolTip = "Aplicar alterações"
        Me.NavSist_unidade.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavSist_unidade.CancelImage = CType(resources.GetObject("NavSist_unidade.CancelImage"), System.Drawing.Image)
        Me.NavSist_unidade.CancelToolTip = "Cancelar alterações"
        Me.NavSist_unidade.CountLabelFormat = "de {0}"
        Me.NavSist_unidade.DeleteImage = CType(resources.GetObject("NavSist_unidade.DeleteImage"), System.Drawing.Image)
        Me.NavSist_unidade.DeleteToolTip = "Excluir"
        Me.NavSist_unidade.Height = 35
        Me.NavSist_unidade.MoveFirstImage = CType(resources.GetObject("NavSist_unidade.MoveFirstImage"), System.Drawing.Image)
        Me.NavSist_unidade.MoveFirstToolTip = "Primeiro"
        Me.NavSist_unidade.MoveLastImage = CType(resources.GetObject("NavSist_unidade.MoveLastImage"), System.Drawing.Image)
        Me.NavSist_unidade.MoveLastToolTip = "Último"
        Me.NavSist_unidade.MoveNextImage = CType(resources.GetObject("NavSist_unidade.MoveNextImage"), System.Drawing.Image)
        Me.NavSist_unidade.MoveNextToolTip = "Próximo"
        Me.NavSist_unidade.MovePreviousImage = CType(resources.GetObject("NavSist_unidade.MovePreviousImage"), System.Drawing.Image)
        Me.NavSist_unidade.MovePreviousToolTip = "Anterior"
        Me.NavSist_unidade.Name = "NavSist_unidade"
        Me.NavSist_unidade.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavSist_unidade.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarSistUnidade
        '
        Me.BtGravarSistUnidade.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarSistUnidade.Image = CType(resources.GetObject("BtGravarSistUnidade.Image"), System.Drawing.Image)
        Me.BtGravarSistUnidade.Name = "BtGravarSistUnidade"
        Me.BtGravarSistUnidade.Text = "Gravar"
        '
        'BtRefreshSistUnidade
        '
        Me.BtRefreshSistUnidade.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshSistUnidade.Image = CType(resources.GetObject("BtRefreshSistUnidade.Image"), System.Drawing.Image)
        Me.BtRefreshSistUnidade.Name = "BtRefreshSistUnidade"
        Me.BtRefreshSistUnidade.Text = "Refresh"
        '
        'BtImprimirLocaisEstoque
        '
        Me.BtImprimirLocaisEstoque.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirLocaisEstoque.Name = "BtImprimirLocaisEstoque"
        Me.BtImprimirLocaisEstoque.Text = "Imprimir"
        '
        'inputButton1
        '
        Me.inputButton1.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.inputButton1.Name = "inputButton1"
        Me.inputButton1.Text = "Imprimir"
        '
        'BtImprimirTipoProduto
        '
        Me.BtImprimirTipoProduto.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtImprimirTipoProduto.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirTipoProduto.Name = "BtImprimirTipoProduto"
        Me.BtImprimirTipoProduto.Text = "Imprimir"
        '
        'BtImprimirColecao
        '
        Me.BtImprimirColecao.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtImprimirColecao.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirColecao.Name = "BtImprimirColecao"
        Me.BtImprimirColecao.Text = "Imprimir"
        '
        'BtImprimirMarca
        '
        Me.BtImprimirMarca.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtImprimirMarca.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirMarca.Name = "BtImprimirMarca"
        Me.BtImprimirMarca.Text = "Imprimir"
        '
        'BtImprimirTamanho
        '
        Me.BtImprimirTamanho.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtImprimirTamanho.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirTamanho.Name = "BtImprimirTamanho"
        Me.BtImprimirTamanho.Text = "Imprimir"
        '
        'BtImprimirCor
        '
        Me.BtImprimirCor.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtImprimirCor.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirCor.Name = "BtImprimirCor"
        Me.BtImprimirCor.Text = "Imprimir"
        '
        'BtImprimirFormato
        '
        Me.BtImprimirFormato.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtImprimirFormato.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirFormato.Name = "BtImprimirFormato"
        Me.BtImprimirFormato.Text = "Imprimir"
        '
        'BtImprimirFamilia
        '
        Me.BtImprimirFamilia.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtImprimirFamilia.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirFamilia.Name = "BtImprimirFamilia"
        Me.BtImprimirFamilia.Text = "Imprimir"
        '
        'BtImprimirGrupoSubGrupo
        '
        Me.BtImprimirGrupoSubGrupo.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtImprimirGrupoSubGrupo.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirGrupoSubGrupo.Name = "BtImprimirGrupoSubGrupo"
        Me.BtImprimirGrupoSubGrupo.Text = "Imprimir"
        '
        'BtImprimirUnidade
        '
        Me.BtImprimirUnidade.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtImprimirUnidade.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirUnidade.Name = "BtImprimirUnidade"
        Me.BtImprimirUnidade.Text = "Imprimir"
        '
        'FormTabelasProduto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(756, 437)
        Me.Controls.Add(Me.c1DockingTab1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormTabelasProduto"
        Me.Text = "Tabelas do Produto"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.c1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTab1.ResumeLayout(False)
        Me.c1DockingTabPage2.ResumeLayout(False)
        CType(Me.c1PainelGradeTipoXEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1PainelTipoXEstoqueNav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1PainelGradeTipoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1PainelTipoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage5.ResumeLayout(False)
        CType(Me.c1painelGradeLinha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1painelLinha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1painelGradeColecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1painelColecao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage10.ResumeLayout(False)
        CType(Me.c1PainelGradeMarcaProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1PainelMarcaProduto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage11.ResumeLayout(False)
        CType(Me.c1PainelGradeTamanho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1PainelTamanho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage4.ResumeLayout(False)
        CType(Me.c1PainelGradeCor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1PainelCor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage16.ResumeLayout(False)
        CType(Me.c1PainelGradeFormato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1PainelFormato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage1.ResumeLayout(False)
        CType(Me.c1PainelGradeFamilia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1PainelFamilia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage3.ResumeLayout(False)
        CType(Me.c1painelGradeSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1InputPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1painelGradeGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1painelGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage7.ResumeLayout(False)
        CType(Me.c1PainelGradeSistUnidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1PainelSistUnidade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents c1DockingTab1 As C1.Win.C1Command.C1DockingTab
    Private WithEvents c1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Private WithEvents c1PainelGradeTipoProduto As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents c1PainelTipoProduto As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents NavEnge_produto_tipo As C1.Win.C1InputPanel.InputDataNavigator
    Private WithEvents btSalvarTipoProduto As C1.Win.C1InputPanel.InputButton
    Private WithEvents BtSalvarTipoProtecao As C1.Win.C1InputPanel.InputButton
    Private WithEvents c1DockingTabPage5 As C1.Win.C1Command.C1DockingTabPage
    Private WithEvents c1DockingTabPage10 As C1.Win.C1Command.C1DockingTabPage
    Private WithEvents c1DockingTabPage11 As C1.Win.C1Command.C1DockingTabPage
    Private WithEvents c1DockingTabPage16 As C1.Win.C1Command.C1DockingTabPage
    Private WithEvents c1PainelGradeMarcaProduto As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents c1PainelMarcaProduto As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents NavEnge_produto_marca As C1.Win.C1InputPanel.InputDataNavigator
    Private WithEvents BtGravarMarca As C1.Win.C1InputPanel.InputButton
    Private WithEvents BtRefreshMarca As C1.Win.C1InputPanel.InputButton
    Private WithEvents c1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Private WithEvents c1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Private WithEvents c1DockingTabPage7 As C1.Win.C1Command.C1DockingTabPage
    Private WithEvents c1DockingTabPage4 As C1.Win.C1Command.C1DockingTabPage
    Private WithEvents c1PainelSistUnidade As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents NavSist_unidade As C1.Win.C1InputPanel.InputDataNavigator
    Private WithEvents BtGravarSistUnidade As C1.Win.C1InputPanel.InputButton
    Private WithEvents BtRefreshSistUnidade As C1.Win.C1InputPanel.InputButton
    Private WithEvents c1PainelGradeSistUnidade As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents c1PainelGradeTamanho As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents c1PainelTamanho As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents NavEnge_Tamanho As C1.Win.C1InputPanel.InputDataNavigator
    Private WithEvents BtGravarTamanho As C1.Win.C1InputPanel.InputButton
    Private WithEvents BtRefreshTamanho As C1.Win.C1InputPanel.InputButton
    Private WithEvents c1PainelGradeCor As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents c1PainelCor As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents NavEnge_produto_cor As C1.Win.C1InputPanel.InputDataNavigator
    Private WithEvents BtGravarCor As C1.Win.C1InputPanel.InputButton
    Private WithEvents BtRefreshCor As C1.Win.C1InputPanel.InputButton
    Private WithEvents c1PainelGradeFormato As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents c1PainelFormato As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents NavEnge_formato As C1.Win.C1InputPanel.InputDataNavigator
    Private WithEvents BtGravarFormato As C1.Win.C1InputPanel.InputButton
    Private WithEvents BtRefreshFormato As C1.Win.C1InputPanel.InputButton
    Private WithEvents c1PainelGradeFamilia As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents c1PainelFamilia As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents NavAdmm_familia_produto As C1.Win.C1InputPanel.InputDataNavigator
    Private WithEvents BtGravarFamilia As C1.Win.C1InputPanel.InputButton
    Private WithEvents BtRefreshFamilia As C1.Win.C1InputPanel.InputButton
    Private WithEvents c1painelGradeSubGrupo As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents c1InputPanel1 As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents NavSubGrupo As C1.Win.C1InputPanel.InputDataNavigator
    Private WithEvents c1painelGradeGrupo As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents c1painelGrupo As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents NavAdmmGrupo As C1.Win.C1InputPanel.InputDataNavigator
    Private WithEvents BtGravarGrupo As C1.Win.C1InputPanel.InputButton
    Private WithEvents BtRefreshGrupo As C1.Win.C1InputPanel.InputButton
    Private WithEvents c1painelGradeLinha As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents c1painelLinha As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents NavEnge_Linha As C1.Win.C1InputPanel.InputDataNavigator
    Private WithEvents c1painelGradeColecao As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents c1painelColecao As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents NavEnge_colecao As C1.Win.C1InputPanel.InputDataNavigator
    Private WithEvents BtGravarColecao As C1.Win.C1InputPanel.InputButton
    Private WithEvents BtRefreshColecao As C1.Win.C1InputPanel.InputButton
    Private WithEvents c1PainelGradeTipoXEstoque As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents c1PainelTipoXEstoqueNav As C1.Win.C1InputPanel.C1InputPanel
    Private WithEvents NavEngeTipoProdutoXEstoque As C1.Win.C1InputPanel.InputDataNavigator
    Friend WithEvents BtImprimirLocaisEstoque As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirTipoProduto As C1.Win.C1InputPanel.InputButton
    Friend WithEvents inputButton1 As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirColecao As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirMarca As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirTamanho As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirCor As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirFormato As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirFamilia As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirGrupoSubGrupo As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirUnidade As C1.Win.C1InputPanel.InputButton
End Class
