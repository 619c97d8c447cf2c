/*
 * Builds the product form's controls, wires navigation buttons and fields to their handlers, then
 * continues setup through further initialization calls.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1InputPanel;
using C1.Win.C1Input;
using C1.Win.C1TrueDBGrid;
using C1.Win.C1Command;
using C1.Win.C1List;
using C1.Win.C1SuperTooltip;
using System.Windows;
using System.ComponentModel;
using System.Data.OracleClient;
using SEngenharia;
using SControle;

namespace DorriRia
{
    public partial class FormProduto : System.Windows.Forms.Form
    {
        /// <summary>
        /// Every control is created before any is configured, because later steps add controls to
        /// panels and attach tooltips to them; configuration continues in the four
        /// InitializeComponentPart calls at the end.
        /// </summary>
        public void InitializeComponent()
        {

            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormProduto));
            this.c1PainelNavegaProduto = new C1InputPanel();
            this.BtPrimeiro = new InputButton();
            this.BtAnterior = new InputButton();
            this.NavConsultaProduto = new InputDataNavigator();
            this.BtProximo = new InputButton();
            this.BtUltimo = new InputButton();
            this.BtInserir = new InputButton();
            this.BtGravar = new InputButton();
            this.BtAtualizar = new InputButton();
            this.inputLabel8 = new InputLabel();
            this.inputLabel10 = new InputLabel();
            this.c1SuperTooltip1 = new C1SuperTooltip(this.components);
            this.LblInativadoEm = new Label();
            this.LblCadastradoEm = new Label();
            this.prodFoto = new C1PictureBox();
            this.prodFator = new C1TextBox();
            this.cbAtivo = new C1Combo();
            this.TxtFiltroParteDescricao = new C1TextBox();
            this.cbPeso = new C1Combo();
            this.TxtFiltrarComplemento = new C1TextBox();
            this.TxtFiltroNomePopular = new C1TextBox();
            this.inputGroupHeader2 = new InputGroupHeader();
            this.painelPrincipal = new Panel();
            this.LblFator = new Label();
            this.GrupoEmbalagem = new GroupBox();
            this.RBEmbSolto = new RadioButton();
            this.prodEmbalagemEspecial = new C1TextBox();
            this.RBEmbPallet = new RadioButton();
            this.RBEmbCaixaFechada = new RadioButton();
            this.RBEmbEspecial = new RadioButton();
            this.RBEmbCaixaAberta = new RadioButton();
            this.LblColecaoLinha = new Label();
            this.cbMaterialCodigo = new C1Combo();
            this.cbColecaoLinha = new C1Combo();
            this.LblDureza = new Label();
            this.prodDureza = new C1TextBox();
            this.LblDesenho = new Label();
            this.prodDesenho = new C1TextBox();
            this.cbAtualizaCustoFicha = new C1Combo();
            this.LblAtualizaCustoFicha = new Label();
            this.cbGrauDificuldade = new C1Combo();
            this.cbPEI = new C1Combo();
            this.LblAltura = new Label();
            this.prodAltura = new C1TextBox();
            this.LblPecas = new Label();
            this.LblConjunto = new Label();
            this.LblLitros = new Label();
            this.LblBitola = new Label();
            this.LblTonalidade = new Label();
            this.LblDimensoes = new Label();
            this.LblLargura = new Label();
            this.LblComprimento = new Label();
            this.LblM3 = new Label();
            this.LblM2 = new Label();
            this.LblPEI = new Label();
            this.LblLocalModelo = new Label();
            this.LblMaterial = new Label();
            this.LblAplicacao = new Label();
            this.LblGrauDificuldade = new Label();
            this.prodConjunto = new C1TextBox();
            this.prodPecas = new C1TextBox();
            this.prodM3 = new C1TextBox();
            this.LblModelo = new Label();
            this.LblPosicao = new Label();
            this.prodLargura = new C1TextBox();
            this.prodTonalidade = new C1TextBox();
            this.prodM2 = new C1TextBox();
            this.prodLitros = new C1TextBox();
            this.prodComprimento = new C1TextBox();
            this.prodBitola = new C1TextBox();
            this.LblRevisao = new Label();
            this.prodDimensoes = new C1TextBox();
            this.prodPosicao = new C1TextBox();
            this.prodRevisao = new C1TextBox();
            this.prodModelo = new C1TextBox();
            this.prodAplicacao = new C1TextBox();
            this.cbMaterial = new C1Combo();
            this.cbLocalModelo = new C1Combo();
            this.cbMateriaPrima = new C1Combo();
            this.LblMP = new Label();
            this.prodEstoqueMinimo = new C1TextBox();
            this.cbVendeUnitario = new C1Combo();
            this.LblVendeUnitario = new Label();
            this.cbControlaEstoque = new C1Combo();
            this.LblControlaEstoque = new Label();
            this.LblPesoBruto = new Label();
            this.prodPesoBruto = new C1TextBox();
            this.LblPesoLiquido = new Label();
            this.prodPesoLiquido = new C1TextBox();
            this.LblQtdePorPalet = new Label();
            this.LblQtdePorCaixa = new Label();
            this.LblEstoqueNegativo = new Label();
            this.LblEstoqueMaximo = new Label();
            this.LblEstoqueMinimo = new Label();
            this.LblUnidadeUso = new Label();
            this.LblUnidadeCompra = new Label();
            this.LblPrazoGarantia = new Label();
            this.LblLocalArmazenagem = new Label();
            this.cbLocalArmazenagem = new C1Combo();
            this.prodPrazoGarantia = new C1TextBox();
            this.cbUnidadeCompra = new C1Combo();
            this.cbUnidadeUso = new C1Combo();
            this.prodEstoqueMaximo = new C1TextBox();
            this.prodEstoqueNegativo = new C1TextBox();
            this.prodQtdeCaixa = new C1TextBox();
            this.prodQtdePallet = new C1TextBox();
            this.cbFamilia = new C1Combo();
            this.cbGeneroProduto = new C1Combo();
            this.LblGeneroProduto = new Label();
            this.cbExtipi = new C1Combo();
            this.LblExtipi = new Label();
            this.prodTipoEmbalagem = new C1TextBox();
            this.prodColecao = new C1TextBox();
            this.prodLinha = new C1TextBox();
            this.cbClassifCodigo = new C1Combo();
            this.cbClassifFiscal = new C1Combo();
            this.prodLogin = new C1TextBox();
            this.prodGrupo = new C1TextBox();
            this.prodSubGrupo = new C1TextBox();
            this.LblAtivo = new Label();
            this.cbPortifolio = new C1Combo();
            this.LblPortifolio = new Label();
            this.LblSituacaoTributaria = new Label();
            this.prodSituacaoTributaria = new C1TextBox();
            this.LblObservacoes = new Label();
            this.LblCadastradoPor = new Label();
            this.LblContaContabil = new Label();
            this.LblClassifFiscal = new Label();
            this.LblContaCusto = new Label();
            this.LblCodigoFabricante = new Label();
            this.LblTolerancia = new Label();
            this.LblComissao = new Label();
            this.LblDescricao = new Label();
            this.LblMarca = new Label();
            this.LblGrupoSubGrupo = new Label();
            this.LblFamilia = new Label();
            this.LblTipoProduto = new Label();
            this.LblNomePopular = new Label();
            this.LblComplemento = new Label();
            this.LblCodigoBarras = new Label();
            this.LblCodigo = new Label();
            this.prodCodigo = new C1TextBox();
            this.prodCodigoBarrasEAN13 = new C1TextBox();
            this.prodDescricao = new C1TextBox();
            this.prodComplemento = new C1TextBox();
            this.prodNomePopular = new C1TextBox();
            this.prodComissao = new C1TextBox();
            this.CBTipoProduto = new C1Combo();
            this.prodTolerancia = new C1TextBox();
            this.cbGrupoSubGrupo = new C1Combo();
            this.cbMarca = new C1Combo();
            this.prodFabricante = new C1TextBox();
            this.cbContaCusto = new C1Combo();
            this.cbContaContabil = new C1Combo();
            this.prodCadastradoPor = new C1TextBox();
            this.prodInativadoEm = new C1TextBox();
            this.prodCadastradoEm = new C1TextBox();
            this.prodObservacoes = new C1TextBox();
            this.prodEmpresa = new C1TextBox();
            this.painelGuias = new Panel();
            this.TabGuias = new C1DockingTab();
            this.GuiaInformacoes = new C1DockingTabPage();
            this.painelGuiaInformacoes = new Panel();
            this.prodExcIBPT = new C1TextBox();
            this.label11 = new Label();
            this.prodOrigemCST = new C1Combo();
            this.label10 = new Label();
            this.label4 = new Label();
            this.prodCfopCompra = new C1TextBox();
            this.label3 = new Label();
            this.prodCfopVenda = new C1TextBox();
            this.cbSituacaoTribIPI = new C1Combo();
            this.LblSituacaoTribIPI = new Label();
            this.LblPeso = new Label();
            this.LblCor = new Label();
            this.cbCor = new C1Combo();
            this.prodFatorGuiaBasica = new C1TextBox();
            this.LblFatorGuiaBasica = new Label();
            this.prodEspessuraGuiaBasica = new C1TextBox();
            this.LblEspessura = new Label();
            this.prodPolegadaGuiaBasica = new C1TextBox();
            this.LblPolegada = new Label();
            this.prodComprimentoGuiaBasica = new C1TextBox();
            this.LblComprimentoGuiaBasica = new Label();
            this.prodLarguraGuiaBasica = new C1TextBox();
            this.LblLarguraGuiaBasica = new Label();
            this.prodDimensoesGuiaBasica = new C1TextBox();
            this.LblDimensoesGuiaBasica = new Label();
            this.prodBitolaGuiaBasica = new C1TextBox();
            this.LblBitolaGuiaBasica = new Label();
            this.GuiaEstoqueArmazenagem = new C1DockingTabPage();
            this.painelFundoEstoque = new Panel();
            this.painelConversaoMedidas = new Panel();
            this.painelMedidasConversao = new Panel();
            this.c1PainelUsuario = new C1InputPanel();
            this.LblFatoresMedidas = new InputLabel();
            this.NavEngeProdutoMestreConversao = new InputDataNavigator();
            this.painelGuiaEstoque = new Panel();
            this.prodComissaoEmbalamento = new C1TextBox();
            this.prodComissaoDespenca = new C1TextBox();
            this.LblComissaoEmbalamento = new Label();
            this.LblComissaoDespenca = new Label();
            this.LblComissaoMesa = new Label();
            this.prodComissaoMesa = new C1TextBox();
            this.GuiaPCP = new C1DockingTabPage();
            this.painelGuiaPCP = new Panel();
            this.GrupoPesos = new GroupBox();
            this.LblPesoUsinado = new Label();
            this.LblPesoBrutoGrade = new Label();
            this.LblPosicaoPeso = new Label();
            this.prodRealUsinado3 = new C1TextBox();
            this.prodRealBruto3 = new C1TextBox();
            this.prodPosicao3 = new C1TextBox();
            this.prodRealUsinado2 = new C1TextBox();
            this.prodRealBruto2 = new C1TextBox();
            this.prodPosicao2 = new C1TextBox();
            this.prodRealUsinado1 = new C1TextBox();
            this.prodRealBruto1 = new C1TextBox();
            this.prodPosicao1 = new C1TextBox();
            this.LblPesoEstimado = new Label();
            this.prodPesoEstimado = new C1TextBox();
            this.GuiaGradeProduto = new C1DockingTabPage();
            this.painelEngeProduto = new Panel();
            this.painelExcluiProduto = new C1InputPanel();
            this.NavEnge_produto = new InputDataNavigator();
            this.GuiaEstoque = new C1DockingTabPage();
            this.painelEstoque = new Panel();
            this.painelEstoqueLocal = new Panel();
            this.c1Button1 = new C1Button();
            this.painelEstoqueMaster = new Panel();
            this.GuiaGradeFornecedor = new C1DockingTabPage();
            this.painelEntradasFornecedor = new Panel();
            this.c1Button4 = new C1Button();
            this.PainelFornecedor = new Panel();
            this.c1PainelAplicacao = new C1InputPanel();
            this.NavAdmmProdutoFornecedor = new InputDataNavigator();
            this.GuiaGradeCertificado = new C1DockingTabPage();
            this.painelCertificado = new Panel();
            this.c1PainelCertificado = new C1InputPanel();
            this.NavEngeProdutoCertificado = new InputDataNavigator();
            this.painelSimilar1 = new C1DockingTabPage();
            this.painelSimilar = new Panel();
            this.c1PainelSimilar = new C1InputPanel();
            this.NavEngeProdutoSimilar = new InputDataNavigator();
            this.painelAgregados1 = new C1DockingTabPage();
            this.label5 = new Label();
            this.painelAgregados = new Panel();
            this.c1PainelAgregados = new C1InputPanel();
            this.NavEngeProdutoAgregado = new InputDataNavigator();
            this.DialogoBox = new OpenFileDialog();
            this.TxtCodigoProcurar = new C1TextBox();
            this.LblFiltroDescricao = new Label();
            this.TxtFiltrarDescricao = new C1TextBox();
            this.LblFiltroCodigo = new Label();
            this.LblFiltrarParteDescricao = new Label();
            this.label1 = new Label();
            this.label2 = new Label();
            this.label6 = new Label();
            this.txtDatadecadastro = new C1TextBox();
            this.label7 = new Label();
            this.label8 = new Label();
            this.cbGrupoConsulta = new ComboBox();
            this.cbFamiliaConsulta = new ComboBox();
            this.cbAtivoInativo = new ComboBox();
            this.label9 = new Label();
            ((System.ComponentModel.ISupportInitialize)(this.c1PainelNavegaProduto)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodFoto)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodFator)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbAtivo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtFiltroParteDescricao)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbPeso)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtFiltrarComplemento)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtFiltroNomePopular)).BeginInit();
            this.GrupoEmbalagem.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.prodEmbalagemEspecial)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMaterialCodigo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbColecaoLinha)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodDureza)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodDesenho)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbAtualizaCustoFicha)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbGrauDificuldade)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbPEI)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodAltura)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodConjunto)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPecas)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodM3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodLargura)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodTonalidade)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodM2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodLitros)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodComprimento)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodBitola)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodDimensoes)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPosicao)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodRevisao)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodModelo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodAplicacao)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMaterial)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbLocalModelo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMateriaPrima)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodEstoqueMinimo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbVendeUnitario)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbControlaEstoque)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPesoBruto)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPesoLiquido)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbLocalArmazenagem)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPrazoGarantia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbUnidadeCompra)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbUnidadeUso)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodEstoqueMaximo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodEstoqueNegativo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodQtdeCaixa)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodQtdePallet)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbFamilia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbGeneroProduto)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbExtipi)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodTipoEmbalagem)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodColecao)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodLinha)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbClassifCodigo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbClassifFiscal)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodLogin)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodGrupo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodSubGrupo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbPortifolio)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodSituacaoTributaria)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodCodigo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodCodigoBarrasEAN13)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodDescricao)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodComplemento)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodNomePopular)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodComissao)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.CBTipoProduto)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodTolerancia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbGrupoSubGrupo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMarca)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodFabricante)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbContaCusto)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbContaContabil)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodCadastradoPor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodInativadoEm)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodCadastradoEm)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodObservacoes)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodEmpresa)).BeginInit();
            this.painelGuias.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.TabGuias)).BeginInit();
            this.TabGuias.SuspendLayout();
            this.GuiaInformacoes.SuspendLayout();
            this.painelGuiaInformacoes.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.prodExcIBPT)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodOrigemCST)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodCfopCompra)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodCfopVenda)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbSituacaoTribIPI)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbCor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodFatorGuiaBasica)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodEspessuraGuiaBasica)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPolegadaGuiaBasica)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodComprimentoGuiaBasica)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodLarguraGuiaBasica)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodDimensoesGuiaBasica)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodBitolaGuiaBasica)).BeginInit();
            this.GuiaEstoqueArmazenagem.SuspendLayout();
            this.painelFundoEstoque.SuspendLayout();
            this.painelConversaoMedidas.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.c1PainelUsuario)).BeginInit();
            this.painelGuiaEstoque.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.prodComissaoEmbalamento)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodComissaoDespenca)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodComissaoMesa)).BeginInit();
            this.GuiaPCP.SuspendLayout();
            this.painelGuiaPCP.SuspendLayout();
            this.GrupoPesos.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.prodRealUsinado3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodRealBruto3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPosicao3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodRealUsinado2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodRealBruto2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPosicao2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodRealUsinado1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodRealBruto1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPosicao1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPesoEstimado)).BeginInit();
            this.GuiaGradeProduto.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.painelExcluiProduto)).BeginInit();
            this.GuiaEstoque.SuspendLayout();
            this.painelEstoque.SuspendLayout();
            this.GuiaGradeFornecedor.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.c1PainelAplicacao)).BeginInit();
            this.GuiaGradeCertificado.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.c1PainelCertificado)).BeginInit();
            this.painelSimilar1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.c1PainelSimilar)).BeginInit();
            this.painelAgregados1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.c1PainelAgregados)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtCodigoProcurar)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtFiltrarDescricao)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtDatadecadastro)).BeginInit();
            this.SuspendLayout();
            // 
            // c1PainelNavegaProduto
            // 
            this.c1PainelNavegaProduto.BackColor = System.Drawing.Color.White;
            this.c1PainelNavegaProduto.Dock = System.Windows.Forms.DockStyle.Top;
            this.c1PainelNavegaProduto.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.c1PainelNavegaProduto.Items.Add(this.BtPrimeiro);
            this.c1PainelNavegaProduto.Items.Add(this.BtAnterior);
            this.c1PainelNavegaProduto.Items.Add(this.NavConsultaProduto);
            this.c1PainelNavegaProduto.Items.Add(this.BtProximo);
            this.c1PainelNavegaProduto.Items.Add(this.BtUltimo);
            this.c1PainelNavegaProduto.Items.Add(this.BtInserir);
            this.c1PainelNavegaProduto.Items.Add(this.BtGravar);
            this.c1PainelNavegaProduto.Items.Add(this.BtAtualizar);
            this.c1PainelNavegaProduto.Location = new System.Drawing.Point(0, 0);
            this.c1PainelNavegaProduto.Name = "c1PainelNavegaProduto";
            this.c1PainelNavegaProduto.Size = new System.Drawing.Size(1403, 118);
            this.c1PainelNavegaProduto.TabIndex = 20;
            this.c1PainelNavegaProduto.VisualStyle = C1.Win.C1InputPanel.VisualStyle.System;
            // 
            // BtPrimeiro
            // 
            this.BtPrimeiro.Break = C1.Win.C1InputPanel.BreakType.None;
            this.BtPrimeiro.Height = 25;
            this.BtPrimeiro.Image = ((System.Drawing.Image)(resources.GetObject("BtPrimeiro.Image")));
            this.BtPrimeiro.Name = "BtPrimeiro";
            this.BtPrimeiro.ToolTipText = "Primeiro Registro";
            this.BtPrimeiro.Click += new System.EventHandler(this.BtPrimeiro_Click);
            // 
            // BtAnterior
            // 
            this.BtAnterior.Break = C1.Win.C1InputPanel.BreakType.None;
            this.BtAnterior.Height = 25;
            this.BtAnterior.Image = ((System.Drawing.Image)(resources.GetObject("BtAnterior.Image")));
            this.BtAnterior.Name = "BtAnterior";
            this.BtAnterior.ToolTipText = "Registro Anterior";
            this.BtAnterior.Click += new System.EventHandler(this.BtAnterior_Click);
            // 
            // NavConsultaProduto
            // 
            this.NavConsultaProduto.AddNewImage = ((System.Drawing.Image)(resources.GetObject("NavConsultaProduto.AddNewImage")));
            this.NavConsultaProduto.AddNewToolTip = "Novo";
            this.NavConsultaProduto.ApplyImage = ((System.Drawing.Image)(resources.GetObject("NavConsultaProduto.ApplyImage")));
            this.NavConsultaProduto.ApplyToolTip = "Aplicar alterações";
            this.NavConsultaProduto.Break = C1.Win.C1InputPanel.BreakType.None;
            this.NavConsultaProduto.CancelImage = ((System.Drawing.Image)(resources.GetObject("NavConsultaProduto.CancelImage")));
            this.NavConsultaProduto.CancelToolTip = "Cancelar alterações";
            this.NavConsultaProduto.CountLabelFormat = "de {0}";
            this.NavConsultaProduto.DeleteImage = ((System.Drawing.Image)(resources.GetObject("NavConsultaProduto.DeleteImage")));
            this.NavConsultaProduto.DeleteToolTip = "Excluir";
            this.NavConsultaProduto.ElementHeight = 20;
            this.NavConsultaProduto.Enabled = false;
            this.NavConsultaProduto.Height = 29;
            this.NavConsultaProduto.MoveFirstImage = ((System.Drawing.Image)(resources.GetObject("NavConsultaProduto.MoveFirstImage")));
            this.NavConsultaProduto.MoveFirstToolTip = "Primeiro";
            this.NavConsultaProduto.MoveLastImage = ((System.Drawing.Image)(resources.GetObject("NavConsultaProduto.MoveLastImage")));
            this.NavConsultaProduto.MoveLastToolTip = "Último";
            this.NavConsultaProduto.MoveNextImage = ((System.Drawing.Image)(resources.GetObject("NavConsultaProduto.MoveNextImage")));
            this.NavConsultaProduto.MoveNextToolTip = "Próximo";
            this.NavConsultaProduto.MovePreviousImage = ((System.Drawing.Image)(resources.GetObject("NavConsultaProduto.MovePreviousImage")));
            this.NavConsultaProduto.MovePreviousToolTip = "Anterior";
            this.NavConsultaProduto.Name = "NavConsultaProduto";
            this.NavConsultaProduto.NavigatorItems = C1.Win.C1InputPanel.InputNavigatorItems.Full;
            this.NavConsultaProduto.Padding = new System.Windows.Forms.Padding(0, 5, 0, 0);
            // 
            // BtProximo
            // 
            this.BtProximo.Break = C1.Win.C1InputPanel.BreakType.None;
            this.BtProximo.Height = 25;
            this.BtProximo.Image = ((System.Drawing.Image)(resources.GetObject("BtProximo.Image")));
            this.BtProximo.Name = "BtProximo";
            this.BtProximo.ToolTipText = "Próximo Registro";
            this.BtProximo.Click += new System.EventHandler(this.BtProximo_Click);
            // 
            // BtUltimo
            // 
            this.BtUltimo.Break = C1.Win.C1InputPanel.BreakType.None;
            this.BtUltimo.Height = 25;
            this.BtUltimo.Image = ((System.Drawing.Image)(resources.GetObject("BtUltimo.Image")));
            this.BtUltimo.Name = "BtUltimo";
            this.BtUltimo.ToolTipText = "Último Registro";
            this.BtUltimo.Click += new System.EventHandler(this.BtUltimo_Click);
            // 
            // BtInserir
            // 
            this.BtInserir.Break = C1.Win.C1InputPanel.BreakType.None;
            this.BtInserir.Height = 25;
            this.BtInserir.Image = ((System.Drawing.Image)(resources.GetObject("BtInserir.Image")));
            this.BtInserir.Name = "BtInserir";
            this.BtInserir.Text = "[F6]";
            this.BtInserir.ToolTipText = "Inserir Registro";
            this.BtInserir.Click += new System.EventHandler(this.BtInserir_Click);
            // 
            // BtGravar
            // 
            this.BtGravar.Break = C1.Win.C1InputPanel.BreakType.None;
            this.BtGravar.Height = 24;
            this.BtGravar.Image = ((System.Drawing.Image)(resources.GetObject("BtGravar.Image")));
            this.BtGravar.Name = "BtGravar";
            this.BtGravar.Text = "Gravar [F10]";
            this.BtGravar.Click += new System.EventHandler(this.BtGravar_Click);
            // 
            // BtAtualizar
            // 
            this.BtAtualizar.Break = C1.Win.C1InputPanel.BreakType.None;
            this.BtAtualizar.Image = ((System.Drawing.Image)(resources.GetObject("BtAtualizar.Image")));
            this.BtAtualizar.Name = "BtAtualizar";
            this.BtAtualizar.Text = "Consultar produtos [F8]";
            this.BtAtualizar.ToolTipText = "Utilize este botão sempre que você precisar consultar ou aplicar algum filtro";
            this.BtAtualizar.Click += new System.EventHandler(this.BtRefresh_Click);
            // 
            // inputLabel8
            // 
            this.inputLabel8.Break = C1.Win.C1InputPanel.BreakType.Row;
            this.inputLabel8.Name = "inputLabel8";
            this.inputLabel8.Text = "Tipo produto";
            this.inputLabel8.Width = 75;
            // 
            // inputLabel10
            // 
            this.inputLabel10.Break = C1.Win.C1InputPanel.BreakType.Row;
            this.inputLabel10.Height = 21;
            this.inputLabel10.Name = "inputLabel10";
            this.inputLabel10.Text = "Família";
            this.inputLabel10.Width = 75;
            // 
            // c1SuperTooltip1
            // 
            this.c1SuperTooltip1.BackColor = System.Drawing.Color.Moccasin;
            this.c1SuperTooltip1.Font = new System.Drawing.Font("Tahoma", 8F);
            // 
            // LblInativadoEm
            // 
            this.LblInativadoEm.AutoSize = true;
            this.LblInativadoEm.Location = new System.Drawing.Point(842, 136);
            this.LblInativadoEm.Name = "LblInativadoEm";
            this.LblInativadoEm.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.LblInativadoEm.Size = new System.Drawing.Size(68, 13);
            this.LblInativadoEm.TabIndex = 137;
            this.LblInativadoEm.Text = "Inativado em";
            this.LblInativadoEm.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.c1SuperTooltip1.SetToolTip(this.LblInativadoEm, "0");
            // 
            // LblCadastradoEm
            // 
            this.LblCadastradoEm.AutoSize = true;
            this.LblCadastradoEm.Location = new System.Drawing.Point(603, 175);
            this.LblCadastradoEm.Name = "LblCadastradoEm";
            this.LblCadastradoEm.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.LblCadastradoEm.Size = new System.Drawing.Size(78, 13);
            this.LblCadastradoEm.TabIndex = 136;
            this.LblCadastradoEm.Text = "Cadastrado em";
            this.LblCadastradoEm.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.c1SuperTooltip1.SetToolTip(this.LblCadastradoEm, "0");
            // 
            // prodFoto
            // 
            this.prodFoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.prodFoto.Location = new System.Drawing.Point(1057, 14);
            this.prodFoto.Name = "prodFoto";
            this.prodFoto.Size = new System.Drawing.Size(320, 240);
            this.prodFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
            this.prodFoto.TabIndex = 139;
            this.prodFoto.TabStop = false;
            this.c1SuperTooltip1.SetToolTip(this.prodFoto, resources.GetString("prodFoto.ToolTip"));
            this.prodFoto.DoubleClick += new System.EventHandler(this.prodFoto_DoubleClick);
            this.prodFoto.MouseClick += new System.Windows.Forms.MouseEventHandler(this.prodFoto_MouseClick);
            // 
            // prodFator
            // 
            this.prodFator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.prodFator.EmptyAsNull = true;
            this.prodFator.Location = new System.Drawing.Point(581, 95);
            this.prodFator.MaxLength = 14;
            this.prodFator.Name = "prodFator";
            this.prodFator.NullText = "0";
            this.prodFator.Size = new System.Drawing.Size(89, 18);
            this.prodFator.TabIndex = 17;
            this.prodFator.Tag = null;
            this.prodFator.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            this.c1SuperTooltip1.SetToolTip(this.prodFator, "Campo para informar o fator de multiplacação para encontrar o peso do produto");
            this.prodFator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue;
            this.prodFator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue;
            // 
            // cbAtivo
            // 
            this.cbAtivo.AddItemSeparator = ';';
            this.cbAtivo.AutoSize = false;
            this.cbAtivo.Caption = "";
            this.cbAtivo.CaptionHeight = 14;
            this.cbAtivo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal;
            this.cbAtivo.ColumnCaptionHeight = 14;
            this.cbAtivo.ColumnFooterHeight = 14;
            this.cbAtivo.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList;
            this.cbAtivo.ContentHeight = 12;
            this.cbAtivo.DeadAreaBackColor = System.Drawing.Color.Empty;
            this.cbAtivo.EditorBackColor = System.Drawing.SystemColors.Window;
            this.cbAtivo.EditorFont = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cbAtivo.EditorForeColor = System.Drawing.SystemColors.WindowText;
            this.cbAtivo.EditorHeight = 12;
            this.cbAtivo.Images.Add(((System.Drawing.Image)(resources.GetObject("cbAtivo.Images"))));
            this.cbAtivo.ItemHeight = 15;
            this.cbAtivo.Location = new System.Drawing.Point(684, 133);
            this.cbAtivo.MatchEntryTimeout = ((long)(2000));
            this.cbAtivo.MaxDropDownItems = ((short)(5));
            this.cbAtivo.MaxLength = 32767;
            this.cbAtivo.MouseCursor = System.Windows.Forms.Cursors.Default;
            this.cbAtivo.Name = "cbAtivo";
            this.cbAtivo.RowDivider.Color = System.Drawing.Color.DarkGray;
            this.cbAtivo.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None;
            this.cbAtivo.RowSubDividerColor = System.Drawing.Color.DarkGray;
            this.cbAtivo.Size = new System.Drawing.Size(55, 18);
            this.cbAtivo.TabIndex = 23;
            this.c1SuperTooltip1.SetToolTip(this.cbAtivo, "Coloque não quando você não utilizar mais este produto");
            this.cbAtivo.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue;
            this.cbAtivo.Close += new C1.Win.C1List.CloseEventHandler(this.cbAtivo_Close);
            this.cbAtivo.KeyDown += new System.Windows.Forms.KeyEventHandler(this.cbAtivo_KeyDown);
            this.cbAtivo.PropBag = resources.GetString("cbAtivo.PropBag");
            // 
            // TxtFiltroParteDescricao
            // 
            this.TxtFiltroParteDescricao.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.TxtFiltroParteDescricao.BackColor = System.Drawing.Color.White;
            this.TxtFiltroParteDescricao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TxtFiltroParteDescricao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TxtFiltroParteDescricao.Location = new System.Drawing.Point(1171, 27);
            this.TxtFiltroParteDescricao.Name = "TxtFiltroParteDescricao";
            this.TxtFiltroParteDescricao.Size = new System.Drawing.Size(221, 18);
            this.TxtFiltroParteDescricao.TabIndex = 150;
            this.TxtFiltroParteDescricao.Tag = null;
            this.c1SuperTooltip1.SetToolTip(this.TxtFiltroParteDescricao, "A informação que você digitar neste campo será filtrada pelo sistema que mostrará" +
        " todos os produtos que contenham esta informação na descrição");
            this.TxtFiltroParteDescricao.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black;
            // 
            // cbPeso
            // 
            this.cbPeso.AddItemSeparator = ';';
            this.cbPeso.AutoSize = false;
            this.cbPeso.Caption = "";
            this.cbPeso.CaptionHeight = 14;
            this.cbPeso.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal;
            this.cbPeso.ColumnCaptionHeight = 14;
            this.cbPeso.ColumnFooterHeight = 14;
            this.cbPeso.ContentHeight = 12;
            this.cbPeso.DeadAreaBackColor = System.Drawing.Color.Empty;
            this.cbPeso.EditorBackColor = System.Drawing.SystemColors.Window;
            this.cbPeso.EditorFont = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cbPeso.EditorForeColor = System.Drawing.SystemColors.WindowText;
            this.cbPeso.EditorHeight = 12;
            this.cbPeso.Images.Add(((System.Drawing.Image)(resources.GetObject("cbPeso.Images"))));
            this.cbPeso.ItemHeight = 15;
            this.cbPeso.Location = new System.Drawing.Point(831, 253);
            this.cbPeso.MatchEntryTimeout = ((long)(2000));
            this.cbPeso.MaxDropDownItems = ((short)(5));
            this.cbPeso.MaxLength = 32767;
            this.cbPeso.MouseCursor = System.Windows.Forms.Cursors.Default;
            this.cbPeso.Name = "cbPeso";
            this.cbPeso.RowDivider.Color = System.Drawing.Color.DarkGray;
            this.cbPeso.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None;
            this.cbPeso.RowSubDividerColor = System.Drawing.Color.DarkGray;
            this.cbPeso.Size = new System.Drawing.Size(55, 18);
            this.cbPeso.TabIndex = 182;
            this.c1SuperTooltip1.SetToolTip(this.cbPeso, "Coloque não quando você não utilizar mais este produto");
            this.cbPeso.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue;
            this.cbPeso.PropBag = resources.GetString("cbPeso.PropBag");
            // 
            // TxtFiltrarComplemento
            // 
            this.TxtFiltrarComplemento.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.TxtFiltrarComplemento.BackColor = System.Drawing.Color.White;
            this.TxtFiltrarComplemento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TxtFiltrarComplemento.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TxtFiltrarComplemento.Location = new System.Drawing.Point(806, 6);
            this.TxtFiltrarComplemento.Name = "TxtFiltrarComplemento";
            this.TxtFiltrarComplemento.Size = new System.Drawing.Size(221, 18);
            this.TxtFiltrarComplemento.TabIndex = 163;
            this.TxtFiltrarComplemento.Tag = null;
            this.c1SuperTooltip1.SetToolTip(this.TxtFiltrarComplemento, "A informação que você digitar neste campo será filtrada pelo sistema que mostrar" +
        "á todos os produtos que contenham esta informação no complemento");
            this.TxtFiltrarComplemento.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black;
            // 
            // TxtFiltroNomePopular
            // 
            this.TxtFiltroNomePopular.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.TxtFiltroNomePopular.BackColor = System.Drawing.Color.White;
            this.TxtFiltroNomePopular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TxtFiltroNomePopular.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TxtFiltroNomePopular.Location = new System.Drawing.Point(806, 27);
            this.TxtFiltroNomePopular.Name = "TxtFiltroNomePopular";
            this.TxtFiltroNomePopular.Size = new System.Drawing.Size(221, 18);
            this.TxtFiltroNomePopular.TabIndex = 165;
            this.TxtFiltroNomePopular.Tag = null;
            this.c1SuperTooltip1.SetToolTip(this.TxtFiltroNomePopular, "A informação que você digitar neste campo será filtrada pelo sistema que mostrará" +
        " todos os produtos que contenham esta informação no complemento");
            this.TxtFiltroNomePopular.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Black;
            // 
            // inputGroupHeader2
            // 
            this.inputGroupHeader2.Name = "inputGroupHeader2";
            this.inputGroupHeader2.Text = "Informações do produto";
            // 
            // painelPrincipal
            // 
            this.painelPrincipal.Dock = System.Windows.Forms.DockStyle.Fill;
            this.painelPrincipal.Location = new System.Drawing.Point(0, 118);
            this.painelPrincipal.Name = "painelPrincipal";
            this.painelPrincipal.Size = new System.Drawing.Size(1403, 203);
            this.painelPrincipal.TabIndex = 143;
            // 
            // LblFator
            // 
            this.LblFator.AutoSize = true;
            this.LblFator.Location = new System.Drawing.Point(547, 98);
            this.LblFator.Name = "LblFator";
            this.LblFator.Size = new System.Drawing.Size(31, 13);
            this.LblFator.TabIndex = 162;
            this.LblFator.Text = "Fator";
            // 
            // GrupoEmbalagem
            // 
            this.GrupoEmbalagem.Controls.Add(this.RBEmbSolto);
            this.GrupoEmbalagem.Controls.Add(this.prodEmbalagemEspecial);
            this.GrupoEmbalagem.Controls.Add(this.RBEmbPallet);
            this.GrupoEmbalagem.Controls.Add(this.RBEmbCaixaFechada);
            this.GrupoEmbalagem.Controls.Add(this.RBEmbEspecial);
            this.GrupoEmbalagem.Controls.Add(this.RBEmbCaixaAberta);
            this.GrupoEmbalagem.Location = new System.Drawing.Point(106, 136);
            this.GrupoEmbalagem.Name = "GrupoEmbalagem";
            this.GrupoEmbalagem.Size = new System.Drawing.Size(350, 53);
            this.GrupoEmbalagem.TabIndex = 11;
            this.GrupoEmbalagem.TabStop = false;
            this.GrupoEmbalagem.Text = "Tipo de embalagem";
            // 
            // RBEmbSolto
            // 
            this.RBEmbSolto.AutoSize = true;
            this.RBEmbSolto.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue;
            this.RBEmbSolto.Location = new System.Drawing.Point(4, 14);
            this.RBEmbSolto.Name = "RBEmbSolto";
            this.RBEmbSolto.Size = new System.Drawing.Size(49, 17);
            this.RBEmbSolto.TabIndex = 50;
            this.RBEmbSolto.TabStop = true;
            this.RBEmbSolto.Text = "Solto";
            this.RBEmbSolto.UseVisualStyleBackColor = true;
            this.RBEmbSolto.CheckedChanged += new System.EventHandler(this.RBEmbSolto_CheckedChanged);
            // 
            // prodEmbalagemEspecial
            // 
            this.prodEmbalagemEspecial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.prodEmbalagemEspecial.Location = new System.Drawing.Point(74, 31);
            this.prodEmbalagemEspecial.MaxLength = 80;
            this.prodEmbalagemEspecial.Name = "prodEmbalagemEspecial";
            this.prodEmbalagemEspecial.Size = new System.Drawing.Size(269, 18);
            this.prodEmbalagemEspecial.TabIndex = 55;
            this.prodEmbalagemEspecial.Tag = null;
            this.prodEmbalagemEspecial.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue;
            this.prodEmbalagemEspecial.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue;
            // 
            // RBEmbPallet
            // 
            this.RBEmbPallet.AutoSize = true;
            this.RBEmbPallet.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue;
            this.RBEmbPallet.Location = new System.Drawing.Point(74, 13);
            this.RBEmbPallet.Name = "RBEmbPallet";
            this.RBEmbPallet.Size = new System.Drawing.Size(51, 17);
            this.RBEmbPallet.TabIndex = 51;
            this.RBEmbPallet.TabStop = true;
            this.RBEmbPallet.Text = "Pallet";
            this.RBEmbPallet.UseVisualStyleBackColor = true;
            this.RBEmbPallet.CheckedChanged += new System.EventHandler(this.RBEmbPallet_CheckedChanged);
            // 
            // RBEmbCaixaFechada
            // 
            this.RBEmbCaixaFechada.AutoSize = true;
            this.RBEmbCaixaFechada.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue;
            this.RBEmbCaixaFechada.Location = new System.Drawing.Point(250, 13);
            this.RBEmbCaixaFechada.Name = "RBEmbCaixaFechada";
            this.RBEmbCaixaFechada.Size = new System.Drawing.Size(93, 17);
            this.RBEmbCaixaFechada.TabIndex = 53;
            this.RBEmbCaixaFechada.TabStop = true;
            this.RBEmbCaixaFechada.Text = "Caixa fechada";
            this.RBEmbCaixaFechada.UseVisualStyleBackColor = true;
            this.RBEmbCaixaFechada.CheckedChanged += new System.EventHandler(this.RBEmbCaixaFechada_CheckedChanged);
            // 
            // RBEmbEspecial
            // 
            this.RBEmbEspecial.AutoSize = true;
            this.RBEmbEspecial.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue;
            this.RBEmbEspecial.Location = new System.Drawing.Point(4, 30);
            this.RBEmbEspecial.Name = "RBEmbEspecial";
            this.RBEmbEspecial.Size = new System.Drawing.Size(65, 17);
            this.RBEmbEspecial.TabIndex = 54;
            this.RBEmbEspecial.TabStop = true;
            this.RBEmbEspecial.Text = "Especial";
            this.RBEmbEspecial.UseVisualStyleBackColor = true;
            this.RBEmbEspecial.CheckedChanged += new System.EventHandler(this.RBEmbEspecial_CheckedChanged);
            // 
            // RBEmbCaixaAberta
            // 
            this.RBEmbCaixaAberta.AutoSize = true;
            this.RBEmbCaixaAberta.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue;
            this.RBEmbCaixaAberta.Location = new System.Drawing.Point(141, 14);
            this.RBEmbCaixaAberta.Name = "RBEmbCaixaAberta";
            this.RBEmbCaixaAberta.Size = new System.Drawing.Size(84, 17);
            this.RBEmbCaixaAberta.TabIndex = 52;
            this.RBEmbCaixaAberta.TabStop = true;
            this.RBEmbCaixaAberta.Text = "Caixa aberta";
            this.RBEmbCaixaAberta.UseVisualStyleBackColor = true;
            this.RBEmbCaixaAberta.CheckedChanged += new System.EventHandler(this.RBEmbCaixaAberta_CheckedChanged);
            // 
            // LblColecaoLinha
            // 
            this.LblColecaoLinha.AccessibleRole = System.Windows.Forms.AccessibleRole.None;
            this.LblColecaoLinha.AutoSize = true;
            this.LblColecaoLinha.Location = new System.Drawing.Point(27, 193);
            this.LblColecaoLinha.Name = "LblColecaoLinha";
            this.LblColecaoLinha.Size = new System.Drawing.Size(77, 13);
            this.LblColecaoLinha.TabIndex = 160;
            this.LblColecaoLinha.Text = "Coleção/Linha";
            // 
            // cbMaterialCodigo
            // 
            this.cbMaterialCodigo.AddItemSeparator = ';';
            this.cbMaterialCodigo.AutoSize = false;
            this.cbMaterialCodigo.Caption = "";
            this.cbMaterialCodigo.CaptionHeight = 14;
            this.cbMaterialCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal;
            this.cbMaterialCodigo.ColumnCaptionHeight = 14;
            this.cbMaterialCodigo.ColumnFooterHeight = 14;
            this.cbMaterialCodigo.ContentHeight = 12;
            this.cbMaterialCodigo.DeadAreaBackColor = System.Drawing.Color.Empty;
            this.cbMaterialCodigo.EditorBackColor = System.Drawing.SystemColors.Window;
            this.cbMaterialCodigo.EditorFont = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cbMaterialCodigo.EditorForeColor = System.Drawing.SystemColors.WindowText;
            this.cbMaterialCodigo.EditorHeight = 12;
            this.cbMaterialCodigo.Images.Add(((System.Drawing.Image)(resources.GetObject("cbMaterialCodigo.Images"))));
            this.cbMaterialCodigo.ItemHeight = 15;
            this.cbMaterialCodigo.Location = new System.Drawing.Point(376, 115);
            this.cbMaterialCodigo.MatchEntryTimeout = ((long)(2000));
            this.cbMaterialCodigo.MaxDropDownItems = ((short)(5));
            this.cbMaterialCodigo.MaxLength = 32767;
            this.cbMaterialCodigo.MouseCursor = System.Windows.Forms.Cursors.Default;
            this.cbMaterialCodigo.Name = "cbMaterialCodigo";
            this.cbMaterialCodigo.RowDivider.Color = System.Drawing.Color.DarkGray;
            this.cbMaterialCodigo.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None;
            this.cbMaterialCodigo.RowSubDividerColor = System.Drawing.Color.DarkGray;
            this.cbMaterialCodigo.Size = new System.Drawing.Size(80, 18);
            this.cbMaterialCodigo.TabIndex = 10;
            this.cbMaterialCodigo.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue;
            this.cbMaterialCodigo.PropBag = resources.GetString("cbMaterialCodigo.PropBag");
            // 
            // cbColecaoLinha
            // 
            this.cbColecaoLinha.AccessibleRole = System.Windows.Forms.AccessibleRole.None;
            this.cbColecaoLinha.AddItemSeparator = ';';
            this.cbColecaoLinha.AutoSize = false;
            this.cbColecaoLinha.Caption = "";
            this.cbColecaoLinha.CaptionHeight = 14;
            this.cbColecaoLinha.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal;
            this.cbColecaoLinha.ColumnCaptionHeight = 14;
            this.cbColecaoLinha.ColumnFooterHeight = 14;
            this.cbColecaoLinha.ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownList;
            this.cbColecaoLinha.ContentHeight = 12;
            this.cbColecaoLinha.DeadAreaBackColor = System.Drawing.Color.Empty;
            this.cbColecaoLinha.EditorBackColor = System.Drawing.SystemColors.Window;
            this.cbColecaoLinha.EditorFont = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cbColecaoLinha.EditorForeColor = System.Drawing.SystemColors.WindowText;
            this.cbColecaoLinha.EditorHeight = 12;
            this.cbColecaoLinha.Images.Add(((System.Drawing.Image)(resources.GetObject("cbColecaoLinha.Images"))));
            this.cbColecaoLinha.ItemHeight = 15;
            this.cbColecaoLinha.Location = new System.Drawing.Point(107, 191);
            this.cbColecaoLinha.MatchEntryTimeout = ((long)(2000));
            this.cbColecaoLinha.MaxDropDownItems = ((short)(5));
            this.cbColecaoLinha.MaxLength = 32767;
            this.cbColecaoLinha.MouseCursor = System.Windows.Forms.Cursors.Default;
            this.cbColecaoLinha.Name = "cbColecaoLinha";
            this.cbColecaoLinha.RowDivider.Color = System.Drawing.Color.DarkGray;
            this.cbColecaoLinha.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None;
            this.cbColecaoLinha.RowSubDividerColor = System.Drawing.Color.DarkGray;
            this.cbColecaoLinha.Size = new System.Drawing.Size(349, 18);
            this.cbColecaoLinha.TabIndex = 12;
            this.cbColecaoLinha.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue;
            this.cbColecaoLinha.Close += new C1.Win.C1List.CloseEventHandler(this.cbColecaoLinha_Close);
            this.cbColecaoLinha.PropBag = resources.GetString("cbColecaoLinha.PropBag");
            // 
            // LblDureza
            // 
            this.LblDureza.AutoSize = true;
            this.LblDureza.Location = new System.Drawing.Point(537, 78);
            this.LblDureza.Name = "LblDureza";
            this.LblDureza.Size = new System.Drawing.Size(41, 13);
            this.LblDureza.TabIndex = 156;
            this.LblDureza.Text = "Dureza";
            // 
            // prodDureza
            // 
            this.prodDureza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.prodDureza.Location = new System.Drawing.Point(581, 75);
            this.prodDureza.MaxLength = 20;
            this.prodDureza.Name = "prodDureza";
            this.prodDureza.Size = new System.Drawing.Size(89, 18);
            this.prodDureza.TabIndex = 16;
            this.prodDureza.Tag = null;
            this.prodDureza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            this.prodDureza.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue;
            this.prodDureza.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue;
            // 
            // LblDesenho
            // 
            this.LblDesenho.AutoSize = true;
            this.LblDesenho.Location = new System.Drawing.Point(54, 37);
            this.LblDesenho.Name = "LblDesenho";
            this.LblDesenho.Size = new System.Drawing.Size(50, 13);
            this.LblDesenho.TabIndex = 154;
            this.LblDesenho.Text = "Desenho";
            this.InitializeComponentPart2();
            this.InitializeComponentPart3();
            this.InitializeComponentPart4();
            
            
            this.InitializeComponentPart5();
        }


    }
}
