Imports System.Data.OracleClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The ERP as its user starts it: the connect step with the seeded session, then the screens from
''' the main form's menu.
''' </summary>
Public Class TelasTests
    Implements IDisposable

    Private ReadOnly Dialogos As New Dialogos()

    Public Sub Dispose() Implements IDisposable.Dispose
        Dialogos.Dispose()
    End Sub

    ''' <summary>Connects as the user does: session, company, user and password, then Conectar.</summary>
    Private Shared Function Conecta(ByVal usuario As String, ByVal senha As String) As DialogResult
        Dim tela As New Global.Belvebex.BelvebexConecta()
        tela.Show()
        Dialogos.Campo(Of ComboBox)(tela, "cbSessao").SelectedValue = "BELVEBEX"
        Dialogos.Campo(Of TextBox)(tela, "txtUsuario").Text = usuario
        Dialogos.Campo(Of TextBox)(tela, "txtSenha").Text = senha
        Dialogos.Campo(Of Button)(tela, "btConectar").PerformClick()
        Dim resultado As DialogResult = tela.DialogResult
        tela.Dispose()
        Return resultado
    End Function

    ''' <summary>Opens a screen from the main form's menu and returns it.</summary>
    Private Shared Function Abre(ByVal titulo As String) As Form
        Assert.Equal(DialogResult.OK, Conecta("suporte", "suporte"))
        Dim principal As Form = Global.Belvebex.Belvebex.Default
        principal.Show()
        Dim item As ToolStripMenuItem = principal.MainMenuStrip.Items.Cast(Of ToolStripMenuItem)().SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripMenuItem)()).Single(Function(i) i.Text = titulo)
        item.PerformClick()
        Return principal.ActiveMdiChild
    End Function

    <Fact>
    Public Sub Conexao_com_usuario_valido_guarda_a_sessao_e_a_empresa()
        Assert.Equal(DialogResult.OK, Conecta("SUPORTE", "suporte"))
        Assert.Equal("BELVEBEX", Global.Belvebex.BelvebexConecta.Sessao)
        Assert.Equal(1, Global.Belvebex.BelvebexConecta.Default.CodigoEmpresa)
        Assert.Equal(1, Global.Belvebex.BelvebexConecta.CodigoFilial)
        Assert.Equal(1, Global.Belvebex.BelvebexConecta.CodigoUsuario)
        Assert.Equal("belvebex/belvebex@BELVEBEX", Global.Belvebex.Belvebex.StringConexao)
    End Sub

    <Fact>
    Public Sub Usuario_ou_senha_errados_sao_recusados()
        Assert.NotEqual(DialogResult.OK, Conecta("suporte", "errada"))
        Assert.Equal({"Usuário ou senha inválidos."}, Dialogos.Mensagens)
    End Sub

    <Theory>
    <InlineData("Ruas, Bairros, Cidades, Regiões, UF e paises", "Form0031")>
    <InlineData("Cadastro de tabelas básicas do financeiro", "Form0273")>
    <InlineData("Tabelas do PCP", "FormTabelasPCP")>
    <InlineData("Tabelas do Produto", "FormTabelasProduto")>
    <InlineData("Consulta de Estoque", "FormConsultaEstoque")>
    <InlineData("Cálculo Planos e Comissões - Multinivel", "FormMultiCalculo")>
    Public Sub Menu_abre_a_tela(ByVal titulo As String, ByVal tela As String)
        Dim f As Form = Abre(titulo)
        Try
            Assert.Equal(tela, f.GetType().Name)
            Assert.Empty(Dialogos.Mensagens)
        Finally
            f.Close()
        End Try
    End Sub
End Class
