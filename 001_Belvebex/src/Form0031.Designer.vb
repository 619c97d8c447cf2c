<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form0031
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
    'Pode ser modificado usando o Windows Form Designer.  Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form0031))
        Dim Style1 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style2 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style3 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style4 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style5 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style6 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style7 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style8 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style9 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style10 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style11 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style12 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style13 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style14 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style15 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style16 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Me.c1DockingTab1 = New C1.Win.C1Command.C1DockingTab
        Me.c1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage
        Me.c1TDBGridRua = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.c1InputPanel2 = New C1.Win.C1InputPanel.C1InputPanel
        Me.NavSIST_RUA = New C1.Win.C1InputPanel.InputDataNavigator
        Me.BtGravarRuas = New C1.Win.C1InputPanel.InputButton
        Me.BtRefreshRuas = New C1.Win.C1InputPanel.InputButton
        Me.BtImprimirRua = New C1.Win.C1InputPanel.InputButton
        Me.c1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage
        Me.c1TDBGridBairro = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.c1InputPanel3 = New C1.Win.C1InputPanel.C1InputPanel
        Me.NavSIST_BAIRRO = New C1.Win.C1InputPanel.InputDataNavigator
        Me.BtGravarBairro = New C1.Win.C1InputPanel.InputButton
        Me.BtRefreshBairro = New C1.Win.C1InputPanel.InputButton
        Me.c1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage
        Me.c1PainelGradeCidade = New C1.Win.C1InputPanel.C1InputPanel
        Me.c1PainelControleCidade = New C1.Win.C1InputPanel.C1InputPanel
        Me.NavSist_cidade = New C1.Win.C1InputPanel.InputDataNavigator
        Me.BtGravarCidade = New C1.Win.C1InputPanel.InputButton
        Me.BtAtualizaTelaCidade = New C1.Win.C1InputPanel.InputButton
        Me.c1DockingTabPage6 = New C1.Win.C1Command.C1DockingTabPage
        Me.c1TDBGridRegiao = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.c1InputPanel4 = New C1.Win.C1InputPanel.C1InputPanel
        Me.NavCOML_REGIAO = New C1.Win.C1InputPanel.InputDataNavigator
        Me.BtGravarRegiao = New C1.Win.C1InputPanel.InputButton
        Me.BtRefreshRegiao = New C1.Win.C1InputPanel.InputButton
        Me.c1DockingTabPage4 = New C1.Win.C1Command.C1DockingTabPage
        Me.c1TDBGridEstado = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.c1InputPanel1 = New C1.Win.C1InputPanel.C1InputPanel
        Me.NavSIST_ESTADO_CFOP = New C1.Win.C1InputPanel.InputDataNavigator
        Me.c1InputPanel8 = New C1.Win.C1InputPanel.C1InputPanel
        Me.NavSIST_ESTADO = New C1.Win.C1InputPanel.InputDataNavigator
        Me.BtGravarEstados = New C1.Win.C1InputPanel.InputButton
        Me.BtRefreshEstados = New C1.Win.C1InputPanel.InputButton
        Me.c1TDBGridEstadoCFOP = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.c1TDBDropdownPais = New C1.Win.C1TrueDBGrid.C1TrueDBDropdown
        Me.c1TDBDropdownCFOP = New C1.Win.C1TrueDBGrid.C1TrueDBDropdown
        Me.c1InputPanel7 = New C1.Win.C1InputPanel.C1InputPanel
        Me.c1InputPanel6 = New C1.Win.C1InputPanel.C1InputPanel
        Me.c1DockingTabPage5 = New C1.Win.C1Command.C1DockingTabPage
        Me.c1TDBGridPais = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.c1InputPanel5 = New C1.Win.C1InputPanel.C1InputPanel
        Me.NavSIST_PAIS = New C1.Win.C1InputPanel.InputDataNavigator
        Me.BtGravarPais = New C1.Win.C1InputPanel.InputButton
        Me.BtRefreshPais = New C1.Win.C1InputPanel.InputButton
        Me.inputButton1 = New C1.Win.C1InputPanel.InputButton
        Me.inputButton2 = New C1.Win.C1InputPanel.InputButton
        Me.inputButton3 = New C1.Win.C1InputPanel.InputButton
        Me.BtImprimirBairro = New C1.Win.C1InputPanel.InputButton
        Me.BtImprimirCidade = New C1.Win.C1InputPanel.InputButton
        Me.BtImprimirRegiao = New C1.Win.C1InputPanel.InputButton
        Me.BtImprimirUF = New C1.Win.C1InputPanel.InputButton
        Me.BtImprimirPais = New C1.Win.C1InputPanel.InputButton
        CType(Me.c1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTab1.SuspendLayout()
        Me.c1DockingTabPage2.SuspendLayout()
        CType(Me.c1TDBGridRua, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1InputPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage3.SuspendLayout()
        CType(Me.c1TDBGridBairro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1InputPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage1.SuspendLayout()
        CType(Me.c1PainelGradeCidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1PainelControleCidade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage6.SuspendLayout()
        CType(Me.c1TDBGridRegiao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1InputPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage4.SuspendLayout()
        CType(Me.c1TDBGridEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1InputPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1InputPanel8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1TDBGridEstadoCFOP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1TDBDropdownPais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1TDBDropdownCFOP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1InputPanel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1InputPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1DockingTabPage5.SuspendLayout()
        CType(Me.c1TDBGridPais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1InputPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'c1DockingTab1
        '
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage2)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage3)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage1)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage6)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage4)
        Me.c1DockingTab1.Controls.Add(Me.c1DockingTabPage5)
        Me.c1DockingTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1DockingTab1.Indent = 0
        Me.c1DockingTab1.Location = New System.Drawing.Point(0, 0)
        Me.c1DockingTab1.Name = "c1DockingTab1"
        Me.c1DockingTab1.SelectedTabBold = True
        Me.c1DockingTab1.ShowToolTips = True
        Me.c1DockingTab1.Size = New System.Drawing.Size(887, 495)
        Me.c1DockingTab1.TabIndex = 0
        Me.c1DockingTab1.TabsSpacing = 5
        Me.c1DockingTab1.TabStyle = CType(6, C1.Win.C1Command.TabStyleEnum)
        Me.c1DockingTab1.VisualStyle = C1.Win.C1Command.VisualStyle.Office2007Blue
        Me.c1DockingTab1.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2007Blue
        '
        'c1DockingTabPage2
        '
        Me.c1DockingTabPage2.CaptionText = "Ruas"
        Me.c1DockingTabPage2.Controls.Add(Me.c1TDBGridRua)
        Me.c1DockingTabPage2.Controls.Add(Me.c1InputPanel2)
        Me.c1DockingTabPage2.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage2.Name = "c1DockingTabPage2"
        Me.c1DockingTabPage2.Size = New System.Drawing.Size(885, 470)
        Me.c1DockingTabPage2.TabIndex = 0
        Me.c1DockingTabPage2.Text = "Ruas"
        '
        'c1TDBGridRua
        '
        Me.c1TDBGridRua.AllowAddNew = True
        Me.c1TDBGridRua.AllowDelete = True
        Me.c1TDBGridRua.AllowDrag = True
        Me.c1TDBGridRua.AllowDrop = True
        Me.c1TDBGridRua.AllowRowSelect = False
        Me.c1TDBGridRua.AlternatingRows = True
        Me.c1TDBGridRua.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1TDBGridRua.FilterBar = True
        Me.c1TDBGridRua.GroupByCaption = "Drag a column header here to group by that column"
        Me.c1TDBGridRua.Images.Add(CType(resources.GetObject("c1TDBGridRua.Images"), System.Drawing.Image))
        Me.c1TDBGridRua.Location = New System.Drawing.Point(0, 45)
        Me.c1TDBGridRua.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRowRaiseCell
        Me.c1TDBGridRua.Name = "c1TDBGridRua"
        Me.c1TDBGridRua.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.c1TDBGridRua.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.c1TDBGridRua.PreviewInfo.ZoomFactor = 75
        Me.c1TDBGridRua.PrintInfo.PageSettings = CType(resources.GetObject("c1TDBGridRua.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.c1TDBGridRua.Size = New System.Drawing.Size(885, 425)
        Me.c1TDBGridRua.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.c1TDBGridRua.TabIndex = 8
        Me.c1TDBGridRua.Text = "c1TrueDBGrid3"
        Me.c1TDBGridRua.VisualStyle = C1.Win.C1TrueDBGrid.VisualStyle.Office2007Blue
        Me.c1TDBGridRua.PropBag = resources.GetString("c1TDBGridRua.PropBag")
        '
        'c1InputPanel2
        '
        Me.c1InputPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1InputPanel2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1InputPanel2.Items.Add(Me.NavSIST_RUA)
        Me.c1InputPanel2.Items.Add(Me.BtGravarRuas)
        Me.c1InputPanel2.Items.Add(Me.BtRefreshRuas)
        Me.c1InputPanel2.Items.Add(Me.BtImprimirRua)
        Me.c1InputPanel2.Location = New System.Drawing.Point(0, 0)
        Me.c1InputPanel2.Name = "c1InputPanel2"
        Me.c1InputPanel2.Size = New System.Drawing.Size(885, 45)
        Me.c1InputPanel2.TabIndex = 7
        '
        'NavSIST_RUA
        '
        Me.NavSIST_RUA.AddNewImage = CType(resources.GetObject("NavSIST_RUA.AddNewImage"), System.Drawing.Image)
        Me.NavSIST_RUA.AddNewToolTip = "Novo"
        Me.NavSIST_RUA.ApplyImage = CType(resources.GetObject("NavSIST_RUA.ApplyImage"), System.Drawing.Image)
        Me.NavSIST_RUA.ApplyToolTip = "Aplicar alterações"
        Me.NavSIST_RUA.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavSIST_RUA.CancelImage = CType(resources.GetObject("NavSIST_RUA.CancelImage"), System.Drawing.Image)
        Me.NavSIST_RUA.CancelToolTip = "Cancelar alterações"
        Me.NavSIST_RUA.CountLabelFormat = "de {0}"
        Me.NavSIST_RUA.DeleteImage = CType(resources.GetObject("NavSIST_RUA.DeleteImage"), System.Drawing.Image)
        Me.NavSIST_RUA.DeleteToolTip = "Excluir"
        Me.NavSIST_RUA.Height = 35
        Me.NavSIST_RUA.MoveFirstImage = CType(resources.GetObject("NavSIST_RUA.MoveFirstImage"), System.Drawing.Image)
        Me.NavSIST_RUA.MoveFirstToolTip = "Primeiro"
        Me.NavSIST_RUA.MoveLastImage = CType(resources.GetObject("NavSIST_RUA.MoveLastImage"), System.Drawing.Image)
        Me.NavSIST_RUA.MoveLastToolTip = "Último"
        Me.NavSIST_RUA.MoveNextImage = CType(resources.GetObject("NavSIST_RUA.MoveNextImage"), System.Drawing.Image)
        Me.NavSIST_RUA.MoveNextToolTip = "Próximo"
        Me.NavSIST_RUA.MovePreviousImage = CType(resources.GetObject("NavSIST_RUA.MovePreviousImage"), System.Drawing.Image)
        Me.NavSIST_RUA.MovePreviousToolTip = "Anterior"
        Me.NavSIST_RUA.Name = "NavSIST_RUA"
        Me.NavSIST_RUA.NavigatorItems = CType(255, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavSIST_RUA.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarRuas
        '
        Me.BtGravarRuas.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarRuas.Image = CType(resources.GetObject("BtGravarRuas.Image"), System.Drawing.Image)
        Me.BtGravarRuas.Name = "BtGravarRuas"
        Me.BtGravarRuas.Text = "Gravar"
        '
        'BtRefreshRuas
        '
        Me.BtRefreshRuas.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshRuas.Image = CType(resources.GetObject("BtRefreshRuas.Image"), System.Drawing.Image)
        Me.BtRefreshRuas.Name = "BtRefreshRuas"
        Me.BtRefreshRuas.Text = "Atualiza tela"
        '
        'BtImprimirRua
        '
        Me.BtImprimirRua.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirRua.Name = "BtImprimirRua"
        Me.BtImprimirRua.Text = "Imprimir"
        '
        'c1DockingTabPage3
        '
        Me.c1DockingTabPage3.CaptionText = "Bairros"
        Me.c1DockingTabPage3.Controls.Add(Me.c1TDBGridBairro)
        Me.c1DockingTabPage3.Controls.Add(Me.c1InputPanel3)
        Me.c1DockingTabPage3.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage3.Name = "c1DockingTabPage3"
        Me.c1DockingTabPage3.Size = New System.Drawing.Size(885, 470)
        Me.c1DockingTabPage3.TabIndex = 1
        Me.c1DockingTabPage3.Text = "Bairros"
        '
        'c1TDBGridBairro
        '
        Me.c1TDBGridBairro.AllowAddNew = True
        Me.c1TDBGridBairro.AllowDelete = True
        Me.c1TDBGridBairro.AllowDrag = True
        Me.c1TDBGridBairro.AlternatingRows = True
        Me.c1TDBGridBairro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1TDBGridBairro.FilterBar = True
        Me.c1TDBGridBairro.GroupByCaption = "Drag a column header here to group by that column"
        Me.c1TDBGridBairro.Images.Add(CType(resources.GetObject("c1TDBGridBairro.Images"), System.Drawing.Image))
        Me.c1TDBGridBairro.Location = New System.Drawing.Point(0, 41)
        Me.c1TDBGridBairro.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRowRaiseCell
        Me.c1TDBGridBairro.Name = "c1TDBGridBairro"
        Me.c1TDBGridBairro.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.c1TDBGridBairro.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.c1TDBGridBairro.PreviewInfo.ZoomFactor = 75
        Me.c1TDBGridBairro.PrintInfo.PageSettings = CType(resources.GetObject("c1TDBGridBairro.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.c1TDBGridBairro.Size = New System.Drawing.Size(885, 429)
        Me.c1TDBGridBairro.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.c1TDBGridBairro.TabIndex = 3
        Me.c1TDBGridBairro.Text = "c1TrueDBGrid3"
        Me.c1TDBGridBairro.PropBag = resources.GetString("c1TDBGridBairro.PropBag")
        '
        'c1InputPanel3
        '
        Me.c1InputPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1InputPanel3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1InputPanel3.Items.Add(Me.NavSIST_BAIRRO)
        Me.c1InputPanel3.Items.Add(Me.BtGravarBairro)
        Me.c1InputPanel3.Items.Add(Me.BtRefreshBairro)
        Me.c1InputPanel3.Items.Add(Me.BtImprimirBairro)
        Me.c1InputPanel3.Location = New System.Drawing.Point(0, 0)
        Me.c1InputPanel3.Name = "c1InputPanel3"
        Me.c1InputPanel3.Size = New System.Drawing.Size(885, 41)
        Me.c1InputPanel3.TabIndex = 2
        '
        'NavSIST_BAIRRO
        '
        Me.NavSIST_BAIRRO.AddNewImage = CType(resources.GetObject("NavSIST_BAIRRO.AddNewImage"), System.Drawing.Image)
        Me.NavSIST_BAIRRO.AddNewToolTip = "Novo"
        Me.NavSIST_BAIRRO.ApplyImage = CType(resources.GetObject("NavSIST_BAIRRO.ApplyImage"), System.Drawing.Image)
        Me.NavSIST_BAIRRO.ApplyToolTip = "Aplicar alterações"
        Me.NavSIST_BAIRRO.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavSIST_BAIRRO.CancelImage = CType(resources.GetObject("NavSIST_BAIRRO.CancelImage"), System.Drawing.Image)
        Me.NavSIST_BAIRRO.CancelToolTip = "Cancelar alterações"
        Me.NavSIST_BAIRRO.CountLabelFormat = "de {0}"
        Me.NavSIST_BAIRRO.DeleteImage = CType(resources.GetObject("NavSIST_BAIRRO.DeleteImage"), System.Drawing.Image)
        Me.NavSIST_BAIRRO.DeleteToolTip = "Excluir"
        Me.NavSIST_BAIRRO.Height = 35
        Me.NavSIST_BAIRRO.MoveFirstImage = CType(resources.GetObject("NavSIST_BAIRRO.MoveFirstImage"), System.Drawing.Image)
        Me.NavSIST_BAIRRO.MoveFirstToolTip = "Primeiro"
        Me.NavSIST_BAIRRO.MoveLastImage = CType(resources.GetObject("NavSIST_BAIRRO.MoveLastImage"), System.Drawing.Image)
        Me.NavSIST_BAIRRO.MoveLastToolTip = "Último"
        Me.NavSIST_BAIRRO.MoveNextImage = CType(resources.GetObject("NavSIST_BAIRRO.MoveNextImage"), System.Drawing.Image)
        Me.NavSIST_BAIRRO.MoveNextToolTip = "Próximo"
        Me.NavSIST_BAIRRO.MovePreviousImage = CType(resources.GetObject("NavSIST_BAIRRO.MovePreviousImage"), System.Drawing.Image)
        Me.NavSIST_BAIRRO.MovePreviousToolTip = "Anterior"
        Me.NavSIST_BAIRRO.Name = "NavSIST_BAIRRO"
        Me.NavSIST_BAIRRO.NavigatorItems = CType(255, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavSIST_BAIRRO.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarBairro
        '
        Me.BtGravarBairro.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarBairro.Image = CType(resources.GetObject("BtGravarBairro.Image"), System.Drawing.Image)
        Me.BtGravarBairro.Name = "BtGravarBairro"
        Me.BtGravarBairro.Text = "Gravar"
        '
        'BtRefreshBairro
        '
        Me.BtRefreshBairro.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshBairro.Image = CType(resources.GetObject("BtRefreshBairro.Image"), System.Drawing.Image)
        Me.BtRefreshBairro.Name = "BtRefreshBairro"
        Me.BtRefreshBairro.Text = "Atualiza tela"
        '
        'c1DockingTabPage1
        '
        Me.c1DockingTabPage1.Controls.Add(Me.c1PainelGradeCidade)
        Me.c1DockingTabPage1.Controls.Add(Me.c1PainelControleCidade)
        Me.c1DockingTabPage1.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage1.Name = "c1DockingTabPage1"
        Me.c1DockingTabPage1.Size = New System.Drawing.Size(885, 470)
        Me.c1DockingTabPage1.TabIndex = 2
        Me.c1DockingTabPage1.Text = "Cidades"
        '
        'c1PainelGradeCidade
        '
        Me.c1PainelGradeCidade.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1PainelGradeCidade.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelGradeCidade.Location = New System.Drawing.Point(0, 41)
        Me.c1PainelGradeCidade.Name = "c1PainelGradeCidade"
        Me.c1PainelGradeCidade.Size = New System.Drawing.Size(885, 429)
        Me.c1PainelGradeCidade.TabIndex = 26
        '
        'c1PainelControleCidade
        '
        Me.c1PainelControleCidade.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1PainelControleCidade.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1PainelControleCidade.Items.Add(Me.NavSist_cidade)
        Me.c1PainelControleCidade.Items.Add(Me.BtGravarCidade)
        Me.c1PainelControleCidade.Items.Add(Me.BtAtualizaTelaCidade)
        Me.c1PainelControleCidade.Items.Add(Me.BtImprimirCidade)
        Me.c1PainelControleCidade.Location = New System.Drawing.Point(0, 0)
        Me.c1PainelControleCidade.Name = "c1PainelControleCidade"
        Me.c1PainelControleCidade.Size = New System.Drawing.Size(885, 41)
        Me.c1PainelControleCidade.TabIndex = 27
        '
        'NavSist_cidade
        '
        Me.NavSist_cidade.AddNewImage = CType(resources.GetObject("NavSist_cidade.AddNewImage"), System.Drawing.Image)
        Me.NavSist_cidade.AddNewToolTip = "Novo"
        Me.NavSist_cidade.ApplyImage = CType(resources.GetObject("NavSist_cidade.ApplyImage"), System.Drawing.Image)
        Me.NavSist_cidade.ApplyToolTip = "Aplicar alterações"
        Me.NavSist_cidade.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavSist_cidade.CancelImage = CType(resources.GetObject("NavSist_cidade.CancelImage"), System.Drawing.Image)
        Me.NavSist_cidade.CancelToolTip = "Cancelar alterações"
        Me.NavSist_cidade.CountLabelFormat = "de {0}"
        Me.NavSist_cidade.DeleteImage = CType(resources.GetObject("NavSist_cidade.DeleteImage"), System.Drawing.Image)
        Me.NavSist_cidade.DeleteToolTip = "Excluir"
        Me.NavSist_cidade.Height = 35
        Me.NavSist_cidade.MoveFirstImage = CType(resources.GetObject("NavSist_cidade.MoveFirstImage"), System.Drawing.Image)
        Me.NavSist_cidade.MoveFirstToolTip = "Primeiro"
        Me.NavSist_cidade.MoveLastImage = CType(resources.GetObject("NavSist_cidade.MoveLastImage"), System.Drawing.Image)
        Me.NavSist_cidade.MoveLastToolTip = "Último"
        Me.NavSist_cidade.MoveNextImage = CType(resources.GetObject("NavSist_cidade.MoveNextImage"), System.Drawing.Image)
        Me.NavSist_cidade.MoveNextToolTip = "Próximo"
        Me.NavSist_cidade.MovePreviousImage = CType(resources.GetObject("NavSist_cidade.MovePreviousImage"), System.Drawing.Image)
        Me.NavSist_cidade.MovePreviousToolTip = "Anterior"
        Me.NavSist_cidade.Name = "NavSist_cidade"
        Me.NavSist_cidade.NavigatorItems = CType(255, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavSist_cidade.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarCidade
        '
        Me.BtGravarCidade.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarCidade.Image = CType(resources.GetObject("BtGravarCidade.Image"), System.Drawing.Image)
        Me.BtGravarCidade.Name = "BtGravarCidade"
        Me.BtGravarCidade.Text = "Gravar"
        '
        'BtAtualizaTelaCidade
        '
        Me.BtAtualizaTelaCidade.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtAtualizaTelaCidade.CheckOnClick = True
        Me.BtAtualizaTelaCidade.Image = CType(resources.GetObject("BtAtualizaTelaCidade.Image"), System.Drawing.Image)
        Me.BtAtualizaTelaCidade.Name = "BtAtualizaTelaCidade"
        Me.BtAtualizaTelaCidade.Text = "Atualiza tela"
        '
        'c1DockingTabPage6
        '
        Me.c1DockingTabPage6.CaptionText = "Região"
        Me.c1DockingTabPage6.Controls.Add(Me.c1TDBGridRegiao)
        Me.c1DockingTabPage6.Controls.Add(Me.c1InputPanel4)
        Me.c1DockingTabPage6.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage6.Name = "c1DockingTabPage6"
        Me.c1DockingTabPage6.Size = New System.Drawing.Size(885, 470)
        Me.c1DockingTabPage6.TabIndex = 3
        Me.c1DockingTabPage6.Text = "Região"
        '
        'c1TDBGridRegiao
        '
        Me.c1TDBGridRegiao.AllowAddNew = True
        Me.c1TDBGridRegiao.AllowDelete = True
        Me.c1TDBGridRegiao.AllowDrag = True
        Me.c1TDBGridRegiao.AllowDrop = True
        Me.c1TDBGridRegiao.AllowRowSelect = False
        Me.c1TDBGridRegiao.AlternatingRows = True
        Me.c1TDBGridRegiao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1TDBGridRegiao.FilterBar = True
        Me.c1TDBGridRegiao.GroupByCaption = "Drag a column header here to group by that column"
        Me.c1TDBGridRegiao.Images.Add(CType(resources.GetObject("c1TDBGridRegiao.Images"), System.Drawing.Image))
        Me.c1TDBGridRegiao.Location = New System.Drawing.Point(0, 46)
        Me.c1TDBGridRegiao.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRowRaiseCell
        Me.c1TDBGridRegiao.Name = "c1TDBGridRegiao"
        Me.c1TDBGridRegiao.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.c1TDBGridRegiao.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.c1TDBGridRegiao.PreviewInfo.ZoomFactor = 75
        Me.c1TDBGridRegiao.PrintInfo.PageSettings = CType(resources.GetObject("c1TDBGridRegiao.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.c1TDBGridRegiao.Size = New System.Drawing.Size(885, 424)
        Me.c1TDBGridRegiao.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.c1TDBGridRegiao.TabIndex = 4
        Me.c1TDBGridRegiao.Text = "c1TrueDBGrid3"
        Me.c1TDBGridRegiao.PropBag = resources.GetString("c1TDBGridRegiao.PropBag")
        '
        'c1InputPanel4
        '
        Me.c1InputPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1InputPanel4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1InputPanel4.Items.Add(Me.NavCOML_REGIAO)
        Me.c1InputPanel4.Items.Add(Me.BtGravarRegiao)
        Me.c1InputPanel4.Items.Add(Me.BtRefreshRegiao)
        Me.c1InputPanel4.Items.Add(Me.BtImprimirRegiao)
        Me.c1InputPanel4.Location = New System.Drawing.Point(0, 0)
        Me.c1InputPanel4.Name = "c1InputPanel4"
        Me.c1InputPanel4.Size = New System.Drawing.Size(885, 46)
        Me.c1InputPanel4.TabIndex = 3
        '
        'NavCOML_REGIAO
        '
        Me.NavCOML_REGIAO.AddNewImage = CType(resources.GetObject("NavCOML_REGIAO.AddNewImage"), System.Drawing.Image)
        Me.NavCOML_REGIAO.AddNewToolTip = "Novo"
        Me.NavCOML_REGIAO.ApplyImage = CType(resources.GetObject("NavCOML_REGIAO.ApplyImage"), System.Drawing.Image)
        Me.NavCOML_REGIAO.ApplyToolTip = "Aplicar alterações"
        Me.NavCOML_REGIAO.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavCOML_REGIAO.CancelImage = CType(resources.GetObject("NavCOML_REGIAO.CancelImage"), System.Drawing.Image)
        Me.NavCOML_REGIAO.CancelToolTip = "Cancelar alterações"
        Me.NavCOML_REGIAO.CountLabelFormat = "de {0}"
        Me.NavCOML_REGIAO.DeleteImage = CType(resources.GetObject("NavCOML_REGIAO.DeleteImage"), System.Drawing.Image)
        Me.NavCOML_REGIAO.DeleteToolTip = "Excluir"
        Me.NavCOML_REGIAO.Height = 35
        Me.NavCOML_REGIAO.MoveFirstImage = CType(resources.GetObject("NavCOML_REGIAO.MoveFirstImage"), System.Drawing.Image)
        Me.NavCOML_REGIAO.MoveFirstToolTip = "Primeiro"
        Me.NavCOML_REGIAO.MoveLastImage = CType(resources.GetObject("NavCOML_REGIAO.MoveLastImage"), System.Drawing.Image)
        Me.NavCOML_REGIAO.MoveLastToolTip = "Último"
        Me.NavCOML_REGIAO.MoveNextImage = CType(resources.GetObject("NavCOML_REGIAO.MoveNextImage"), System.Drawing.Image)
        Me.NavCOML_REGIAO.MoveNextToolTip = "Próximo"
        Me.NavCOML_REGIAO.MovePreviousImage = CType(resources.GetObject("NavCOML_REGIAO.MovePreviousImage"), System.Drawing.Image)
        Me.NavCOML_REGIAO.MovePreviousToolTip = "Anterior"
        Me.NavCOML_REGIAO.Name = "NavCOML_REGIAO"
        Me.NavCOML_REGIAO.NavigatorItems = CType(255, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavCOML_REGIAO.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarRegiao
        '
        Me.BtGravarRegiao.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarRegiao.Image = CType(resources.GetObject("BtGravarRegiao.Image"), System.Drawing.Image)
        Me.BtGravarRegiao.Name = "BtGravarRegiao"
        Me.BtGravarRegiao.Text = "Gravar"
        '
        'BtRefreshRegiao
        '
        Me.BtRefreshRegiao.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshRegiao.Image = CType(resources.GetObject("BtRefreshRegiao.Image"), System.Drawing.Image)
        Me.BtRefreshRegiao.Name = "BtRefreshRegiao"
        Me.BtRefreshRegiao.Text = "Atualiza tela"
        '
        'c1DockingTabPage4
        '
        Me.c1DockingTabPage4.CaptionText = "Estados"
        Me.c1DockingTabPage4.Controls.Add(Me.c1TDBGridEstado)
        Me.c1DockingTabPage4.Controls.Add(Me.c1InputPanel1)
        Me.c1DockingTabPage4.Controls.Add(Me.c1InputPanel8)
        Me.c1DockingTabPage4.Controls.Add(Me.c1TDBGridEstadoCFOP)
        Me.c1DockingTabPage4.Controls.Add(Me.c1TDBDropdownPais)
        Me.c1DockingTabPage4.Controls.Add(Me.c1TDBDropdownCFOP)
        Me.c1DockingTabPage4.Controls.Add(Me.c1InputPanel7)
        Me.c1DockingTabPage4.Controls.Add(Me.c1InputPanel6)
        Me.c1DockingTabPage4.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage4.Name = "c1DockingTabPage4"
        Me.c1DockingTabPage4.Size = New System.Drawing.Size(885, 470)
        Me.c1DockingTabPage4.TabIndex = 4
        Me.c1DockingTabPage4.Text = "Estados"
        '
        'c1TDBGridEstado
        '
        Me.c1TDBGridEstado.AllowAddNew = True
        Me.c1TDBGridEstado.AllowDelete = True
        Me.c1TDBGridEstado.AllowDrag = True
        Me.c1TDBGridEstado.AllowDrop = True
        Me.c1TDBGridEstado.AlternatingRows = True
        Me.c1TDBGridEstado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.c1TDBGridEstado.CellTips = C1.Win.C1TrueDBGrid.CellTipEnum.Anchored
        Me.c1TDBGridEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1TDBGridEstado.ExtendRightColumn = True
        Me.c1TDBGridEstado.FetchRowStyles = True
        Me.c1TDBGridEstado.FilterBar = True
        Me.c1TDBGridEstado.GroupByCaption = "Drag a column header here to group by that column"
        Me.c1TDBGridEstado.Images.Add(CType(resources.GetObject("c1TDBGridEstado.Images"), System.Drawing.Image))
        Me.c1TDBGridEstado.Location = New System.Drawing.Point(0, 45)
        Me.c1TDBGridEstado.MaintainRowCurrency = True
        Me.c1TDBGridEstado.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRowRaiseCell
        Me.c1TDBGridEstado.Name = "c1TDBGridEstado"
        Me.c1TDBGridEstado.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.c1TDBGridEstado.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.c1TDBGridEstado.PreviewInfo.ZoomFactor = 75
        Me.c1TDBGridEstado.PrintInfo.PageSettings = CType(resources.GetObject("c1TDBGridEstado.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.c1TDBGridEstado.Size = New System.Drawing.Size(885, 232)
        Me.c1TDBGridEstado.SpringMode = True
        Me.c1TDBGridEstado.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.c1TDBGridEstado.TabIndex = 0
        Me.c1TDBGridEstado.Text = "c1TrueDBGrid1"
        Me.c1TDBGridEstado.PropBag = resources.GetString("c1TDBGridEstado.PropBag")
        '
        'c1InputPanel1
        '
        Me.c1InputPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.c1InputPanel1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1InputPanel1.Items.Add(Me.NavSIST_ESTADO_CFOP)
        Me.c1InputPanel1.Location = New System.Drawing.Point(0, 277)
        Me.c1InputPanel1.Name = "c1InputPanel1"
        Me.c1InputPanel1.Size = New System.Drawing.Size(885, 39)
        Me.c1InputPanel1.TabIndex = 103
        '
        'NavSIST_ESTADO_CFOP
        '
        Me.NavSIST_ESTADO_CFOP.AddNewImage = CType(resources.GetObject("NavSIST_ESTADO_CFOP.AddNewImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO_CFOP.AddNewToolTip = "Novo"
        Me.NavSIST_ESTADO_CFOP.ApplyImage = CType(resources.GetObject("NavSIST_ESTADO_CFOP.ApplyImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO_CFOP.ApplyToolTip = "Aplicar alterações"
        Me.NavSIST_ESTADO_CFOP.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavSIST_ESTADO_CFOP.CancelImage = CType(resources.GetObject("NavSIST_ESTADO_CFOP.CancelImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO_CFOP.CancelToolTip = "Cancelar alterações"
        Me.NavSIST_ESTADO_CFOP.CountLabelFormat = "de {0}"
        Me.NavSIST_ESTADO_CFOP.DeleteImage = CType(resources.GetObject("NavSIST_ESTADO_CFOP.DeleteImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO_CFOP.DeleteToolTip = "Excluir"
        Me.NavSIST_ESTADO_CFOP.Height = 35
        Me.NavSIST_ESTADO_CFOP.MoveFirstImage = CType(resources.GetObject("NavSIST_ESTADO_CFOP.MoveFirstImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO_CFOP.MoveFirstToolTip = "Primeiro"
        Me.NavSIST_ESTADO_CFOP.MoveLastImage = CType(resources.GetObject("NavSIST_ESTADO_CFOP.MoveLastImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO_CFOP.MoveLastToolTip = "Último"
        Me.NavSIST_ESTADO_CFOP.MoveNextImage = CType(resources.GetObject("NavSIST_ESTADO_CFOP.MoveNextImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO_CFOP.MoveNextToolTip = "Próximo"
        Me.NavSIST_ESTADO_CFOP.MovePreviousImage = CType(resources.GetObject("NavSIST_ESTADO_CFOP.MovePreviousImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO_CFOP.MovePreviousToolTip = "Anterior"
        Me.NavSIST_ESTADO_CFOP.Name = "NavSIST_ESTADO_CFOP"
        Me.NavSIST_ESTADO_CFOP.NavigatorItems = CType(255, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavSIST_ESTADO_CFOP.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'c1InputPanel8
        '
        Me.c1InputPanel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1InputPanel8.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1InputPanel8.Items.Add(Me.NavSIST_ESTADO)
        Me.c1InputPanel8.Items.Add(Me.BtGravarEstados)
        Me.c1InputPanel8.Items.Add(Me.BtRefreshEstados)
        Me.c1InputPanel8.Items.Add(Me.BtImprimirUF)
        Me.c1InputPanel8.Location = New System.Drawing.Point(0, 0)
        Me.c1InputPanel8.Name = "c1InputPanel8"
        Me.c1InputPanel8.Size = New System.Drawing.Size(885, 45)
        Me.c1InputPanel8.TabIndex = 6
        '
        'NavSIST_ESTADO
        '
        Me.NavSIST_ESTADO.AddNewImage = CType(resources.GetObject("NavSIST_ESTADO.AddNewImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO.AddNewToolTip = "Novo"
        Me.NavSIST_ESTADO.ApplyImage = CType(resources.GetObject("NavSIST_ESTADO.ApplyImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO.ApplyToolTip = "Aplicar alterações"
        Me.NavSIST_ESTADO.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavSIST_ESTADO.CancelImage = CType(resources.GetObject("NavSIST_ESTADO.CancelImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO.CancelToolTip = "Cancelar alterações"
        Me.NavSIST_ESTADO.CountLabelFormat = "de {0}"
        Me.NavSIST_ESTADO.DeleteImage = CType(resources.GetObject("NavSIST_ESTADO.DeleteImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO.DeleteToolTip = "Excluir"
        Me.NavSIST_ESTADO.Height = 35
        Me.NavSIST_ESTADO.MoveFirstImage = CType(resources.GetObject("NavSIST_ESTADO.MoveFirstImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO.MoveFirstToolTip = "Primeiro"
        Me.NavSIST_ESTADO.MoveLastImage = CType(resources.GetObject("NavSIST_ESTADO.MoveLastImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO.MoveLastToolTip = "Último"
        Me.NavSIST_ESTADO.MoveNextImage = CType(resources.GetObject("NavSIST_ESTADO.MoveNextImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO.MoveNextToolTip = "Próximo"
        Me.NavSIST_ESTADO.MovePreviousImage = CType(resources.GetObject("NavSIST_ESTADO.MovePreviousImage"), System.Drawing.Image)
        Me.NavSIST_ESTADO.MovePreviousToolTip = "Anterior"
        Me.NavSIST_ESTADO.Name = "NavSIST_ESTADO"
        Me.NavSIST_ESTADO.NavigatorItems = CType(255, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavSIST_ESTADO.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarEstados
        '
        Me.BtGravarEstados.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarEstados.Image = CType(resources.GetObject("BtGravarEstados.Image"), System.Drawing.Image)
        Me.BtGravarEstados.Name = "BtGravarEstados"
        Me.BtGravarEstados.Text = "Gravar"
        '
        'BtRefreshEstados
        '
        Me.BtRefreshEstados.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshEstados.Image = CType(resources.GetObject("BtRefreshEstados.Image"), System.Drawing.Image)
        Me.BtRefreshEstados.Name = "BtRefreshEstados"
        Me.BtRefreshEstados.Text = "Atualiza tela"
        '
        'c1TDBGridEstadoCFOP
        '
        Me.c1TDBGridEstadoCFOP.AllowAddNew = True
        Me.c1TDBGridEstadoCFOP.AllowDelete = True
        Me.c1TDBGridEstadoCFOP.AlternatingRows = True
        Me.c1TDBGridEstadoCFOP.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.c1TDBGridEstadoCFOP.EditDropDown = False
        Me.c1TDBGridEstadoCFOP.ExtendRightColumn = True
        Me.c1TDBGridEstadoCFOP.GroupByCaption = "Drag a column header here to group by that column"
        Me.c1TDBGridEstadoCFOP.Images.Add(CType(resources.GetObject("c1TDBGridEstadoCFOP.Images"), System.Drawing.Image))
        Me.c1TDBGridEstadoCFOP.Location = New System.Drawing.Point(0, 316)
        Me.c1TDBGridEstadoCFOP.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRowRaiseCell
        Me.c1TDBGridEstadoCFOP.Name = "c1TDBGridEstadoCFOP"
        Me.c1TDBGridEstadoCFOP.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.c1TDBGridEstadoCFOP.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.c1TDBGridEstadoCFOP.PreviewInfo.ZoomFactor = 75
        Me.c1TDBGridEstadoCFOP.PrintInfo.PageSettings = CType(resources.GetObject("c1TDBGridEstadoCFOP.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.c1TDBGridEstadoCFOP.Size = New System.Drawing.Size(885, 154)
        Me.c1TDBGridEstadoCFOP.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.c1TDBGridEstadoCFOP.TabIndex = 100
        Me.c1TDBGridEstadoCFOP.Text = "c1TrueDBGrid2"
        Me.c1TDBGridEstadoCFOP.PropBag = resources.GetString("c1TDBGridEstadoCFOP.PropBag")
        '
        'c1TDBDropdownPais
        '
        Me.c1TDBDropdownPais.AllowColMove = True
        Me.c1TDBDropdownPais.AllowColSelect = True
        Me.c1TDBDropdownPais.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.AllRows
        Me.c1TDBDropdownPais.AlternatingRows = True
        Me.c1TDBDropdownPais.CaptionStyle = Style1
        Me.c1TDBDropdownPais.ColumnCaptionHeight = 17
        Me.c1TDBDropdownPais.ColumnFooterHeight = 17
        Me.c1TDBDropdownPais.DisplayMember = "DESCRICAO"
        Me.c1TDBDropdownPais.EvenRowStyle = Style2
        Me.c1TDBDropdownPais.FetchRowStyles = False
        Me.c1TDBDropdownPais.FooterStyle = Style3
        Me.c1TDBDropdownPais.HeadingStyle = Style4
        Me.c1TDBDropdownPais.HighLightRowStyle = Style5
        Me.c1TDBDropdownPais.Images.Add(CType(resources.GetObject("c1TDBDropdownPais.Images"), System.Drawing.Image))
        Me.c1TDBDropdownPais.Location = New System.Drawing.Point(85, 130)
        Me.c1TDBDropdownPais.Name = "c1TDBDropdownPais"
        Me.c1TDBDropdownPais.OddRowStyle = Style6
        Me.c1TDBDropdownPais.RecordSelectorStyle = Style7
        Me.c1TDBDropdownPais.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.c1TDBDropdownPais.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.c1TDBDropdownPais.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.c1TDBDropdownPais.ScrollTips = False
        Me.c1TDBDropdownPais.Size = New System.Drawing.Size(306, 150)
        Me.c1TDBDropdownPais.Style = Style8
        Me.c1TDBDropdownPais.TabIndex = 9
        Me.c1TDBDropdownPais.Text = "c1TrueDBDropdown1"
        Me.c1TDBDropdownPais.ValueMember = "CODIGO"
        Me.c1TDBDropdownPais.Visible = False
        Me.c1TDBDropdownPais.PropBag = resources.GetString("c1TDBDropdownPais.PropBag")
        '
        'c1TDBDropdownCFOP
        '
        Me.c1TDBDropdownCFOP.AllowColMove = True
        Me.c1TDBDropdownCFOP.AllowColSelect = True
        Me.c1TDBDropdownCFOP.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.AllRows
        Me.c1TDBDropdownCFOP.AlternatingRows = True
        Me.c1TDBDropdownCFOP.CaptionStyle = Style9
        Me.c1TDBDropdownCFOP.ColumnCaptionHeight = 17
        Me.c1TDBDropdownCFOP.ColumnFooterHeight = 17
        Me.c1TDBDropdownCFOP.DisplayMember = "DESCRICAO"
        Me.c1TDBDropdownCFOP.EvenRowStyle = Style10
        Me.c1TDBDropdownCFOP.FetchRowStyles = False
        Me.c1TDBDropdownCFOP.FooterStyle = Style11
        Me.c1TDBDropdownCFOP.HeadingStyle = Style12
        Me.c1TDBDropdownCFOP.HighLightRowStyle = Style13
        Me.c1TDBDropdownCFOP.Images.Add(CType(resources.GetObject("c1TDBDropdownCFOP.Images"), System.Drawing.Image))
        Me.c1TDBDropdownCFOP.Location = New System.Drawing.Point(180, 160)
        Me.c1TDBDropdownCFOP.Name = "c1TDBDropdownCFOP"
        Me.c1TDBDropdownCFOP.OddRowStyle = Style14
        Me.c1TDBDropdownCFOP.RecordSelectorStyle = Style15
        Me.c1TDBDropdownCFOP.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.c1TDBDropdownCFOP.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.c1TDBDropdownCFOP.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.c1TDBDropdownCFOP.ScrollTips = False
        Me.c1TDBDropdownCFOP.Size = New System.Drawing.Size(620, 150)
        Me.c1TDBDropdownCFOP.Style = Style16
        Me.c1TDBDropdownCFOP.TabIndex = 102
        Me.c1TDBDropdownCFOP.Text = "c1TrueDBDropdown3"
        Me.c1TDBDropdownCFOP.ValueMember = "CODIGO"
        Me.c1TDBDropdownCFOP.Visible = False
        Me.c1TDBDropdownCFOP.PropBag = resources.GetString("c1TDBDropdownCFOP.PropBag")
        '
        'c1InputPanel7
        '
        Me.c1InputPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1InputPanel7.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1InputPanel7.Location = New System.Drawing.Point(0, 0)
        Me.c1InputPanel7.Name = "c1InputPanel7"
        Me.c1InputPanel7.Size = New System.Drawing.Size(885, 470)
        Me.c1InputPanel7.TabIndex = 5
        '
        'c1InputPanel6
        '
        Me.c1InputPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1InputPanel6.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1InputPanel6.Location = New System.Drawing.Point(0, 0)
        Me.c1InputPanel6.Name = "c1InputPanel6"
        Me.c1InputPanel6.Size = New System.Drawing.Size(885, 470)
        Me.c1InputPanel6.TabIndex = 4
        '
        'c1DockingTabPage5
        '
        Me.c1DockingTabPage5.CaptionText = "Paises"
        Me.c1DockingTabPage5.Controls.Add(Me.c1TDBGridPais)
        Me.c1DockingTabPage5.Controls.Add(Me.c1InputPanel5)
        Me.c1DockingTabPage5.Location = New System.Drawing.Point(1, 24)
        Me.c1DockingTabPage5.Name = "c1DockingTabPage5"
        Me.c1DockingTabPage5.Size = New System.Drawing.Size(885, 470)
        Me.c1DockingTabPage5.TabIndex = 5
        Me.c1DockingTabPage5.Text = "Países"
        '
        'c1TDBGridPais
        '
        Me.c1TDBGridPais.AllowAddNew = True
        Me.c1TDBGridPais.AllowDelete = True
        Me.c1TDBGridPais.AllowDrag = True
        Me.c1TDBGridPais.AlternatingRows = True
        Me.c1TDBGridPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.c1TDBGridPais.FilterBar = True
        Me.c1TDBGridPais.GroupByCaption = "Drag a column header here to group by that column"
        Me.c1TDBGridPais.Images.Add(CType(resources.GetObject("c1TDBGridPais.Images"), System.Drawing.Image))
        Me.c1TDBGridPais.Location = New System.Drawing.Point(0, 42)
        Me.c1TDBGridPais.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRowRaiseCell
        Me.c1TDBGridPais.Name = "c1TDBGridPais"
        Me.c1TDBGridPais.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.c1TDBGridPais.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.c1TDBGridPais.PreviewInfo.ZoomFactor = 75
        Me.c1TDBGridPais.PrintInfo.PageSettings = CType(resources.GetObject("c1TDBGridPais.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.c1TDBGridPais.Size = New System.Drawing.Size(885, 428)
        Me.c1TDBGridPais.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.c1TDBGridPais.TabIndex = 5
        Me.c1TDBGridPais.Text = "c1TrueDBGrid3"
        Me.c1TDBGridPais.PropBag = resources.GetString("c1TDBGridPais.PropBag")
        '
        'c1InputPanel5
        '
        Me.c1InputPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.c1InputPanel5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.c1InputPanel5.Items.Add(Me.NavSIST_PAIS)
        Me.c1InputPanel5.Items.Add(Me.BtGravarPais)
        Me.c1InputPanel5.Items.Add(Me.BtRefreshPais)
        Me.c1InputPanel5.Items.Add(Me.BtImprimirPais)
        Me.c1InputPanel5.Location = New System.Drawing.Point(0, 0)
        Me.c1InputPanel5.Name = "c1InputPanel5"
        Me.c1InputPanel5.Size = New System.Drawing.Size(885, 42)
        Me.c1InputPanel5.TabIndex = 4
        '
        'NavSIST_PAIS
        '
        Me.NavSIST_PAIS.AddNewImage = CType(resources.GetObject("NavSIST_PAIS.AddNewImage"), System.Drawing.Image)
        Me.NavSIST_PAIS.AddNewToolTip = "Novo"
        Me.NavSIST_PAIS.ApplyImage = CType(resources.GetObject("NavSIST_PAIS.ApplyImage"), System.Drawing.Image)
        Me.NavSIST_PAIS.ApplyToolTip = "Aplicar alterações"
        Me.NavSIST_PAIS.Break = C1.Win.C1InputPanel.BreakType.None
        Me.NavSIST_PAIS.CancelImage = CType(resources.GetObject("NavSIST_PAIS.CancelImage"), System.Drawing.Image)
        Me.NavSIST_PAIS.CancelToolTip = "Cancelar alterações"
        Me.NavSIST_PAIS.CountLabelFormat = "de {0}"
        Me.NavSIST_PAIS.DeleteImage = CType(resources.GetObject("NavSIST_PAIS.DeleteImage"), System.Drawing.Image)
        Me.NavSIST_PAIS.DeleteToolTip = "Excluir"
        Me.NavSIST_PAIS.Height = 35
        Me.NavSIST_PAIS.MoveFirstImage = CType(resources.GetObject("NavSIST_PAIS.MoveFirstImage"), System.Drawing.Image)
        Me.NavSIST_PAIS.MoveFirstToolTip = "Primeiro"
        Me.NavSIST_PAIS.MoveLastImage = CType(resources.GetObject("NavSIST_PAIS.MoveLastImage"), System.Drawing.Image)
        Me.NavSIST_PAIS.MoveLastToolTip = "Último"
        Me.NavSIST_PAIS.MoveNextImage = CType(resources.GetObject("NavSIST_PAIS.MoveNextImage"), System.Drawing.Image)
        Me.NavSIST_PAIS.MoveNextToolTip = "Próximo"
        Me.NavSIST_PAIS.MovePreviousImage = CType(resources.GetObject("NavSIST_PAIS.MovePreviousImage"), System.Drawing.Image)
        Me.NavSIST_PAIS.MovePreviousToolTip = "Anterior"
        Me.NavSIST_PAIS.Name = "NavSIST_PAIS"
        Me.NavSIST_PAIS.NavigatorItems = CType(255, C1.Win.C1InputPanel.InputNavigatorItems)
        Me.NavSIST_PAIS.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'BtGravarPais
        '
        Me.BtGravarPais.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtGravarPais.Image = CType(resources.GetObject("BtGravarPais.Image"), System.Drawing.Image)
        Me.BtGravarPais.Name = "BtGravarPais"
        Me.BtGravarPais.Text = "Gravar"
        '
        'BtRefreshPais
        '
        Me.BtRefreshPais.Break = C1.Win.C1InputPanel.BreakType.None
        Me.BtRefreshPais.Image = CType(resources.GetObject("BtRefreshPais.Image"), System.Drawing.Image)
        Me.BtRefreshPais.Name = "BtRefreshPais"
        Me.BtRefreshPais.Text = "Atualiza tela"
        '
        'inputButton1
        '
        Me.inputButton1.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.inputButton1.Name = "inputButton1"
        Me.inputButton1.Text = "Imprimir"
        '
        'inputButton2
        '
        Me.inputButton2.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.inputButton2.Name = "inputButton2"
        Me.inputButton2.Text = "Imprimir"
        '
        'inputButton3
        '
        Me.inputButton3.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.inputButton3.Name = "inputButton3"
        Me.inputButton3.Text = "Imprimir"
        '
        'BtImprimirBairro
        '
        Me.BtImprimirBairro.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirBairro.Name = "BtImprimirBairro"
        Me.BtImprimirBairro.Text = "Imprimir"
        '
        'BtImprimirCidade
        '
        Me.BtImprimirCidade.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirCidade.Name = "BtImprimirCidade"
        Me.BtImprimirCidade.Text = "Imprimir"
        '
        'BtImprimirRegiao
        '
        Me.BtImprimirRegiao.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirRegiao.Name = "BtImprimirRegiao"
        Me.BtImprimirRegiao.Text = "Imprimir"
        '
        'BtImprimirUF
        '
        Me.BtImprimirUF.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirUF.Name = "BtImprimirUF"
        Me.BtImprimirUF.Text = "Imprimir"
        '
        'BtImprimirPais
        '
        Me.BtImprimirPais.Image = Global.Belvebex.My.Resources.Resources.printer
        Me.BtImprimirPais.Name = "BtImprimirPais"
        Me.BtImprimirPais.Text = "Imprimir"
        '
        'Form0031
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(887, 495)
        Me.Controls.Add(Me.c1DockingTab1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form0031"
        Me.Text = "Ruas, Bairros, Cidades, Regiões, UF e paises"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.c1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTab1.ResumeLayout(False)
        Me.c1DockingTabPage2.ResumeLayout(False)
        CType(Me.c1TDBGridRua, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1InputPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage3.ResumeLayout(False)
        CType(Me.c1TDBGridBairro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1InputPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage1.ResumeLayout(False)
        CType(Me.c1PainelGradeCidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1PainelControleCidade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage6.ResumeLayout(False)
        CType(Me.c1TDBGridRegiao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1InputPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage4.ResumeLayout(False)
        CType(Me.c1TDBGridEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1InputPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1InputPanel8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1TDBGridEstadoCFOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1TDBDropdownPais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1TDBDropdownCFOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1InputPanel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1InputPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1DockingTabPage5.ResumeLayout(False)
        CType(Me.c1TDBGridPais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1InputPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents c1DockingTab1 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents c1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents c1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents c1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents c1DockingTabPage4 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents c1DockingTabPage5 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents c1DockingTabPage6 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents c1InputPanel3 As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents NavSIST_BAIRRO As C1.Win.C1InputPanel.InputDataNavigator
    Friend WithEvents BtGravarBairro As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtRefreshBairro As C1.Win.C1InputPanel.InputButton
    Friend WithEvents c1InputPanel4 As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents NavCOML_REGIAO As C1.Win.C1InputPanel.InputDataNavigator
    Friend WithEvents BtGravarRegiao As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtRefreshRegiao As C1.Win.C1InputPanel.InputButton
    Friend WithEvents c1InputPanel5 As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents NavSIST_PAIS As C1.Win.C1InputPanel.InputDataNavigator
    Friend WithEvents BtGravarPais As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtRefreshPais As C1.Win.C1InputPanel.InputButton
    Friend WithEvents c1InputPanel6 As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents c1InputPanel7 As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents c1TDBGridEstadoCFOP As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents c1TDBGridEstado As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents c1TDBDropdownPais As C1.Win.C1TrueDBGrid.C1TrueDBDropdown
    Friend WithEvents c1TDBDropdownCFOP As C1.Win.C1TrueDBGrid.C1TrueDBDropdown
    Friend WithEvents c1InputPanel8 As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents BtGravarEstados As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtRefreshEstados As C1.Win.C1InputPanel.InputButton
    Friend WithEvents c1TDBGridRua As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents c1InputPanel2 As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents BtGravarRuas As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtRefreshRuas As C1.Win.C1InputPanel.InputButton
    Friend WithEvents c1TDBGridRegiao As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents c1TDBGridBairro As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents c1TDBGridPais As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents c1InputPanel1 As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents NavSIST_ESTADO_CFOP As C1.Win.C1InputPanel.InputDataNavigator
    Friend WithEvents NavSIST_ESTADO As C1.Win.C1InputPanel.InputDataNavigator
    Friend WithEvents NavSIST_RUA As C1.Win.C1InputPanel.InputDataNavigator
    Friend WithEvents c1PainelGradeCidade As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents c1PainelControleCidade As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents NavSist_cidade As C1.Win.C1InputPanel.InputDataNavigator
    Friend WithEvents BtGravarCidade As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtAtualizaTelaCidade As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirRua As C1.Win.C1InputPanel.InputButton
    Friend WithEvents inputButton1 As C1.Win.C1InputPanel.InputButton
    Friend WithEvents inputButton2 As C1.Win.C1InputPanel.InputButton
    Friend WithEvents inputButton3 As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirBairro As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirCidade As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirRegiao As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirUF As C1.Win.C1InputPanel.InputButton
    Friend WithEvents BtImprimirPais As C1.Win.C1InputPanel.InputButton
End Class
