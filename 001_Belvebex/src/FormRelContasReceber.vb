' Builds the state and the eight tree grids of a receivables report form, one grid per grouping:
' issue date, due date, bank account, customer, sales representative, city, collection type and
' cost account. The constructor runs InitializeComponent first and then InicializaFlex.
' InicializaFlex creates each C1FlexDataTree, gives all eight the same column layout and cell
' styles, and docks each one to fill its own panel. Every grouping keeps a parallel set of fields:
' a grid, a colour flag, a contracted-level counter, a maximum-level counter, a DataSet, and two
' DataTables (one plain, one marked for charting). A shared Default property hands out one lazily
' created form and forgets it once that form closes.
Imports ClasseBelvebex
Imports System.Data.OleDb
Imports C1.Win.C1Input
Imports SControle.ControleNumerico
Imports SControle.ControleData
Imports C1.Win.C1FlexGrid
Imports C1_Controles.ControlesBelvebex
Imports DataTree
Imports ClasseEncListaSitemasFixos.EncListaLocal
Imports System.Data.OracleClient
Imports System.ComponentModel


Partial Public Class FormRelContasReceber
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Field initializers run before the constructor body, so this object already exists when
    ''' InitializeComponent and InicializaFlex run; being private, only this form's code reaches it.
    ''' </summary>
    Private ComboBelvebex As New ComboBelvebex.ComboBelvebex
    ''' <summary>
    ''' Public and created with the form, so outside code can read it as soon as the form exists,
    ''' including through the Default property.
    ''' </summary>
    Public Classe As New ClasseBelvebex.ClasseBelvebex
#Region "Variáveis"
    ''' <summary>
    ''' Declared without New, so this and adapterGrafico stay Nothing until assigned; keeping two
    ''' variables lets one be set up without replacing the other.
    ''' </summary>
    Dim adapter As OracleDataAdapter
    Dim adapterGrafico As OracleDataAdapter

    ''' <summary>
    ''' Backing field for the Default property; being Shared, every caller in the process sees the
    ''' same form, and defaultInstance_FormClosed sets it back to Nothing.
    ''' </summary>
    Private Shared defaultInstance As FormRelContasReceber
    ''' <summary>
    ''' The eight grids are declared without New and stay Nothing until InicializaFlex builds them,
    ''' so no code may touch them before the constructor has made that call.
    ''' </summary>
    Private fgEmissao, fgVencto, fgContaBanco, fgCliente, _
            fgRepresentante, fgCidade, fgCobranca, fgContaCusto As DataTree.C1FlexDataTree

    ''' <summary>
    ''' One colour flag per grouping; Boolean fields start as False, and each grouping has its own
    ''' flag, so changing one leaves the other seven as they are.
    ''' </summary>
    Dim mostraCoresEmissao, mostraCoresVencto, mostraCoresContaBanco, mostraCoresCliente, mostraCoresRepresentante, mostraCoresCidade, mostraCoresCobranca, mostraCoresContaCusto As Boolean

    ''' <summary>
    ''' _empresa and _filial have no initializer, so both read as 0 until assigned.
    ''' </summary>
    Private _empresa As Integer
    Private _filial As Integer

    'Inicializa as quantidades de níveis
    Dim nivelContraidoEmissao As Integer = 1
    ''' <summary>
    ''' The maximum starts one above the contracted level, 2 against 1; each of the other seven
    ''' groupings repeats the same pair of starting values in its own fields.
    ''' </summary>
    Dim maxNiveisEmissao As Integer = 2

    ''' <summary>
    ''' Each grouping gets its own DataSet, so loading tables into one does not disturb another
    ''' grouping's data.
    ''' </summary>
    Dim dsEmissao As New DataSet
    ''' <summary>
    ''' In VB, Dim a, b As New DataTable creates a separate instance for each name, so the plain
    ''' table and the chart table are two distinct objects from the start; the same holds for every
    ''' such pair below.
    ''' </summary>
    Dim dtEmissao, dtEmissaoGrafico As New DataTable

    'Inicializa as quantidades de níveis
    Dim nivelContraidoVencto As Integer = 1
    Dim maxNiveisVencto As Integer = 2

    Dim dsVencto As New DataSet
    Dim dtVencto, dtVenctoGrafico As New DataTable

    'Inicializa as quantidades de níveis
    Dim nivelContraidoContaBanco As Integer = 1
    Dim maxNiveisContaBanco As Integer = 2

    Dim dsContaBanco As New DataSet
    Dim dtContaBanco, dtContaBancoGrafico As New DataTable

    'Inicializa as quantidades de níveis
    Dim nivelContraidoCliente As Integer = 1
    Dim maxNiveisCliente As Integer = 2

    Dim dsCliente As New DataSet
    Dim dtCliente, dtClienteGrafico As New DataTable

    'Inicializa as quantidades de níveis
    Dim nivelContraidoRepresentante As Integer = 1
    Dim maxNiveisRepresentante As Integer = 2

    Dim dsRepresentante As New DataSet
    Dim dtRepresentante, dtRepresentanteGrafico As New DataTable

    'Inicializa as quantidades de níveis
    Dim nivelContraidoCidade As Integer = 1
    Dim maxNiveisCidade As Integer = 2

    Dim dsCidade As New DataSet
    Dim dtCidade, dtCidadeGrafico As New DataTable

    'Inicializa as quantidades de níveis
    Dim nivelContraidoCobranca As Integer = 1
    Dim maxNiveisCobranca As Integer = 2

    Dim dsCobranca As New DataSet
    Dim dtCobranca, dtCobrancaGrafico As New DataTable

    'Inicializa as quantidades de níveis
    Dim nivelContraidoContaCusto As Integer = 1
    ''' <summary>
    ''' ContaCusto is the grouping whose grid InicializaFlex adds to painelContaReceita, so its
    ''' level counters and tables belong to that tab rather than to a panel named after cost
    ''' accounts.
    ''' </summary>
    Dim maxNiveisContaCusto As Integer = 2

    Dim dsContaCusto As New DataSet
    Dim dtContaCusto, dtContaCustoGrafico As New DataTable

    Private tituloPrograma As String = ""

#End Region

#Region "Controles"
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Tabbed host for the grouping pages; each C1DockingTabPage carries one panel, and
    ''' InicializaFlex adds a grouping's grid to that panel.
    ''' </summary>
    Private c1DockingTab1 As C1.Win.C1Command.C1DockingTab
    Private GuiaEmissao As C1.Win.C1Command.C1DockingTabPage
    ''' <summary>
    ''' Four of the grid host panels are C1InputPanel (Emissao, ContaBanco, ContaReceita, Vencto)
    ''' and four are plain Panel (Cliente, Representante, Cidade, Cobranca); InicializaFlex adds a
    ''' grid to both kinds in the same way, through Controls.Add.
    ''' </summary>
    Private painelEmissao As C1.Win.C1InputPanel.C1InputPanel
    Private GuiaContaBanco As C1.Win.C1Command.C1DockingTabPage
    Private painelContaBanco As C1.Win.C1InputPanel.C1InputPanel
    ''' <summary>
    ''' GuiaContaReceita is the page whose panel receives the cost-account grid, fgContaCusto.
    ''' </summary>
    Private GuiaContaReceita As C1.Win.C1Command.C1DockingTabPage
    Private painelContaReceita As C1.Win.C1InputPanel.C1InputPanel
    Private GuiaCliente As C1.Win.C1Command.C1DockingTabPage
    Private painelCliente As System.Windows.Forms.Panel
    Private GuiaRepresentante As C1.Win.C1Command.C1DockingTabPage
    Private painelRepresentante As System.Windows.Forms.Panel
    Private GuiaCidade As C1.Win.C1Command.C1DockingTabPage
    Private painelCidade As System.Windows.Forms.Panel
    Private GuiaCobranca As C1.Win.C1Command.C1DockingTabPage
    Private painelCobranca As System.Windows.Forms.Panel
    ''' <summary>
    ''' painelParametros is a plain Panel that InicializaFlex gives no grid, unlike the other panels
    ''' declared here.
    ''' </summary>
    Private painelParametros As System.Windows.Forms.Panel
    Private LblGrupoEmpresa As System.Windows.Forms.Label
    Private cbGrupoEmpresas As System.Windows.Forms.ComboBox
    Private LblCliente As System.Windows.Forms.Label
    Private LblConta As System.Windows.Forms.Label
    Private cbContaBanco As System.Windows.Forms.ComboBox
    Private LblCobranca As System.Windows.Forms.Label
    Private cbCobranca As System.Windows.Forms.ComboBox
    Private LblContaReceita As System.Windows.Forms.Label
    Private cbContaReceita As System.Windows.Forms.ComboBox
    Private cbRepres As System.Windows.Forms.ComboBox
    Private LblFornecedor As System.Windows.Forms.Label
    Private bt_retirarCores As System.Windows.Forms.Button
    Private label1 As System.Windows.Forms.Label
    Private label2 As System.Windows.Forms.Label
    Private LblFiltroData As System.Windows.Forms.Label
    Private cbFilial As System.Windows.Forms.ComboBox
    Private data_final As System.Windows.Forms.DateTimePicker
    Private data_inicial As System.Windows.Forms.DateTimePicker
    Private bt_expandir As System.Windows.Forms.Button
    Private bt_contrair As System.Windows.Forms.Button
    Private BtImprimir_1 As System.Windows.Forms.Button
    Private BtExportarExcel_1 As System.Windows.Forms.Button
    Private BtGerarConsulta_1 As System.Windows.Forms.Button
    Private LblTipoData As System.Windows.Forms.Label
    Private TxtSerie As System.Windows.Forms.TextBox
    Private LblNotaFiscal As System.Windows.Forms.Label
    Private TxtNotaFiscal As System.Windows.Forms.TextBox
    Private LblCidade As System.Windows.Forms.Label
    Private cbCidade As System.Windows.Forms.ComboBox
    Private GuiaVencto As C1.Win.C1Command.C1DockingTabPage
    ''' <summary>
    ''' RBVencto and RBEmissao are radio buttons, so when they share a container the user can select
    ''' only one of them at a time.
    ''' </summary>
    Private RBVencto As System.Windows.Forms.RadioButton
    Private RBEmissao As System.Windows.Forms.RadioButton
    Private painelVencto As C1.Win.C1InputPanel.C1InputPanel
    Private LblTaxaJuros As System.Windows.Forms.Label
    ''' <summary>
    ''' TxtJuros is a plain TextBox, so the rate arrives as text and has to be converted before any
    ''' arithmetic.
    ''' </summary>
    Private TxtJuros As System.Windows.Forms.TextBox
    Private DicaRelatorio As C1.Win.C1SuperTooltip.C1SuperTooltip
    Private LblPercent As System.Windows.Forms.Label
    Private DialogoBox As System.Windows.Forms.SaveFileDialog
    Private BtGrafico As System.Windows.Forms.Button
    Private tbCliente As System.Windows.Forms.TextBox
    Private cbCliente As System.Windows.Forms.ComboBox
    Private cbMoeda As System.Windows.Forms.ComboBox
    Private label3 As System.Windows.Forms.Label
#End Region

#Region "Funções"

#Region "Construtor"
    ''' <summary>
    ''' Order matters here. InicializaFlex adds each new grid to a panel field that has no
    ''' initializer in this class, so InitializeComponent has to run first; if the order were
    ''' reversed, painelVencto.Controls.Add would fail with a NullReferenceException.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InicializaFlex()
    End Sub
#End Region

#Region "Inicializa o grid de dados"
    ''' <summary>
    ''' Creates and configures the eight grids in a fixed pattern. Each block calls BeginInit, then
    ''' sets the anchor, colour, column layout, location, name, size, styles, tab index, dock and
    ''' visual style, adds the grid to its panel, and calls EndInit. All eight receive the same
    ''' settings, so a styling change has to be repeated in every block to keep the tabs consistent.
    ''' </summary>
    Private Sub InicializaFlex()
        'VENCIMENTO
        fgVencto = New DataTree.C1FlexDataTree
        ' BeginInit holds back the grid's handling of the property assignments below until
        ' EndInit, so they take effect together.
        CType(Me.fgVencto, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Anchoring to all four edges would keep the grid stretched with its parent, but the Dock
        ' = Fill set below takes precedence in Windows Forms, so Location and Size matter only
        ' until docking applies.
        Me.fgVencto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fgVencto.BackColor = System.Drawing.SystemColors.Window
        ' Every grid gets the same ColumnInfo layout string, so all eight start from one column
        ' setup before any data is bound.
        Me.fgVencto.ColumnInfo = "10,1,0,0,0,75,Columns:"
        Me.fgVencto.Location = New System.Drawing.Point(8, 32)
        Me.fgVencto.Name = "fgVencto"
        Me.fgVencto.Size = New System.Drawing.Size(536, 280)
        ' Named cell styles are joined with tab characters (ChrW(9)), one entry per style;
        ' GrandTotal draws black with white text, and Subtotal0 through Subtotal5 all share
        ' ControlDarkDark, so six subtotal levels get a style even though maxNiveisVencto starts
        ' at 2.
        Me.fgVencto.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;" _
        & "}" & Global.Microsoft.VisualBasic.ChrW(9) & "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Search{BackColor:Highlig" _
        & "ht;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Frozen{BackColor:Beige;}" & Global.Microsoft.VisualBasic.ChrW(9) & "EmptyArea{BackColor:AppWorkspace" _
        & ";Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "GrandTotal{BackColor:Black;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtota" _
        & "l0{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal1{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtot" _
        & "al2{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal3{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subt" _
        & "otal4{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal5{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "")
        ' TabIndex 0 does not clash with the other grids, because each grid sits in a different
        ' panel and tab order is kept per container.
        Me.fgVencto.TabIndex = 0
        ' Fill makes the grid take the whole client area of painelVencto and resize with it.
        Me.fgVencto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgVencto.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        ' Adding the grid to the panel places it in the form's control tree, and the panel then
        ' disposes it along with itself; a grid left out of Controls would exist but never be
        ' shown.
        Me.painelVencto.Controls.Add(Me.fgVencto)

        ' Pairs with the BeginInit above and runs after the grid has joined the panel, so the
        ' batched settings are applied with the parent already in place.
        CType(Me.fgVencto, System.ComponentModel.ISupportInitialize).EndInit()

        'EMISSAO
        fgEmissao = New DataTree.C1FlexDataTree
        ' The issue-date block repeats the due-date block line for line; it differs only in the
        ' grid's name and in being added to painelEmissao.
        CType(Me.fgEmissao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fgEmissao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fgEmissao.BackColor = System.Drawing.SystemColors.Window
        Me.fgEmissao.ColumnInfo = "10,1,0,0,0,75,Columns:"
        Me.fgEmissao.Location = New System.Drawing.Point(8, 32)
        Me.fgEmissao.Name = "fgEmissao"
        Me.fgEmissao.Size = New System.Drawing.Size(536, 280)
        Me.fgEmissao.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;" _
        & "}" & Global.Microsoft.VisualBasic.ChrW(9) & "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Search{BackColor:Highlig" _
        & "ht;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Frozen{BackColor:Beige;}" & Global.Microsoft.VisualBasic.ChrW(9) & "EmptyArea{BackColor:AppWorkspace" _
        & ";Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "GrandTotal{BackColor:Black;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtota" _
        & "l0{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal1{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtot" _
        & "al2{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal3{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subt" _
        & "otal4{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal5{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "")
        Me.fgEmissao.TabIndex = 0
        Me.fgEmissao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgEmissao.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        Me.painelEmissao.Controls.Add(Me.fgEmissao)

        CType(Me.fgEmissao, System.ComponentModel.ISupportInitialize).EndInit()

        'CONTA BANCO
        fgContaBanco = New DataTree.C1FlexDataTree
        ' Bank-account grid, with the same settings as the blocks above, hosted in
        ' painelContaBanco.
        CType(Me.fgContaBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fgContaBanco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fgContaBanco.BackColor = System.Drawing.SystemColors.Window
        Me.fgContaBanco.ColumnInfo = "10,1,0,0,0,75,Columns:"
        Me.fgContaBanco.Location = New System.Drawing.Point(8, 32)
        Me.fgContaBanco.Name = "fgContaBanco"
        Me.fgContaBanco.Size = New System.Drawing.Size(536, 280)
        Me.fgContaBanco.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;" _
        & "}" & Global.Microsoft.VisualBasic.ChrW(9) & "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Search{BackColor:Highlig" _
        & "ht;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Frozen{BackColor:Beige;}" & Global.Microsoft.VisualBasic.ChrW(9) & "EmptyArea{BackColor:AppWorkspace" _
        & ";Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "GrandTotal{BackColor:Black;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtota" _
        & "l0{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal1{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtot" _
        & "al2{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal3{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subt" _
        & "otal4{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal5{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "")
        Me.fgContaBanco.TabIndex = 0
        Me.fgContaBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgContaBanco.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        Me.painelContaBanco.Controls.Add(Me.fgContaBanco)
        CType(Me.fgContaBanco, System.ComponentModel.ISupportInitialize).EndInit()

        'CLIENTE
        fgCliente = New DataTree.C1FlexDataTree
        ' Customer grid, hosted in the plain Panel painelCliente rather than in a C1InputPanel;
        ' the grid setup itself is unchanged.
        CType(Me.fgCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fgCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fgCliente.BackColor = System.Drawing.SystemColors.Window
        Me.fgCliente.ColumnInfo = "10,1,0,0,0,75,Columns:"
        Me.fgCliente.Location = New System.Drawing.Point(8, 32)
        Me.fgCliente.Name = "fgCliente"
        Me.fgCliente.Size = New System.Drawing.Size(536, 280)
        Me.fgCliente.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;" _
        & "}" & Global.Microsoft.VisualBasic.ChrW(9) & "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Search{BackColor:Highlig" _
        & "ht;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Frozen{BackColor:Beige;}" & Global.Microsoft.VisualBasic.ChrW(9) & "EmptyArea{BackColor:AppWorkspace" _
        & ";Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "GrandTotal{BackColor:Black;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtota" _
        & "l0{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal1{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtot" _
        & "al2{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal3{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subt" _
        & "otal4{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal5{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "")
        Me.fgCliente.TabIndex = 0
        Me.fgCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgCliente.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        Me.painelCliente.Controls.Add(Me.fgCliente)
        CType(Me.fgCliente, System.ComponentModel.ISupportInitialize).EndInit()

        'REPRESENTANTE
        fgRepresentante = New DataTree.C1FlexDataTree
        ' Sales-representative grid, with identical settings, hosted in painelRepresentante.
        CType(Me.fgRepresentante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fgRepresentante.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fgRepresentante.BackColor = System.Drawing.SystemColors.Window
        Me.fgRepresentante.ColumnInfo = "10,1,0,0,0,75,Columns:"
        Me.fgRepresentante.Location = New System.Drawing.Point(8, 32)
        Me.fgRepresentante.Name = "fgRepresentante"
        Me.fgRepresentante.Size = New System.Drawing.Size(536, 280)
        Me.fgRepresentante.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;" _
        & "}" & Global.Microsoft.VisualBasic.ChrW(9) & "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Search{BackColor:Highlig" _
        & "ht;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Frozen{BackColor:Beige;}" & Global.Microsoft.VisualBasic.ChrW(9) & "EmptyArea{BackColor:AppWorkspace" _
        & ";Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "GrandTotal{BackColor:Black;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtota" _
        & "l0{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal1{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtot" _
        & "al2{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal3{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subt" _
        & "otal4{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal5{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "")
        Me.fgRepresentante.TabIndex = 0
        Me.fgRepresentante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgRepresentante.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        Me.painelRepresentante.Controls.Add(Me.fgRepresentante)
        CType(Me.fgRepresentante, System.ComponentModel.ISupportInitialize).EndInit()

        'COBRANÇA
        fgCobranca = New DataTree.C1FlexDataTree
        ' The collection-type block comes before the city block, so grids are not created in the
        ' order their fields are declared; nothing in this method depends on that order.
        CType(Me.fgCobranca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fgCobranca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fgCobranca.BackColor = System.Drawing.SystemColors.Window
        Me.fgCobranca.ColumnInfo = "10,1,0,0,0,75,Columns:"
        Me.fgCobranca.Location = New System.Drawing.Point(8, 32)
        Me.fgCobranca.Name = "fgCobranca"
        Me.fgCobranca.Size = New System.Drawing.Size(536, 280)
        Me.fgCobranca.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;" _
        & "}" & Global.Microsoft.VisualBasic.ChrW(9) & "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Search{BackColor:Highlig" _
        & "ht;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Frozen{BackColor:Beige;}" & Global.Microsoft.VisualBasic.ChrW(9) & "EmptyArea{BackColor:AppWorkspace" _
        & ";Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "GrandTotal{BackColor:Black;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtota" _
        & "l0{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal1{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtot" _
        & "al2{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal3{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subt" _
        & "otal4{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal5{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "")
        Me.fgCobranca.TabIndex = 0
        Me.fgCobranca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgCobranca.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        Me.painelCobranca.Controls.Add(Me.fgCobranca)
        CType(Me.fgCobranca, System.ComponentModel.ISupportInitialize).EndInit()

        'CIDADE
        fgCidade = New DataTree.C1FlexDataTree
        ' City grid, with identical settings, hosted in painelCidade.
        CType(Me.fgCidade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fgCidade.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fgCidade.BackColor = System.Drawing.SystemColors.Window
        Me.fgCidade.ColumnInfo = "10,1,0,0,0,75,Columns:"
        Me.fgCidade.Location = New System.Drawing.Point(8, 32)
        Me.fgCidade.Name = "fgCidade"
        Me.fgCidade.Size = New System.Drawing.Size(536, 280)
        Me.fgCidade.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;" _
        & "}" & Global.Microsoft.VisualBasic.ChrW(9) & "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Search{BackColor:Highlig" _
        & "ht;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Frozen{BackColor:Beige;}" & Global.Microsoft.VisualBasic.ChrW(9) & "EmptyArea{BackColor:AppWorkspace" _
        & ";Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "GrandTotal{BackColor:Black;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtota" _
        & "l0{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal1{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtot" _
        & "al2{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal3{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subt" _
        & "otal4{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal5{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "")
        Me.fgCidade.TabIndex = 0
        Me.fgCidade.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgCidade.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        Me.painelCidade.Controls.Add(Me.fgCidade)
        CType(Me.fgCidade, System.ComponentModel.ISupportInitialize).EndInit()

        'CONTA CUSTO
        fgContaCusto = New DataTree.C1FlexDataTree
        ' The cost-account grid goes into painelContaReceita, which makes it the only grid here
        ' whose host panel carries a different name from its own.
        CType(Me.fgContaCusto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fgContaCusto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fgContaCusto.BackColor = System.Drawing.SystemColors.Window
        Me.fgContaCusto.ColumnInfo = "10,1,0,0,0,75,Columns:"
        Me.fgContaCusto.Location = New System.Drawing.Point(8, 32)
        Me.fgContaCusto.Name = "fgContaCusto"
        Me.fgContaCusto.Size = New System.Drawing.Size(536, 280)
        Me.fgContaCusto.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;" _
        & "}" & Global.Microsoft.VisualBasic.ChrW(9) & "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Search{BackColor:Highlig" _
        & "ht;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Frozen{BackColor:Beige;}" & Global.Microsoft.VisualBasic.ChrW(9) & "EmptyArea{BackColor:AppWorkspace" _
        & ";Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "GrandTotal{BackColor:Black;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtota" _
        & "l0{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal1{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtot" _
        & "al2{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal3{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subt" _
        & "otal4{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal5{BackColor:ControlDarkDark;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "")
        Me.fgContaCusto.TabIndex = 0
        Me.fgContaCusto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgContaCusto.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        Me.painelContaReceita.Controls.Add(Me.fgContaCusto)
        CType(Me.fgContaCusto, System.ComponentModel.ISupportInitialize).EndInit()

        ' ResumeLayout(False) re-enables layout logic on the form without forcing an immediate
        ' layout pass, so the docked grids are arranged at the next layout event.
        Me.ResumeLayout(False)

    End Sub
#End Region

#Region "Instance"

    ''' <summary>
    ''' Creates one shared form on first read and returns that same object on later reads until it
    ''' closes. For example, two reads in a row return one instance; once the user closes it,
    ''' FormClosed clears the field, and the next read constructs a new form, running
    ''' InitializeComponent and InicializaFlex again.
    ''' </summary>
    Public Shared ReadOnly Property [Default]() As FormRelContasReceber
        Get
            ' The Nothing check is the only guard, so a form created with New elsewhere is a
            ' separate object from this shared one.
            If defaultInstance Is Nothing Then
                defaultInstance = New FormRelContasReceber
                ' The handler is attached right after construction, so closing this particular
                ' instance resets the shared field; other instances of the form get no such
                ' handler.
                AddHandler defaultInstance.FormClosed, AddressOf defaultInstance_FormClosed
            End If

            Return defaultInstance
        End Get
    End Property

    ''' <summary>
    ''' Shared so that it can clear the Shared field; it ignores sender and e, so any FormClosed
    ''' raised by the default instance resets the field, whatever the close reason.
    ''' </summary>
    Private Shared Sub defaultInstance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        defaultInstance = Nothing
    End Sub

#End Region


#End Region

End Class
