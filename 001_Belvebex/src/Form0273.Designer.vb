<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form0273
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
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim BtAtualizarSituacaoTitulo As C1.Win.C1InputPanel.InputButton
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form0273))
        Me.Guias = New C1.Win.C1Command.C1DockingTab
        Me.GuiaTipoCobranca = New C1.Win.C1Command.C1DockingTabPage
        Me.painelTipoCobranca = New C1.Win.C1InputPanel.C1InputPanel
        Me.c1PainelLocalEstoque = New C1.Win.C1InputPanel.C1InputPanel
        Me.NavCREC_COBRANCA = New C1.Win.C1InputPanel.InputDataNavigator
        Me.btGravarTipoCobranca = New C1.Win.C1InputPanel.InputButton
        Me.BtAtualizaLocalEstoque = New C1.Win.C1InputPanel.InputButton
        Me.BtImprimirTipoCobranca = New C1.Win.C1InputPanel.InputButton
        Me.GuiaTituloSituacao = New C1.Win.C1Command.C1DockingTabPage
        Me.painelGradeSituacaoTitulo = New C1.Win.C1InputPanel.C1InputPanel
        Me.painelControleSituacaoTituloReceber = New C1.Win.C1InputPanel.C1InputPanel
        Me.NavCrecTituloSituacao = New C1.Win.C1InputPanel.InputDataNavigator
        Me.BtGravarSituacaoTitulo = New C1.Win.C1InputPanel.InputButton
        Me.BtImprimirSituacaoTitulo = New C1.Win.C1InputPanel.InputButton
        Me.GuiaAlinea = New C1.Win.C1Command.C1DockingTabPage
        Me.painelGradeCrecAlineas = New C1.Win.C1InputPanel.C1InputPanel
        Me.painelControleCrecAlineas = New C1.Win.C1InputPanel.C1InputPanel
        Me.NavCrecAlineas = New C1.Win.C1InputPanel.InputDataNavigator
        Me.BtGravarCrecAlineas = New C1.Win.C1InputPanel.InputButton
        Me.BtImprimirCrecAlineas = New C1.Win.C1InputPanel.InputButton
        Me.GuiaTipoTitulo = New C1.Win.C1Command.C1DockingTabPage
        Me.painelGradeTipotituloPagar = New C1.Win.C1InputPanel.C1InputPanel
        Me.painelControleTipoTituloPagar = New C1.Win.C1InputPanel.C1InputPanel
        Me.NavCpagTituloTipo = New C1.Win.C1InputPanel.InputDataNavigator
        Me.BtGravarCpagTituloTipo = New C1.Win.C1InputPanel.InputButton
        Me.BtImprimirCpagTituloPagar = New C1.Win.C1InputPanel.InputButton
        Me.GuiaFormaLanctoBorderoPagar = New C1.Win.C1Command.C1DockingTabPage
        Me.painelGradeCpagBorderoFormaLancto = New C1.Win.C1InputPanel.C1InputPanel
        Me.painelControleCpagBorderoFormaLancto = New C1.Win.C1InputPanel.C1InputPanel
        Me.NavCpagBorderoFormaLancto = New C1.Win.C1InputPanel.InputDataNavigator
        Me.BtGravarCpagBorderoFormaLancto = New C1.Win.C1InputPanel.InputButton
        Me.BtImprimirCpagBorderoFormaLancto = New C1.Win.C1InputPanel.InputButton
        BtAtualizarSituacaoTitulo = New C1.Win.C1InputPanel.InputButton
        Dim BtAtualizarTelaCrecAlineas As C1.Win.C1InputPanel.InputButton = New C1.Win.C1InputPanel.InputButton
        Dim BtAtualizarTelaCpagTituloTipoPagar As C1.Win.C1InputPanel.InputButton = New C1.Win.C1InputPanel.InputButton
        Dim BtAtualizarTelaCpagBorderoFormaLancto As C1.Win.C1InputPanel.InputButton = New C1.Win.C1InputPanel.InputButton
        CType(Me.Guias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guias.SuspendLayout()
        Me.GuiaTipoCobranca.SuspendLayout()
        CType(Me.painelTipoCobranca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1PainelLocalEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GuiaTituloSituacao.SuspendLayout()
        CType(Me.painelGradeSituacaoTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.painelControleSituacaoTituloReceber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GuiaAlinea.SuspendLayout()
        CType(Me.painelGradeCrecAlineas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.painelControleCrecAlineas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GuiaTipoTitulo.SuspendLayout()
        CType(Me.painelGradeTipotituloPagar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.painelControleTipoTituloPagar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GuiaFormaLanctoBorderoPagar.SuspendLayout()
        CType(Me.painelGradeCpagBorderoFormaLancto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.painelControleCpagBorderoFormaLancto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtAtualizarSituacaoTitulo
        '
        BtAtualizarSituacaoTitulo.Break = C1.Win.C1InputPanel.BreakType.None
        BtAtualizarSituacaoTitulo.Image = CType(resources.GetObject("BtAtualizarSituacaoTitulo.Image"), System.Drawing.Image)
        BtAtualizarSituacaoTitulo.Name = "BtAtualizarSituacaoTitulo"
        BtAtualizarSituacaoTitulo.Text = "Atualiza tela"
        AddHandler BtAtualizarSituacaoTitulo.Click, AddressOf Me.BtAtualizarSituacaoTitulo_Click
        '
        'BtAtualizarTelaCrecAlineas
        '
        BtAtualizarTelaCrecAlineas.Break = C1.Win.C1InputPanel.BreakType.None
        BtAtualizarTelaCrecAlineas.Image = CType(resources.GetObject("BtAtualizarTelaCrecAlineas.Image"), System.Drawing.Image)
        BtAtualizarTelaCrecAlineas.Name = "BtAtualizarTelaCrecAlineas"
        BtAtualizarTelaCrecAlineas.Text = "Atualiza tela"
        AddHandler BtAtualizarTelaCrecAlineas.Click, AddressOf Me.BtAtualizarTelaCrecAlineas_Click
        '
        'BtAtualizarTelaCpagTituloTipoPagar
        '
        BtAtualizarTelaCpagTituloTipoPagar.Break = C1.Win.C1InputPanel.BreakType.None
        BtAtualizarTelaCpagTituloTipoPagar.Image = CType(resources.GetObject("BtAtualizarTelaCpagTituloTipoPagar.Image"), System.Drawing.Image)
        BtAtualizarTelaCpagTituloTipoPagar.Name = "BtAtualizarTelaCpagTituloTipoPagar"
        BtAtualizarTelaCpagTituloTipoPagar.Text = "Atualiza tela"
        AddHandler BtAtualizarTelaCpagTituloTipoPagar.Click, AddressOf Me.BtAtualizarTelaCpagTituloTipoPagar_Click
        '
        'BtAtualizarTelaCpagBorderoFormaLancto
        '
        BtAtualizarTelaCpagBorderoFormaLancto.Break = C1.Win.C1InputPanel.BreakType.None
        BtAtualizarTelaCpagBorderoFormaLancto.Image = CType(resources.GetObject("BtAtualizarTelaCpagBorderoFormaLancto.Image"), System.Drawing.Image)
        BtAtualizarTelaCpagBorderoFormaLancto.Name = "BtAtualizarTelaCpagBorderoFormaLancto"
        BtAtualizarTelaCpagBorderoFormaLancto.Text = "Atualiza tela"
        AddHandler BtAtualizarTelaCpagBorderoFormaLancto.Click, AddressOf Me.BtAtualizarTelaCpagBorderoFormaLancto_Click
        '
        'Guias
        '
        Me.Guias.Controls.Add(Me.GuiaTipoCobranca)
        Me.Guias.Controls.Add(Me.GuiaTituloSituacao)
        Me.Guias.Controls.Add(Me.GuiaAlinea)
        Me.Guias.Controls.Add(Me.GuiaTipoTitulo)
        Me.Guias.Controls.Add(Me.GuiaFormaLanctoBorderoPagar)
        Me.Guias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Guias.Indent = 0
        Me.Guias.Location = New System.Drawing.Point(0, 0)
        Me.Guias.MultiLine = True
        Me.Guias.Name = "Guias"
        Me.Guias.Size = New System.Drawing.Size(853, 533)
        Me.Guias.TabIndex = 6
        Me.Guias.TabsSpacing = 5
        Me.Guias.TabStyle = C1.Win.C1Command.TabStyleEnum.Vista
        Me.Guias.VisualStyle = C1.Win.C1Command.VisualStyle.Office2007Blue
        Me.Guias.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2007Blue
        '
        'GuiaTipoCobranca
        '
        Me.GuiaTipoCobranca.Controls.Add(Me.painelTipoCobranca)
        Me.GuiaTipoCobranca.Controls.Add(Me.c1PainelLocalEstoque)
        Me.GuiaTipoCobranca.Location = New System.Drawing.Point(1, 24)
        Me.GuiaTipoCobranca.Name = "GuiaTipoCobranca"
        Me.GuiaTipoCobranca.Size = New System.Drawing.Size(851, 508)
        Me.GuiaTipoCobranca.TabIndex = 1
        Me.GuiaTipoCobranca.Text = "Tipo cobrança"
        '
        'painelTipoCobranca
        '
        Me.painelTipoCobranca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelTipoCobranca.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.painelTipoCobranca.Location = New System.Drawing.Point(0, 41)
        Me.painelTipoCobranca.Name = "painelTipoCobranca"
        Me.painelTipoCobranca.Size = New System.Drawing.Size(851, 467)
        Me.painelTipoCobranca.TabIndex = 20
        '
        'c1PainelLocalEstoque
        '
        Me.c1PainelLocalEstoque.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1PainelLocalEstoque.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelLocalEstoque.Items.Add(Me.NavCREC_COBRANCA)
        Me.c1PainelLocalEstoque.Items.Add(Me.btGravarTipoCobranca)
        Me.c1PainelLocalEstoque.Items.Add(Me.BtAtualizaLocalEstoque)
        Me.c1PainelLocalEstoque.Items.Add(Me.BtImprimirTipoCobranca)
        Me.c1PainelLocalEstoque.Location = New System.Drawing.Point(0, 0)
        Me.c1PainelLocalEstoque.Name = "c1PainelLocalEstoque"
        Me.c1PainelLocalEstoque.Size = New System.Drawing.Size(851, 41)
        Me.c1PainelLocalEstoque.TabIndex = 21
        Me.c1PainelLocalEstoque.VisualStyle = C1.Win.C1InputPanel.VisualStyle.System
        '
        'NavCREC_COBRANCA
        '
        Me.NavCREC_COBRANCA.AddNewImage = CType(resources.GetObject("NavCREC_COBRANCA.AddNewImage"), System.Drawing.Image)
        Me.NavCREC_COBRANCA.AddNewToolTip = "Novo"
        Me.NavCREC_COBRANCA.ApplyImage = CType(resources.GetObject("NavCREC_COBRANCA.ApplyImage"), System.Drawing.Image)
        Me.NavCREC_COBRANCA.ApplyToolTip = "Aplicar alterações"
        Me.NavCREC_COBRANCA.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavCREC_COBRANCA.CancelImage = CType(resources.GetObject("NavCREC_COBRANCA.CancelImage"), System.Drawing.Image)
        Me.NavCREC_COBRANCA.CancelToolTip = "Cancelar alterações"
        Me.NavCREC_COBRANCA.CountLabelFormat = "de {0}"
        Me.NavCREC_COBRANCA.DeleteImage = CType(resources.GetObject("NavCREC_COBRANCA.DeleteImage"), System.Drawing.Image)
        Me.NavCREC_COBRANCA.DeleteToolTip = "Excluir"
        Me.NavCREC_COBRANCA.Height = 35
        Me.NavCREC_COBRANCA.MoveFirstImage = CType(resources.GetObject("NavCREC_COBRANCA.MoveFirstImage"), System.Drawing.Image)
        Me.NavCREC_COBRANCA.MoveFirstToolTip = "Primeiro"
        Me.NavCREC_COBRANCA.MoveLastImage = CType(resources.GetObject("NavCREC_COBRANCA.MoveLastImage"), System.Drawing.Image)
        Me.NavCREC_COBRANCA.MoveLastToolTip = "Último"
        Me.NavCREC_COBRANCA.MoveNextImage = CType(resources.GetObject("NavCREC_COBRANCA.MoveNextImage"), System.Drawing.Image)
        Me.NavCREC_COBRANCA.MoveNextToolTip = "Próximo"
        Me.NavCREC_COBRANCA.MovePreviousImage = CType(resources.GetObject("NavCREC_COBRANCA.MovePreviousImage"), System.Drawing.Image)
        Me.NavCREC_COBRANCA.MovePreviousToolTip = "Anterior"
        Me.NavCREC_COBRANCA.Name = "NavCREC_COBRANCA"
        Me.NavCREC_COBRANCA.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavCREC_COBRANCA.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'btGravarTipoCobranca
        '
        Me.btGravarTipoCobranca.Break = C1.Win.C1InputPanel.BreakType.None
        Me.btGravarTipoCobranca.Image = CType(resources.GetObject("btGravarTipoCobranca.Image"), System.Drawing.Image)
        Me.btGravarTipoCobranca.Name = "btGravarTipoCobranca"
        Me.btGravarTipoCobranca.Text = "Gravar"
        AddHandler Me.btGravarTipoCobranca.Click, AddressOf Me.btGravarTipoCobranca_Click
        '
        'BtAtualizaLocalEstoque
        '
        Me.BtAtualizaLocalEstoque.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtAtualizaLocalEstoque.Image = CType(resources.GetObject("BtAtualizaLocalEstoque.Image"), System.Drawing.Image)
        Me.BtAtualizaLocalEstoque.Name = "BtAtualizaLocalEstoque"
        Me.BtAtualizaLocalEstoque.Text = "Atualiza tela"
        AddHandler Me.BtAtualizaLocalEstoque.Click, AddressOf Me.BtAtualizaTipoCobranca_Click
        '
        'BtImprimirTipoCobranca
        '
        Me.BtImprimirTipoCobranca.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirTipoCobranca.Name = "BtImprimirTipoCobranca"
        Me.BtImprimirTipoCobranca.Text = "Imprimir"
        AddHandler Me.BtImprimirTipoCobranca.Click, AddressOf Me.BtImprimirTipoCobranca_Click
        '
        'GuiaTituloSituacao
        '
        Me.GuiaTituloSituacao.Controls.Add(Me.painelGradeSituacaoTitulo)
        Me.GuiaTituloSituacao.Controls.Add(Me.painelControleSituacaoTituloReceber)
        Me.GuiaTituloSituacao.Location = New System.Drawing.Point(1, 24)
        Me.GuiaTituloSituacao.Name = "GuiaTituloSituacao"
        Me.GuiaTituloSituacao.Size = New System.Drawing.Size(851, 508)
        Me.GuiaTituloSituacao.TabIndex = 15
        Me.GuiaTituloSituacao.Text = "Situação títulos receber"
        '
        'painelGradeSituacaoTitulo
        '
        Me.painelGradeSituacaoTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelGradeSituacaoTitulo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.painelGradeSituacaoTitulo.Location = New System.Drawing.Point(0, 41)
        Me.painelGradeSituacaoTitulo.Name = "painelGradeSituacaoTitulo"
        Me.painelGradeSituacaoTitulo.Size = New System.Drawing.Size(851, 467)
        Me.painelGradeSituacaoTitulo.TabIndex = 33
        '
        'painelControleSituacaoTituloReceber
        '
        Me.painelControleSituacaoTituloReceber.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelControleSituacaoTituloReceber.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.painelControleSituacaoTituloReceber.Items.Add(Me.NavCrecTituloSituacao)
        Me.painelControleSituacaoTituloReceber.Items.Add(Me.BtGravarSituacaoTitulo)
        Me.painelControleSituacaoTituloReceber.Items.Add(BtAtualizarSituacaoTitulo)
        Me.painelControleSituacaoTituloReceber.Items.Add(Me.BtImprimirSituacaoTitulo)
        Me.painelControleSituacaoTituloReceber.Location = New System.Drawing.Point(0, 0)
        Me.painelControleSituacaoTituloReceber.Name = "painelControleSituacaoTituloReceber"
        Me.painelControleSituacaoTituloReceber.Size = New System.Drawing.Size(851, 41)
        Me.painelControleSituacaoTituloReceber.TabIndex = 32
        Me.painelControleSituacaoTituloReceber.VisualStyle = C1.Win.C1InputPanel.VisualStyle.System
        '
        'NavCrecTituloSituacao
        '
        Me.NavCrecTituloSituacao.AddNewImage = CType(resources.GetObject("NavCrecTituloSituacao.AddNewImage"), System.Drawing.Image)
        Me.NavCrecTituloSituacao.AddNewToolTip = "Novo"
        Me.NavCrecTituloSituacao.ApplyImage = CType(resources.GetObject("NavCrecTituloSituacao.ApplyImage"), System.Drawing.Image)
        Me.NavCrecTituloSituacao.ApplyToolTip = "Aplicar alterações"
        Me.NavCrecTituloSituacao.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavCrecTituloSituacao.CancelImage = CType(resources.GetObject("NavCrecTituloSituacao.CancelImage"), System.Drawing.Image)
        Me.NavCrecTituloSituacao.CancelToolTip = "Cancelar alterações"
        Me.NavCrecTituloSituacao.CountLabelFormat = "de {0}"
        Me.NavCrecTituloSituacao.DeleteImage = CType(resources.GetObject("NavCrecTituloSituacao.DeleteImage"), System.Drawing.Image)
        Me.NavCrecTituloSituacao.DeleteToolTip = "Excluir"
        Me.NavCrecTituloSituacao.Height = 35
        Me.NavCrecTituloSituacao.MoveFirstImage = CType(resources.GetObject("NavCrecTituloSituacao.MoveFirstImage"), System.Drawing.Image)
        Me.NavCrecTituloSituacao.MoveFirstToolTip = "Primeiro"
        Me.NavCrecTituloSituacao.MoveLastImage = CType(resources.GetObject("NavCrecTituloSituacao.MoveLastImage"), System.Drawing.Image)
        Me.NavCrecTituloSituacao.MoveLastToolTip = "Último"
        Me.NavCrecTituloSituacao.MoveNextImage = CType(resources.GetObject("NavCrecTituloSituacao.MoveNextImage"), System.Drawing.Image)
        Me.NavCrecTituloSituacao.MoveNextToolTip = "Próximo"
        Me.NavCrecTituloSituacao.MovePreviousImage = CType(resources.GetObject("NavCrecTituloSituacao.MovePreviousImage"), System.Drawing.Image)
        Me.NavCrecTituloSituacao.MovePreviousToolTip = "Anterior"
        Me.NavCrecTituloSituacao.Name = "NavCrecTituloSituacao"
        Me.NavCrecTituloSituacao.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavCrecTituloSituacao.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarSituacaoTitulo
        '
        Me.BtGravarSituacaoTitulo.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarSituacaoTitulo.Image = CType(resources.GetObject("BtGravarSituacaoTitulo.Image"), System.Drawing.Image)
        Me.BtGravarSituacaoTitulo.Name = "BtGravarSituacaoTitulo"
        Me.BtGravarSituacaoTitulo.Text = "Gravar"
        AddHandler Me.BtGravarSituacaoTitulo.Click, AddressOf Me.BtGravarSituacaoTitulo_Click
        '
        'BtImprimirSituacaoTitulo
        '
        Me.BtImprimirSituacaoTitulo.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirSituacaoTitulo.Name = "BtImprimirSituacaoTitulo"
        Me.BtImprimirSituacaoTitulo.Text = "Imprimir"
        AddHandler Me.BtImprimirSituacaoTitulo.Click, AddressOf Me.BtImprimirSituacaoTitulo_Click
        '
        'GuiaAlinea
        '
        Me.GuiaAlinea.Controls.Add(Me.painelGradeCrecAlineas)
        Me.GuiaAlinea.Controls.Add(Me.painelControleCrecAlineas)
        Me.GuiaAlinea.Location = New System.Drawing.Point(1, 24)
        Me.GuiaAlinea.Name = "GuiaAlinea"
        Me.GuiaAlinea.Size = New System.Drawing.Size(851, 508)
        Me.GuiaAlinea.TabIndex = 16
        Me.GuiaAlinea.Text = "Alíneas (Cheque devolvido)"
        '
        'painelGradeCrecAlineas
        '
        Me.painelGradeCrecAlineas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelGradeCrecAlineas.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.painelGradeCrecAlineas.Location = New System.Drawing.Point(0, 41)
        Me.painelGradeCrecAlineas.Name = "painelGradeCrecAlineas"
        Me.painelGradeCrecAlineas.Size = New System.Drawing.Size(851, 467)
        Me.painelGradeCrecAlineas.TabIndex = 35
        '
        'painelControleCrecAlineas
        '
        Me.painelControleCrecAlineas.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelControleCrecAlineas.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.painelControleCrecAlineas.Items.Add(Me.NavCrecAlineas)
        Me.painelControleCrecAlineas.Items.Add(Me.BtGravarCrecAlineas)
        Me.painelControleCrecAlineas.Items.Add(BtAtualizarTelaCrecAlineas)
        Me.painelControleCrecAlineas.Items.Add(Me.BtImprimirCrecAlineas)
        Me.painelControleCrecAlineas.Location = New System.Drawing.Point(0, 0)
        Me.painelControleCrecAlineas.Name = "painelControleCrecAlineas"
        Me.painelControleCrecAlineas.Size = New System.Drawing.Size(851, 41)
        Me.painelControleCrecAlineas.TabIndex = 34
        Me.painelControleCrecAlineas.VisualStyle = C1.Win.C1InputPanel.VisualStyle.System
        '
        'NavCrecAlineas
        '
        Me.NavCrecAlineas.AddNewImage = CType(resources.GetObject("NavCrecAlineas.AddNewImage"), System.Drawing.Image)
        Me.NavCrecAlineas.AddNewToolTip = "Novo"
        Me.NavCrecAlineas.ApplyImage = CType(resources.GetObject("NavCrecAlineas.ApplyImage"), System.Drawing.Image)
        Me.NavCrecAlineas.ApplyToolTip = "Aplicar alterações"
        Me.NavCrecAlineas.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavCrecAlineas.CancelImage = CType(resources.GetObject("NavCrecAlineas.CancelImage"), System.Drawing.Image)
        Me.NavCrecAlineas.CancelToolTip = "Cancelar alterações"
        Me.NavCrecAlineas.CountLabelFormat = "de {0}"
        Me.NavCrecAlineas.DeleteImage = CType(resources.GetObject("NavCrecAlineas.DeleteImage"), System.Drawing.Image)
        Me.NavCrecAlineas.DeleteToolTip = "Excluir"
        Me.NavCrecAlineas.Height = 35
        Me.NavCrecAlineas.MoveFirstImage = CType(resources.GetObject("NavCrecAlineas.MoveFirstImage"), System.Drawing.Image)
        Me.NavCrecAlineas.MoveFirstToolTip = "Primeiro"
        Me.NavCrecAlineas.MoveLastImage = CType(resources.GetObject("NavCrecAlineas.MoveLastImage"), System.Drawing.Image)
        Me.NavCrecAlineas.MoveLastToolTip = "Último"
        Me.NavCrecAlineas.MoveNextImage = CType(resources.GetObject("NavCrecAlineas.MoveNextImage"), System.Drawing.Image)
        Me.NavCrecAlineas.MoveNextToolTip = "Próximo"
        Me.NavCrecAlineas.MovePreviousImage = CType(resources.GetObject("NavCrecAlineas.MovePreviousImage"), System.Drawing.Image)
        Me.NavCrecAlineas.MovePreviousToolTip = "Anterior"
        Me.NavCrecAlineas.Name = "NavCrecAlineas"
        Me.NavCrecAlineas.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavCrecAlineas.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarCrecAlineas
        '
        Me.BtGravarCrecAlineas.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarCrecAlineas.Image = CType(resources.GetObject("BtGravarCrecAlineas.Image"), System.Drawing.Image)
        Me.BtGravarCrecAlineas.Name = "BtGravarCrecAlineas"
        Me.BtGravarCrecAlineas.Text = "Gravar"
        AddHandler Me.BtGravarCrecAlineas.Click, AddressOf Me.BtGravarCrecAlineas_Click
        '
        'BtImprimirCrecAlineas
        '
        Me.BtImprimirCrecAlineas.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirCrecAlineas.Name = "BtImprimirCrecAlineas"
        Me.BtImprimirCrecAlineas.Text = "Imprimir"
        AddHandler Me.BtImprimirCrecAlineas.Click, AddressOf Me.BtImprimirCrecAlineas_Click
        '
        'GuiaTipoTitulo
        '
        Me.GuiaTipoTitulo.Controls.Add(Me.painelGradeTipotituloPagar)
        Me.GuiaTipoTitulo.Controls.Add(Me.painelControleTipoTituloPagar)
        Me.GuiaTipoTitulo.Location = New System.Drawing.Point(1, 24)
        Me.GuiaTipoTitulo.Name = "GuiaTipoTitulo"
        Me.GuiaTipoTitulo.Size = New System.Drawing.Size(851, 508)
        Me.GuiaTipoTitulo.TabIndex = 17
        Me.GuiaTipoTitulo.Text = "Tipo de título pagar"
        '
        'painelGradeTipotituloPagar
        '
        Me.painelGradeTipotituloPagar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelGradeTipotituloPagar.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.painelGradeTipotituloPagar.Location = New System.Drawing.Point(0, 41)
        Me.painelGradeTipotituloPagar.Name = "painelGradeTipotituloPagar"
        Me.painelGradeTipotituloPagar.Size = New System.Drawing.Size(851, 467)
        Me.painelGradeTipotituloPagar.TabIndex = 35
        '
        'painelControleTipoTituloPagar
        '
        Me.painelControleTipoTituloPagar.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelControleTipoTituloPagar.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.painelControleTipoTituloPagar.Items.Add(Me.NavCpagTituloTipo)
        Me.painelControleTipoTituloPagar.Items.Add(Me.BtGravarCpagTituloTipo)
        Me.painelControleTipoTituloPagar.Items.Add(BtAtualizarTelaCpagTituloTipoPagar)
        Me.painelControleTipoTituloPagar.Items.Add(Me.BtImprimirCpagTituloPagar)
        Me.painelControleTipoTituloPagar.Location = New System.Drawing.Point(0, 0)
        Me.painelControleTipoTituloPagar.Name = "painelControleTipoTituloPagar"
        Me.painelControleTipoTituloPagar.Size = New System.Drawing.Size(851, 41)
        Me.painelControleTipoTituloPagar.TabIndex = 34
        Me.painelControleTipoTituloPagar.VisualStyle = C1.Win.C1InputPanel.VisualStyle.System
        '
        'NavCpagTituloTipo
        '
        Me.NavCpagTituloTipo.AddNewImage = CType(resources.GetObject("NavCpagTituloTipo.AddNewImage"), System.Drawing.Image)
        Me.NavCpagTituloTipo.AddNewToolTip = "Novo"
        Me.NavCpagTituloTipo.ApplyImage = CType(resources.GetObject("NavCpagTituloTipo.ApplyImage"), System.Drawing.Image)
        Me.NavCpagTituloTipo.ApplyToolTip = "Aplicar alterações"
        Me.NavCpagTituloTipo.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavCpagTituloTipo.CancelImage = CType(resources.GetObject("NavCpagTituloTipo.CancelImage"), System.Drawing.Image)
        Me.NavCpagTituloTipo.CancelToolTip = "Cancelar alterações"
        Me.NavCpagTituloTipo.CountLabelFormat = "de {0}"
        Me.NavCpagTituloTipo.DeleteImage = CType(resources.GetObject("NavCpagTituloTipo.DeleteImage"), System.Drawing.Image)
        Me.NavCpagTituloTipo.DeleteToolTip = "Excluir"
        Me.NavCpagTituloTipo.Height = 35
        Me.NavCpagTituloTipo.MoveFirstImage = CType(resources.GetObject("NavCpagTituloTipo.MoveFirstImage"), System.Drawing.Image)
        Me.NavCpagTituloTipo.MoveFirstToolTip = "Primeiro"
        Me.NavCpagTituloTipo.MoveLastImage = CType(resources.GetObject("NavCpagTituloTipo.MoveLastImage"), System.Drawing.Image)
        Me.NavCpagTituloTipo.MoveLastToolTip = "Último"
        Me.NavCpagTituloTipo.MoveNextImage = CType(resources.GetObject("NavCpagTituloTipo.MoveNextImage"), System.Drawing.Image)
        Me.NavCpagTituloTipo.MoveNextToolTip = "Próximo"
        Me.NavCpagTituloTipo.MovePreviousImage = CType(resources.GetObject("NavCpagTituloTipo.MovePreviousImage"), System.Drawing.Image)
        Me.NavCpagTituloTipo.MovePreviousToolTip = "Anterior"
        Me.NavCpagTituloTipo.Name = "NavCpagTituloTipo"
        Me.NavCpagTituloTipo.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavCpagTituloTipo.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarCpagTituloTipo
        '
        Me.BtGravarCpagTituloTipo.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarCpagTituloTipo.Image = CType(resources.GetObject("BtGravarCpagTituloTipo.Image"), System.Drawing.Image)
        Me.BtGravarCpagTituloTipo.Name = "BtGravarCpagTituloTipo"
        Me.BtGravarCpagTituloTipo.Text = "Gravar"
        AddHandler Me.BtGravarCpagTituloTipo.Click, AddressOf Me.BtGravarCpagTituloTipo_Click
        '
        'BtImprimirCpagTituloPagar
        '
        Me.BtImprimirCpagTituloPagar.CheckOnClick = True
        Me.BtImprimirCpagTituloPagar.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirCpagTituloPagar.Name = "BtImprimirCpagTituloPagar"
        Me.BtImprimirCpagTituloPagar.Text = "Imprimir"
        AddHandler Me.BtImprimirCpagTituloPagar.Click, AddressOf Me.BtImprimirCpagTituloPagar_Click
        '
        'GuiaFormaLanctoBorderoPagar
        '
        Me.GuiaFormaLanctoBorderoPagar.Controls.Add(Me.painelGradeCpagBorderoFormaLancto)
        Me.GuiaFormaLanctoBorderoPagar.Controls.Add(Me.painelControleCpagBorderoFormaLancto)
        Me.GuiaFormaLanctoBorderoPagar.Location = New System.Drawing.Point(1, 24)
        Me.GuiaFormaLanctoBorderoPagar.Name = "GuiaFormaLanctoBorderoPagar"
        Me.GuiaFormaLanctoBorderoPagar.Size = New System.Drawing.Size(851, 508)
        Me.GuiaFormaLanctoBorderoPagar.TabIndex = 18
        Me.GuiaFormaLanctoBorderoPagar.Text = "Forma lancto borderô pagar"
        '
        'painelGradeCpagBorderoFormaLancto
        '
        Me.painelGradeCpagBorderoFormaLancto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelGradeCpagBorderoFormaLancto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.painelGradeCpagBorderoFormaLancto.Location = New System.Drawing.Point(0, 41)
        Me.painelGradeCpagBorderoFormaLancto.Name = "painelGradeCpagBorderoFormaLancto"
        Me.painelGradeCpagBorderoFormaLancto.Size = New System.Drawing.Size(851, 467)
        Me.painelGradeCpagBorderoFormaLancto.TabIndex = 35
        '
        'painelControleCpagBorderoFormaLancto
        '
        Me.painelControleCpagBorderoFormaLancto.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelControleCpagBorderoFormaLancto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.painelControleCpagBorderoFormaLancto.Items.Add(Me.NavCpagBorderoFormaLancto)
        Me.painelControleCpagBorderoFormaLancto.Items.Add(Me.BtGravarCpagBorderoFormaLancto)
        Me.painelControleCpagBorderoFormaLancto.Items.Add(BtAtualizarTelaCpagBorderoFormaLancto)
        Me.painelControleCpagBorderoFormaLancto.Items.Add(Me.BtImprimirCpagBorderoFormaLancto)
        Me.painelControleCpagBorderoFormaLancto.Location = New System.Drawing.Point(0, 0)
        Me.painelControleCpagBorderoFormaLancto.Name = "painelControleCpagBorderoFormaLancto"
        Me.painelControleCpagBorderoFormaLancto.Size = New System.Drawing.Size(851, 41)
        Me.painelControleCpagBorderoFormaLancto.TabIndex = 34
        Me.painelControleCpagBorderoFormaLancto.VisualStyle = C1.Win.C1InputPanel.VisualStyle.System
        '
        'NavCpagBorderoFormaLancto
        '
        Me.NavCpagBorderoFormaLancto.AddNewImage = CType(resources.GetObject("NavCpagBorderoFormaLancto.AddNewImage"), System.Drawing.Image)
        Me.NavCpagBorderoFormaLancto.AddNewToolTip = "Novo"
        Me.NavCpagBorderoFormaLancto.ApplyImage = CType(resources.GetObject("NavCpagBorderoFormaLancto.ApplyImage"), System.Drawing.Image)
        Me.NavCpagBorderoFormaLancto.ApplyToolTip = "Aplicar alterações"
        Me.NavCpagBorderoFormaLancto.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavCpagBorderoFormaLancto.CancelImage = CType(resources.GetObject("NavCpagBorderoFormaLancto.CancelImage"), System.Drawing.Image)
        Me.NavCpagBorderoFormaLancto.CancelToolTip = "Cancelar alterações"
        Me.NavCpagBorderoFormaLancto.CountLabelFormat = "de {0}"
        Me.NavCpagBorderoFormaLancto.DeleteImage = CType(resources.GetObject("NavCpagBorderoFormaLancto.DeleteImage"), System.Drawing.Image)
        Me.NavCpagBorderoFormaLancto.DeleteToolTip = "Excluir"
        Me.NavCpagBorderoFormaLancto.Height = 35
        Me.NavCpagBorderoFormaLancto.MoveFirstImage = CType(resources.GetObject("NavCpagBorderoFormaLancto.MoveFirstImage"), System.Drawing.Image)
        Me.NavCpagBorderoFormaLancto.MoveFirstToolTip = "Primeiro"
        Me.NavCpagBorderoFormaLancto.MoveLastImage = CType(resources.GetObject("NavCpagBorderoFormaLancto.MoveLastImage"), System.Drawing.Image)
        Me.NavCpagBorderoFormaLancto.MoveLastToolTip = "Último"
        Me.NavCpagBorderoFormaLancto.MoveNextImage = CType(resources.GetObject("NavCpagBorderoFormaLancto.MoveNextImage"), System.Drawing.Image)
        Me.NavCpagBorderoFormaLancto.MoveNextToolTip = "Próximo"
        Me.NavCpagBorderoFormaLancto.MovePreviousImage = CType(resources.GetObject("NavCpagBorderoFormaLancto.MovePreviousImage"), System.Drawing.Image)
        Me.NavCpagBorderoFormaLancto.MovePreviousToolTip = "Anterior"
        Me.NavCpagBorderoFormaLancto.Name = "NavCpagBorderoFormaLancto"
        Me.NavCpagBorderoFormaLancto.NavigatorItems = CType(191, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavCpagBorderoFormaLancto.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarCpagBorderoFormaLancto
        '
        Me.BtGravarCpagBorderoFormaLancto.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarCpagBorderoFormaLancto.Image = CType(resources.GetObject("BtGravarCpagBorderoFormaLancto.Image"), System.Drawing.Image)
        Me.BtGravarCpagBorderoFormaLancto.Name = "BtGravarCpagBorderoFormaLancto"
        Me.BtGravarCpagBorderoFormaLancto.Text = "Gravar"
        AddHandler Me.BtGravarCpagBorderoFormaLancto.Click, AddressOf Me.BtGravarCpagBorderoFormaLancto_Click
        '
        'BtImprimirCpagBorderoFormaLancto
        '
        Me.BtImprimirCpagBorderoFormaLancto.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirCpagBorderoFormaLancto.Name = "BtImprimirCpagBorderoFormaLancto"
        Me.BtImprimirCpagBorderoFormaLancto.Text = "Imprimir"
        AddHandler Me.BtImprimirCpagBorderoFormaLancto.Click, AddressOf Me.BtImprimirCpagBorderoFormaLancto_Click
        '
        'Form0273
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 533)
        Me.Controls.Add(Me.Guias)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form0273"
        Me.Text = "Cadastro de tabelas básicas do financeiro"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        AddHandler Load, AddressOf Me.Form0273_Load
        AddHandler FormClosing, AddressOf Me.Form0273_FormClosing
        CType(Me.Guias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Guias.ResumeLayout(False)
        Me.GuiaTipoCobranca.ResumeLayout(False)
        CType(Me.painelTipoCobranca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1PainelLocalEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GuiaTituloSituacao.ResumeLayout(False)
        CType(Me.painelGradeSituacaoTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.painelControleSituacaoTituloReceber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GuiaAlinea.ResumeLayout(False)
        CType(Me.painelGradeCrecAlineas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.painelControleCrecAlineas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GuiaTipoTitulo.ResumeLayout(False)
        CType(Me.painelGradeTipotituloPagar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.painelControleTipoTituloPagar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GuiaFormaLanctoBorderoPagar.ResumeLayout(False)
        CType(Me.painelGradeCpagBorderoFormaLancto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.painelControleCpagBorderoFormaLancto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private Guias As C1.Win.C1Command.C1DockingTab
    Private GuiaTipoCobranca As C1.Win.C1Command.C1DockingTabPage
    Private painelTipoCobranca As C1.Win.C1InputPanel.C1InputPanel
    Private c1PainelLocalEstoque As C1.Win.C1InputPanel.C1InputPanel
    Private NavCREC_COBRANCA As C1.Win.C1InputPanel.InputDataNavigator
    Private btGravarTipoCobranca As C1.Win.C1InputPanel.InputButton
    Private BtAtualizaLocalEstoque As C1.Win.C1InputPanel.InputButton
    Private BtImprimirTipoCobranca As C1.Win.C1InputPanel.InputButton
    Private GuiaTituloSituacao As C1.Win.C1Command.C1DockingTabPage
    Private painelGradeSituacaoTitulo As C1.Win.C1InputPanel.C1InputPanel
    Private painelControleSituacaoTituloReceber As C1.Win.C1InputPanel.C1InputPanel
    Private NavCrecTituloSituacao As C1.Win.C1InputPanel.InputDataNavigator
    Private BtGravarSituacaoTitulo As C1.Win.C1InputPanel.InputButton
    Private BtImprimirSituacaoTitulo As C1.Win.C1InputPanel.InputButton
    Private GuiaAlinea As C1.Win.C1Command.C1DockingTabPage
    Private GuiaTipoTitulo As C1.Win.C1Command.C1DockingTabPage
    Private GuiaFormaLanctoBorderoPagar As C1.Win.C1Command.C1DockingTabPage
    Private painelGradeCrecAlineas As C1.Win.C1InputPanel.C1InputPanel
    Private painelControleCrecAlineas As C1.Win.C1InputPanel.C1InputPanel
    Private NavCrecAlineas As C1.Win.C1InputPanel.InputDataNavigator
    Private BtGravarCrecAlineas As C1.Win.C1InputPanel.InputButton
    Private BtImprimirCrecAlineas As C1.Win.C1InputPanel.InputButton
    Private painelGradeTipotituloPagar As C1.Win.C1InputPanel.C1InputPanel
    Private painelControleTipoTituloPagar As C1.Win.C1InputPanel.C1InputPanel
    Private NavCpagTituloTipo As C1.Win.C1InputPanel.InputDataNavigator
    Private BtGravarCpagTituloTipo As C1.Win.C1InputPanel.InputButton
    Private BtImprimirCpagTituloPagar As C1.Win.C1InputPanel.InputButton
    Private painelGradeCpagBorderoFormaLancto As C1.Win.C1InputPanel.C1InputPanel
    Private painelControleCpagBorderoFormaLancto As C1.Win.C1InputPanel.C1InputPanel
    Private NavCpagBorderoFormaLancto As C1.Win.C1InputPanel.InputDataNavigator
    Private BtGravarCpagBorderoFormaLancto As C1.Win.C1InputPanel.InputButton
    Private BtImprimirCpagBorderoFormaLancto As C1.Win.C1InputPanel.InputButton
End Class
