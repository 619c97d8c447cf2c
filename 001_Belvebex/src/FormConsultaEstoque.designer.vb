<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConsultaEstoque
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConsultaEstoque))
        Me.painelCabecalho = New System.Windows.Forms.Panel()
        Me.cbProdMin = New C1.Win.C1List.C1Combo()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.c1Button1 = New C1.Win.C1Input.C1Button()
        Me.cbTipoProduto = New C1.Win.C1List.C1Combo()
        Me.LblTipoProduto = New System.Windows.Forms.Label()
        Me.TxtCodigoProduto = New C1.Win.C1Input.C1TextBox()
        Me.cbEstoqueNegativo = New C1.Win.C1List.C1Combo()
        Me.LblEstoqueNegativo = New System.Windows.Forms.Label()
        Me.cbEstoque = New C1.Win.C1List.C1Combo()
        Me.LblEstoque = New System.Windows.Forms.Label()
        Me.LblPartedoNome = New System.Windows.Forms.Label()
        Me.TxtParteNome = New C1.Win.C1Input.C1TextBox()
        Me.BtConsultar = New C1.Win.C1Input.C1Button()
        Me.cbProduto = New C1.Win.C1List.C1Combo()
        Me.LblProduto = New System.Windows.Forms.Label()
        Me.cbFamilia = New C1.Win.C1List.C1Combo()
        Me.LblFamilia = New System.Windows.Forms.Label()
        Me.cbGrupoProduto = New C1.Win.C1List.C1Combo()
        Me.LblGrupo = New System.Windows.Forms.Label()
        Me.cbFilial = New C1.Win.C1List.C1Combo()
        Me.LblFilial = New System.Windows.Forms.Label()
        Me.painelEstoque = New System.Windows.Forms.Panel()
        Me.painelRodape = New System.Windows.Forms.Panel()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblProdutoConsultar = New C1.Win.C1InputPanel.InputLabel()
        Me.DialogoBox = New System.Windows.Forms.SaveFileDialog()
        Me.cbFornecedor = New C1.Win.C1List.C1Combo()
        Me.painelCabecalho.SuspendLayout()
        CType(Me.cbProdMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTipoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCodigoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEstoqueNegativo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtParteNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbFamilia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbGrupoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbFilial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.painelRodape.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbFornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelCabecalho
        '
        Me.painelCabecalho.BackColor = System.Drawing.Color.White
        Me.painelCabecalho.Controls.Add(Me.cbFornecedor)
        Me.painelCabecalho.Controls.Add(Me.cbProdMin)
        Me.painelCabecalho.Controls.Add(Me.label2)
        Me.painelCabecalho.Controls.Add(Me.label1)
        Me.painelCabecalho.Controls.Add(Me.c1Button1)
        Me.painelCabecalho.Controls.Add(Me.cbTipoProduto)
        Me.painelCabecalho.Controls.Add(Me.LblTipoProduto)
        Me.painelCabecalho.Controls.Add(Me.TxtCodigoProduto)
        Me.painelCabecalho.Controls.Add(Me.cbEstoqueNegativo)
        Me.painelCabecalho.Controls.Add(Me.LblEstoqueNegativo)
        Me.painelCabecalho.Controls.Add(Me.cbEstoque)
        Me.painelCabecalho.Controls.Add(Me.LblEstoque)
        Me.painelCabecalho.Controls.Add(Me.LblPartedoNome)
        Me.painelCabecalho.Controls.Add(Me.TxtParteNome)
        Me.painelCabecalho.Controls.Add(Me.BtConsultar)
        Me.painelCabecalho.Controls.Add(Me.cbProduto)
        Me.painelCabecalho.Controls.Add(Me.LblProduto)
        Me.painelCabecalho.Controls.Add(Me.cbFamilia)
        Me.painelCabecalho.Controls.Add(Me.LblFamilia)
        Me.painelCabecalho.Controls.Add(Me.cbGrupoProduto)
        Me.painelCabecalho.Controls.Add(Me.LblGrupo)
        Me.painelCabecalho.Controls.Add(Me.cbFilial)
        Me.painelCabecalho.Controls.Add(Me.LblFilial)
        Me.painelCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.painelCabecalho.Name = "painelCabecalho"
        Me.painelCabecalho.Size = New System.Drawing.Size(955, 124)
        Me.painelCabecalho.TabIndex = 0
        '
        'cbProdMin
        '
        Me.cbProdMin.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cbProdMin.AutoCompletion = True
        Me.cbProdMin.AutoDropDown = True
        Me.cbProdMin.AutoSelect = True
        Me.cbProdMin.AutoSize = False
        Me.cbProdMin.Caption = ""
        Me.cbProdMin.CaptionHeight = 14
        Me.cbProdMin.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbProdMin.ColumnCaptionHeight = 14
        Me.cbProdMin.ColumnFooterHeight = 14
        Me.cbProdMin.ContentHeight = 12
        Me.cbProdMin.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cbProdMin.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cbProdMin.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProdMin.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cbProdMin.EditorHeight = 12
        Me.cbProdMin.Images.Add(CType(resources.GetObject("cbProdMin.Images"), System.Drawing.Image))
        Me.cbProdMin.ItemHeight = 15
        Me.cbProdMin.Location = New System.Drawing.Point(742, 99)
        Me.cbProdMin.MatchEntryTimeout = CType(2000, Long)
        Me.cbProdMin.MaxDropDownItems = CType(5, Short)
        Me.cbProdMin.MaxLength = 32767
        Me.cbProdMin.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cbProdMin.Name = "cbProdMin"
        Me.cbProdMin.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cbProdMin.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cbProdMin.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cbProdMin.Size = New System.Drawing.Size(95, 18)
        Me.cbProdMin.TabIndex = 174
        Me.cbProdMin.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.cbProdMin.PropBag = resources.GetString("cbProdMin.PropBag")
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(488, 102)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(247, 13)
        Me.label2.TabIndex = 175
        Me.label2.Text = "Somente produtos com estoque abaixo do minimo?"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(79, 100)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(61, 13)
        Me.label1.TabIndex = 173
        Me.label1.Text = "Fornecedor"
        '
        'c1Button1
        '
        Me.c1Button1.Image = Global.Belvebex.My.Resources.Resources.office2007__12_
        Me.c1Button1.Location = New System.Drawing.Point(843, 58)
        Me.c1Button1.Name = "c1Button1"
        Me.c1Button1.Size = New System.Drawing.Size(98, 37)
        Me.c1Button1.TabIndex = 171
        Me.c1Button1.UseVisualStyleBackColor = True
        Me.c1Button1.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        AddHandler Me.c1Button1.Click, New System.EventHandler(AddressOf Me.c1Button1_Click)
        '
        'cbTipoProduto
        '
        Me.cbTipoProduto.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cbTipoProduto.AutoCompletion = True
        Me.cbTipoProduto.AutoDropDown = True
        Me.cbTipoProduto.AutoSelect = True
        Me.cbTipoProduto.AutoSize = False
        Me.cbTipoProduto.Caption = ""
        Me.cbTipoProduto.CaptionHeight = 14
        Me.cbTipoProduto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbTipoProduto.ColumnCaptionHeight = 14
        Me.cbTipoProduto.ColumnFooterHeight = 14
        Me.cbTipoProduto.ContentHeight = 12
        Me.cbTipoProduto.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cbTipoProduto.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cbTipoProduto.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoProduto.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cbTipoProduto.EditorHeight = 12
        Me.cbTipoProduto.Images.Add(CType(resources.GetObject("cbTipoProduto.Images"), System.Drawing.Image))
        Me.cbTipoProduto.ItemHeight = 15
        Me.cbTipoProduto.Location = New System.Drawing.Point(555, 78)
        Me.cbTipoProduto.MatchEntryTimeout = CType(2000, Long)
        Me.cbTipoProduto.MaxDropDownItems = CType(5, Short)
        Me.cbTipoProduto.MaxLength = 32767
        Me.cbTipoProduto.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cbTipoProduto.Name = "cbTipoProduto"
        Me.cbTipoProduto.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cbTipoProduto.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cbTipoProduto.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cbTipoProduto.Size = New System.Drawing.Size(282, 18)
        Me.cbTipoProduto.TabIndex = 169
        Me.cbTipoProduto.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.cbTipoProduto.PropBag = resources.GetString("cbTipoProduto.PropBag")
        '
        'LblTipoProduto
        '
        Me.LblTipoProduto.AutoSize = True
        Me.LblTipoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoProduto.Location = New System.Drawing.Point(471, 80)
        Me.LblTipoProduto.Name = "LblTipoProduto"
        Me.LblTipoProduto.Size = New System.Drawing.Size(82, 13)
        Me.LblTipoProduto.TabIndex = 170
        Me.LblTipoProduto.Text = "Tipo de produto"
        '
        'TxtCodigoProduto
        '
        Me.TxtCodigoProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCodigoProduto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigoProduto.Location = New System.Drawing.Point(469, 15)
        Me.TxtCodigoProduto.MaxLength = 10
        Me.TxtCodigoProduto.Name = "TxtCodigoProduto"
        Me.TxtCodigoProduto.Size = New System.Drawing.Size(84, 18)
        Me.TxtCodigoProduto.TabIndex = 0
        Me.TxtCodigoProduto.Tag = Nothing
        Me.TxtCodigoProduto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCodigoProduto.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.TxtCodigoProduto.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        AddHandler Me.TxtCodigoProduto.Validating, New System.ComponentModel.CancelEventHandler(AddressOf Me.TxtCodigoProduto_Validating)
        '
        'cbEstoqueNegativo
        '
        Me.cbEstoqueNegativo.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cbEstoqueNegativo.AutoCompletion = True
        Me.cbEstoqueNegativo.AutoDropDown = True
        Me.cbEstoqueNegativo.AutoSelect = True
        Me.cbEstoqueNegativo.AutoSize = False
        Me.cbEstoqueNegativo.Caption = ""
        Me.cbEstoqueNegativo.CaptionHeight = 14
        Me.cbEstoqueNegativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbEstoqueNegativo.ColumnCaptionHeight = 14
        Me.cbEstoqueNegativo.ColumnFooterHeight = 14
        Me.cbEstoqueNegativo.ContentHeight = 12
        Me.cbEstoqueNegativo.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cbEstoqueNegativo.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cbEstoqueNegativo.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEstoqueNegativo.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cbEstoqueNegativo.EditorHeight = 12
        Me.cbEstoqueNegativo.Images.Add(CType(resources.GetObject("cbEstoqueNegativo.Images"), System.Drawing.Image))
        Me.cbEstoqueNegativo.ItemHeight = 15
        Me.cbEstoqueNegativo.Location = New System.Drawing.Point(143, 77)
        Me.cbEstoqueNegativo.MatchEntryTimeout = CType(2000, Long)
        Me.cbEstoqueNegativo.MaxDropDownItems = CType(5, Short)
        Me.cbEstoqueNegativo.MaxLength = 32767
        Me.cbEstoqueNegativo.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cbEstoqueNegativo.Name = "cbEstoqueNegativo"
        Me.cbEstoqueNegativo.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cbEstoqueNegativo.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cbEstoqueNegativo.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cbEstoqueNegativo.Size = New System.Drawing.Size(95, 18)
        Me.cbEstoqueNegativo.TabIndex = 8
        Me.cbEstoqueNegativo.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.cbEstoqueNegativo.PropBag = resources.GetString("cbEstoqueNegativo.PropBag")
        '
        'LblEstoqueNegativo
        '
        Me.LblEstoqueNegativo.AutoSize = True
        Me.LblEstoqueNegativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstoqueNegativo.Location = New System.Drawing.Point(1, 80)
        Me.LblEstoqueNegativo.Name = "LblEstoqueNegativo"
        Me.LblEstoqueNegativo.Size = New System.Drawing.Size(142, 13)
        Me.LblEstoqueNegativo.TabIndex = 168
        Me.LblEstoqueNegativo.Text = "Lista produtos sem estoque?"
        '
        'cbEstoque
        '
        Me.cbEstoque.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cbEstoque.AutoCompletion = True
        Me.cbEstoque.AutoDropDown = True
        Me.cbEstoque.AutoSelect = True
        Me.cbEstoque.AutoSize = False
        Me.cbEstoque.Caption = ""
        Me.cbEstoque.CaptionHeight = 14
        Me.cbEstoque.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbEstoque.ColumnCaptionHeight = 14
        Me.cbEstoque.ColumnFooterHeight = 14
        Me.cbEstoque.ContentHeight = 12
        Me.cbEstoque.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cbEstoque.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cbEstoque.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEstoque.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cbEstoque.EditorHeight = 12
        Me.cbEstoque.Images.Add(CType(resources.GetObject("cbEstoque.Images"), System.Drawing.Image))
        Me.cbEstoque.ItemHeight = 15
        Me.cbEstoque.Location = New System.Drawing.Point(555, 58)
        Me.cbEstoque.MatchEntryTimeout = CType(2000, Long)
        Me.cbEstoque.MaxDropDownItems = CType(5, Short)
        Me.cbEstoque.MaxLength = 32767
        Me.cbEstoque.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cbEstoque.Name = "cbEstoque"
        Me.cbEstoque.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cbEstoque.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cbEstoque.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cbEstoque.Size = New System.Drawing.Size(282, 18)
        Me.cbEstoque.TabIndex = 4
        Me.cbEstoque.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.cbEstoque.PropBag = resources.GetString("cbEstoque.PropBag")
        '
        'LblEstoque
        '
        Me.LblEstoque.AutoSize = True
        Me.LblEstoque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstoque.Location = New System.Drawing.Point(506, 60)
        Me.LblEstoque.Name = "LblEstoque"
        Me.LblEstoque.Size = New System.Drawing.Size(46, 13)
        Me.LblEstoque.TabIndex = 166
        Me.LblEstoque.Text = "Estoque"
        '
        'LblPartedoNome
        '
        Me.LblPartedoNome.AutoSize = True
        Me.LblPartedoNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPartedoNome.Location = New System.Drawing.Point(422, 39)
        Me.LblPartedoNome.Name = "LblPartedoNome"
        Me.LblPartedoNome.Size = New System.Drawing.Size(130, 13)
        Me.LblPartedoNome.TabIndex = 165
        Me.LblPartedoNome.Text = "Parte do nome do produto"
        '
        'TxtParteNome
        '
        Me.TxtParteNome.BackColor = System.Drawing.Color.White
        Me.TxtParteNome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtParteNome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtParteNome.Location = New System.Drawing.Point(555, 37)
        Me.TxtParteNome.MaxLength = 50
        Me.TxtParteNome.Name = "TxtParteNome"
        Me.TxtParteNome.Size = New System.Drawing.Size(282, 18)
        Me.TxtParteNome.TabIndex = 2
        Me.TxtParteNome.Tag = Nothing
        Me.TxtParteNome.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Silver
        '
        'BtConsultar
        '
        Me.BtConsultar.Location = New System.Drawing.Point(843, 14)
        Me.BtConsultar.Name = "BtConsultar"
        Me.BtConsultar.Size = New System.Drawing.Size(98, 40)
        Me.BtConsultar.TabIndex = 3
        Me.BtConsultar.Text = "Consultar"
        Me.BtConsultar.UseVisualStyleBackColor = True
        Me.BtConsultar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        AddHandler Me.BtConsultar.Click, New System.EventHandler(AddressOf Me.BtConsultar_Click)
        '
        'cbProduto
        '
        Me.cbProduto.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cbProduto.AutoCompletion = True
        Me.cbProduto.AutoDropDown = True
        Me.cbProduto.AutoSelect = True
        Me.cbProduto.AutoSize = False
        Me.cbProduto.Caption = ""
        Me.cbProduto.CaptionHeight = 14
        Me.cbProduto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbProduto.ColumnCaptionHeight = 14
        Me.cbProduto.ColumnFooterHeight = 14
        Me.cbProduto.ContentHeight = 12
        Me.cbProduto.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cbProduto.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cbProduto.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProduto.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cbProduto.EditorHeight = 12
        Me.cbProduto.Images.Add(CType(resources.GetObject("cbProduto.Images"), System.Drawing.Image))
        Me.cbProduto.ItemHeight = 15
        Me.cbProduto.Location = New System.Drawing.Point(555, 15)
        Me.cbProduto.MatchEntryTimeout = CType(2000, Long)
        Me.cbProduto.MaxDropDownItems = CType(5, Short)
        Me.cbProduto.MaxLength = 32767
        Me.cbProduto.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cbProduto.Name = "cbProduto"
        Me.cbProduto.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cbProduto.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cbProduto.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cbProduto.Size = New System.Drawing.Size(282, 18)
        Me.cbProduto.TabIndex = 1
        Me.cbProduto.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.cbProduto.PropBag = resources.GetString("cbProduto.PropBag")
        '
        'LblProduto
        '
        Me.LblProduto.AutoSize = True
        Me.LblProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProduto.Location = New System.Drawing.Point(423, 17)
        Me.LblProduto.Name = "LblProduto"
        Me.LblProduto.Size = New System.Drawing.Size(44, 13)
        Me.LblProduto.TabIndex = 161
        Me.LblProduto.Text = "Produto"
        '
        'cbFamilia
        '
        Me.cbFamilia.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cbFamilia.AutoCompletion = True
        Me.cbFamilia.AutoDropDown = True
        Me.cbFamilia.AutoSelect = True
        Me.cbFamilia.AutoSize = False
        Me.cbFamilia.Caption = ""
        Me.cbFamilia.CaptionHeight = 14
        Me.cbFamilia.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbFamilia.ColumnCaptionHeight = 14
        Me.cbFamilia.ColumnFooterHeight = 14
        Me.cbFamilia.ContentHeight = 12
        Me.cbFamilia.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cbFamilia.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cbFamilia.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFamilia.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cbFamilia.EditorHeight = 12
        Me.cbFamilia.Images.Add(CType(resources.GetObject("cbFamilia.Images"), System.Drawing.Image))
        Me.cbFamilia.ItemHeight = 15
        Me.cbFamilia.Location = New System.Drawing.Point(143, 56)
        Me.cbFamilia.MatchEntryTimeout = CType(2000, Long)
        Me.cbFamilia.MaxDropDownItems = CType(5, Short)
        Me.cbFamilia.MaxLength = 32767
        Me.cbFamilia.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cbFamilia.Name = "cbFamilia"
        Me.cbFamilia.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cbFamilia.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cbFamilia.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cbFamilia.Size = New System.Drawing.Size(277, 18)
        Me.cbFamilia.TabIndex = 7
        Me.cbFamilia.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.cbFamilia.PropBag = resources.GetString("cbFamilia.PropBag")
        '
        'LblFamilia
        '
        Me.LblFamilia.AutoSize = True
        Me.LblFamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFamilia.Location = New System.Drawing.Point(99, 58)
        Me.LblFamilia.Name = "LblFamilia"
        Me.LblFamilia.Size = New System.Drawing.Size(41, 13)
        Me.LblFamilia.TabIndex = 159
        Me.LblFamilia.Text = "Família"
        '
        'cbGrupoProduto
        '
        Me.cbGrupoProduto.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cbGrupoProduto.AutoCompletion = True
        Me.cbGrupoProduto.AutoDropDown = True
        Me.cbGrupoProduto.AutoSelect = True
        Me.cbGrupoProduto.AutoSize = False
        Me.cbGrupoProduto.Caption = ""
        Me.cbGrupoProduto.CaptionHeight = 14
        Me.cbGrupoProduto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbGrupoProduto.ColumnCaptionHeight = 14
        Me.cbGrupoProduto.ColumnFooterHeight = 14
        Me.cbGrupoProduto.ContentHeight = 12
        Me.cbGrupoProduto.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cbGrupoProduto.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cbGrupoProduto.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGrupoProduto.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cbGrupoProduto.EditorHeight = 12
        Me.cbGrupoProduto.Images.Add(CType(resources.GetObject("cbGrupoProduto.Images"), System.Drawing.Image))
        Me.cbGrupoProduto.ItemHeight = 15
        Me.cbGrupoProduto.Location = New System.Drawing.Point(143, 35)
        Me.cbGrupoProduto.MatchEntryTimeout = CType(2000, Long)
        Me.cbGrupoProduto.MaxDropDownItems = CType(5, Short)
        Me.cbGrupoProduto.MaxLength = 32767
        Me.cbGrupoProduto.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cbGrupoProduto.Name = "cbGrupoProduto"
        Me.cbGrupoProduto.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cbGrupoProduto.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cbGrupoProduto.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cbGrupoProduto.Size = New System.Drawing.Size(277, 18)
        Me.cbGrupoProduto.TabIndex = 6
        Me.cbGrupoProduto.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.cbGrupoProduto.PropBag = resources.GetString("cbGrupoProduto.PropBag")
        '
        'LblGrupo
        '
        Me.LblGrupo.AutoSize = True
        Me.LblGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGrupo.Location = New System.Drawing.Point(53, 37)
        Me.LblGrupo.Name = "LblGrupo"
        Me.LblGrupo.Size = New System.Drawing.Size(88, 13)
        Me.LblGrupo.TabIndex = 157
        Me.LblGrupo.Text = "Grupo/sub-grupo"
        '
        'cbFilial
        '
        Me.cbFilial.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cbFilial.AutoCompletion = True
        Me.cbFilial.AutoDropDown = True
        Me.cbFilial.AutoSelect = True
        Me.cbFilial.AutoSize = False
        Me.cbFilial.Caption = ""
        Me.cbFilial.CaptionHeight = 14
        Me.cbFilial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbFilial.ColumnCaptionHeight = 14
        Me.cbFilial.ColumnFooterHeight = 14
        Me.cbFilial.ContentHeight = 12
        Me.cbFilial.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cbFilial.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cbFilial.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFilial.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cbFilial.EditorHeight = 12
        Me.cbFilial.Images.Add(CType(resources.GetObject("cbFilial.Images"), System.Drawing.Image))
        Me.cbFilial.ItemHeight = 15
        Me.cbFilial.Location = New System.Drawing.Point(143, 14)
        Me.cbFilial.MatchEntryTimeout = CType(2000, Long)
        Me.cbFilial.MaxDropDownItems = CType(5, Short)
        Me.cbFilial.MaxLength = 32767
        Me.cbFilial.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cbFilial.Name = "cbFilial"
        Me.cbFilial.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cbFilial.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cbFilial.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cbFilial.Size = New System.Drawing.Size(277, 18)
        Me.cbFilial.TabIndex = 5
        Me.cbFilial.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.cbFilial.PropBag = resources.GetString("cbFilial.PropBag")
        '
        'LblFilial
        '
        Me.LblFilial.AutoSize = True
        Me.LblFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFilial.Location = New System.Drawing.Point(93, 17)
        Me.LblFilial.Name = "LblFilial"
        Me.LblFilial.Size = New System.Drawing.Size(48, 13)
        Me.LblFilial.TabIndex = 155
        Me.LblFilial.Text = "Filial/loja"
        '
        'painelEstoque
        '
        Me.painelEstoque.BackColor = System.Drawing.Color.White
        Me.painelEstoque.Dock = System.Windows.Forms.DockStyle.Fill
        Me.painelEstoque.Location = New System.Drawing.Point(0, 124)
        Me.painelEstoque.Name = "painelEstoque"
        Me.painelEstoque.Size = New System.Drawing.Size(955, 478)
        Me.painelEstoque.TabIndex = 1
        '
        'painelRodape
        '
        Me.painelRodape.BackColor = System.Drawing.Color.White
        Me.painelRodape.Controls.Add(Me.pictureBox1)
        Me.painelRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.painelRodape.Location = New System.Drawing.Point(0, 602)
        Me.painelRodape.Name = "painelRodape"
        Me.painelRodape.Size = New System.Drawing.Size(955, 37)
        Me.painelRodape.TabIndex = 2
        '
        'pictureBox1
        '
        Me.pictureBox1.Image = Global.Belvebex.My.Resources.Resources.Carrinho
        Me.pictureBox1.Location = New System.Drawing.Point(900, 3)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(41, 31)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 0
        Me.pictureBox1.TabStop = False
        '
        'LblProdutoConsultar
        '
        Me.LblProdutoConsultar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProdutoConsultar.Name = "LblProdutoConsultar"
        Me.LblProdutoConsultar.Text = "Código do produto a consultar:"
        Me.LblProdutoConsultar.Width = 181
        '
        'cbFornecedor
        '
        Me.cbFornecedor.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cbFornecedor.AutoCompletion = True
        Me.cbFornecedor.AutoDropDown = True
        Me.cbFornecedor.AutoSelect = True
        Me.cbFornecedor.AutoSize = False
        Me.cbFornecedor.Caption = ""
        Me.cbFornecedor.CaptionHeight = 14
        Me.cbFornecedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbFornecedor.ColumnCaptionHeight = 14
        Me.cbFornecedor.ColumnFooterHeight = 14
        Me.cbFornecedor.ContentHeight = 12
        Me.cbFornecedor.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cbFornecedor.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cbFornecedor.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFornecedor.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cbFornecedor.EditorHeight = 12
        Me.cbFornecedor.Images.Add(CType(resources.GetObject("cbFornecedor.Images"), System.Drawing.Image))
        Me.cbFornecedor.ItemHeight = 15
        Me.cbFornecedor.Location = New System.Drawing.Point(143, 98)
        Me.cbFornecedor.MatchEntryTimeout = CType(2000, Long)
        Me.cbFornecedor.MaxDropDownItems = CType(5, Short)
        Me.cbFornecedor.MaxLength = 32767
        Me.cbFornecedor.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cbFornecedor.Name = "cbFornecedor"
        Me.cbFornecedor.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cbFornecedor.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cbFornecedor.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cbFornecedor.Size = New System.Drawing.Size(277, 18)
        Me.cbFornecedor.TabIndex = 176
        Me.cbFornecedor.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.cbFornecedor.PropBag = resources.GetString("cbFornecedor.PropBag")
        '
        'FormConsultaEstoque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 639)
        Me.Controls.Add(Me.painelEstoque)
        Me.Controls.Add(Me.painelRodape)
        Me.Controls.Add(Me.painelCabecalho)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FormConsultaEstoque"
        Me.Text = "Consulta de estoque"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.FormConsultaEstoque_Load)
        AddHandler Me.KeyDown, New System.Windows.Forms.KeyEventHandler(AddressOf Me.FormConsultaEstoque_KeyDown)
        Me.painelCabecalho.ResumeLayout(False)
        Me.painelCabecalho.PerformLayout()
        CType(Me.cbProdMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTipoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCodigoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEstoqueNegativo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtParteNome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbFamilia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbGrupoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbFilial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.painelRodape.ResumeLayout(False)
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private painelCabecalho As System.Windows.Forms.Panel
    Private painelEstoque As System.Windows.Forms.Panel
    Private painelRodape As System.Windows.Forms.Panel
    Private cbProduto As C1.Win.C1List.C1Combo
    Private LblProduto As System.Windows.Forms.Label
    Private cbFamilia As C1.Win.C1List.C1Combo
    Private LblFamilia As System.Windows.Forms.Label
    Private cbGrupoProduto As C1.Win.C1List.C1Combo
    Private LblGrupo As System.Windows.Forms.Label
    Private cbFilial As C1.Win.C1List.C1Combo
    Private LblFilial As System.Windows.Forms.Label
    Private BtConsultar As C1.Win.C1Input.C1Button
    Private pictureBox1 As System.Windows.Forms.PictureBox
    Private LblPartedoNome As System.Windows.Forms.Label
    Private TxtParteNome As C1.Win.C1Input.C1TextBox
    Private LblProdutoConsultar As C1.Win.C1InputPanel.InputLabel
    Private cbEstoque As C1.Win.C1List.C1Combo
    Private LblEstoque As System.Windows.Forms.Label
    Private cbEstoqueNegativo As C1.Win.C1List.C1Combo
    Private LblEstoqueNegativo As System.Windows.Forms.Label
    Private TxtCodigoProduto As C1.Win.C1Input.C1TextBox
    Private cbTipoProduto As C1.Win.C1List.C1Combo
    Private LblTipoProduto As System.Windows.Forms.Label
    Private c1Button1 As C1.Win.C1Input.C1Button
    Private DialogoBox As System.Windows.Forms.SaveFileDialog
    Private label1 As System.Windows.Forms.Label
    Private cbProdMin As C1.Win.C1List.C1Combo
    Private label2 As System.Windows.Forms.Label
    Private cbFornecedor As C1.Win.C1List.C1Combo
End Class
