Imports System.Data.OracleClient

''' <summary>
''' The ERP's main form: after the connect step (BelvebexConecta) its menu opens the screens. The
''' screens read the program being opened (DescricaoPrograma, PathPrograma), fill their combos through
''' PreencherCbo/PreencherC1Combo and give the reports StringConexao.
''' </summary>
Public Class Belvebex
    Inherits Form

    Private Shared defaultInstance As Belvebex
    Private WithEvents MenuPrincipal As MenuStrip

    ''' <summary>user/password@service of the connected session, as the Oracle tools take it.</summary>
    Public Shared StringConexao As String = ""
    Public Shared DescricaoPrograma As String = ""
    Public Shared PathPrograma As String = ""

    Public Shared ReadOnly Property [Default]() As Belvebex
        Get
            If defaultInstance Is Nothing OrElse defaultInstance.IsDisposed Then
                defaultInstance = New Belvebex()
            End If
            Return defaultInstance
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    <STAThread()>
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        ' As Windows Forms does by default: an error a screen lets through is shown and the ERP goes on
        ' (Mono would end the program).
        AddHandler Application.ThreadException, Sub(sender, e) MessageBox.Show(e.Exception.Message, "Belvebex", MessageBoxButtons.OK, MessageBoxIcon.Error)
        If BelvebexConecta.Default.ShowDialog() = DialogResult.OK Then
            Application.Run(Belvebex.Default)
        End If
    End Sub

    Private Sub InitializeComponent()
        Me.MenuPrincipal = New MenuStrip()
        Me.MenuPrincipal.Name = "MenuPrincipal"
        Dim cadastros As New ToolStripMenuItem("Cadastros")
        cadastros.DropDownItems.Add(Programa("Ruas, Bairros, Cidades, Regiões, UF e paises", Function() New Form0031()))
        cadastros.DropDownItems.Add(Programa("Cadastro de tabelas básicas do financeiro", Function() New Form0273()))
        cadastros.DropDownItems.Add(Programa("Tabelas do PCP", Function() FormTabelasPCP.Default))
        cadastros.DropDownItems.Add(Programa("Tabelas do Produto", Function() New FormTabelasProduto()))
        Dim consultas As New ToolStripMenuItem("Consultas")
        consultas.DropDownItems.Add(Programa("Consulta de Estoque", Function() FormConsultaEstoque.Default))
        consultas.DropDownItems.Add(Programa("Contas a receber", Function() FormRelContasReceber.Default))
        Dim comercial As New ToolStripMenuItem("Comercial")
        comercial.DropDownItems.Add(Programa("Cálculo Planos e Comissões - Multinivel", Function() New FormMultiCalculo()))
        Me.MenuPrincipal.Items.AddRange(New ToolStripItem() {cadastros, consultas, comercial})
        Me.MainMenuStrip = Me.MenuPrincipal
        Me.Controls.Add(Me.MenuPrincipal)
        Me.ClientSize = New Size(800, 500)
        Me.IsMdiContainer = True
        Me.Name = "Belvebex"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Belvebex ERP"
    End Sub

    ''' <summary>A menu entry that opens its screen inside the main form, with its title as DescricaoPrograma.</summary>
    Private Function Programa(ByVal titulo As String, ByVal tela As Func(Of Form)) As ToolStripMenuItem
        Dim item As New ToolStripMenuItem(titulo)
        AddHandler item.Click, Sub()
                                   DescricaoPrograma = titulo
                                   Dim f As Form = tela()
                                   f.MdiParent = Me
                                   f.Show()
                                   f.Activate()
                               End Sub
        Return item
    End Function

    Private Sub Belvebex_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.Text = "Belvebex ERP - " & BelvebexConecta.Sessao & " - " & BelvebexConecta.DescricaoEmpresa & ". Versão " & ProductVersion
        PathPrograma = Application.StartupPath
    End Sub

    ''' <summary>Fills a combo with the value and display columns of sql on the connected session.</summary>
    Public Shared Sub PreencherCbo(ByVal combo As ComboBox, ByVal valueMember As String, ByVal displayMember As String, ByVal sql As String)
        combo.DisplayMember = displayMember
        combo.ValueMember = valueMember
        combo.DataSource = Consulta(sql)
    End Sub

    ''' <summary>Fills a ComponentOne combo with the value and display columns of sql on the connected session, none selected.</summary>
    Public Shared Sub PreencherC1Combo(ByVal combo As C1.Win.C1List.C1Combo, ByVal valueMember As String, ByVal displayMember As String, ByVal sql As String)
        PreencherCbo(combo, valueMember, displayMember, sql)
    End Sub

    ''' <summary>Rows of sql on the connected session; whole numbers as Int32, so a value such as -1 selects its row.</summary>
    Friend Shared Function Consulta(ByVal sql As String) As DataTable
        Dim classe As New Global.ClasseBelvebex.ClasseBelvebex()
        classe.Sessao = BelvebexConecta.Sessao
        Dim lida As New DataTable()
        Using cn As OracleConnection = classe.ConexaoBanco()
            Dim adapter As New OracleDataAdapter(New OracleCommand(sql, cn))
            adapter.Fill(lida)
        End Using
        Dim tabela As DataTable = lida.Clone()
        For Each coluna As DataColumn In tabela.Columns
            If coluna.DataType Is GetType(Decimal) AndAlso lida.AsEnumerable().All(Function(r) IsDBNull(r(coluna.Ordinal)) OrElse Decimal.Truncate(r(coluna.Ordinal)) = r(coluna.Ordinal)) Then
                coluna.DataType = GetType(Int32)
            End If
        Next
        For Each linha As DataRow In lida.Rows
            tabela.ImportRow(linha)
        Next
        Return tabela
    End Function
End Class
