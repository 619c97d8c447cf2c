Imports System.Data.OracleClient
Imports System.Reflection
Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The synchroniser as the program runs it: its main form is the default instance the modules
''' read, loaded in a working folder holding C:\Belvebex\pedidoweb.cfg, over the ERP (BELVEBEX) and
''' the web shop (taltavex1 on 127.0.0.1).
''' </summary>
Public Class PedidoWebTests
    Implements IDisposable

    ''' <summary>
    ''' Bin is the folder of the test assembly: the seed scripts erp.sql and web.sql are read from
    ''' it, and Dispose makes it the current directory again.
    ''' </summary>
    Private Shared ReadOnly Bin As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Pasta is Shared, so the whole run uses one temporary folder whose name the GUID makes
    ''' unique; each test instance creates it, which does nothing if it already exists, and makes it
    ''' current.
    ''' </summary>
    Private Shared ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), "pedidoweb-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Each test instance gets its own Dialogos, whose timer starts in its constructor, so
    ''' Mensagens only gathers the dialogs shown while that one test runs.
    ''' </summary>
    Private ReadOnly Dialogos As New Dialogos()

    Public Sub New()
        Directory.CreateDirectory(Pasta)
        Directory.SetCurrentDirectory(Pasta)
        ' The configuration file is written before every test because
        ' Sem_arquivo_de_configuracao_avisa deletes it and Gravar_escreve_os_dois_enderecos
        ' overwrites it; the ERP data source goes on the first line and the web host on the
        ' second.
        File.WriteAllText("C:\Belvebex\pedidoweb.cfg", "BELVEBEX" & vbLf & "127.0.0.1" & vbLf)
        ' The two scripts run before every test, each as a single command text, so every test
        ' starts from the rows they leave; tests run one at a time because they share these
        ' databases, the configuration file and the current directory.
        Erp(File.ReadAllText(Path.Combine(Bin, "erp.sql")))
        Web(File.ReadAllText(Path.Combine(Bin, "web.sql")))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is stopped first, so no tick answers a dialog after the test is over.
        Dialogos.Dispose()
        Directory.SetCurrentDirectory(Bin)
    End Sub

    ''' <summary>The program's main form, the default instance, shown once as the application does.</summary>
    Private Shared Function Principal() As Form
        ' My.MyProject is not public, so its Forms collection is reached through reflection;
        ' reading its Atualiza property creates the default instance on first access and returns
        ' that same form afterwards, so every test that calls Principal shares one form.
        Dim meuProjeto As Type = GetType(Global.pedidoweb.Atualiza).Assembly.GetType("pedidoweb.My.MyProject")
        Dim forms As Object = meuProjeto.GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
        Dim f As Form = forms.GetType().GetProperty("Atualiza").GetValue(forms)
        ' Only the first call shows the form, and that is when its Load runs and reads the
        ' configuration file.
        If Not f.Visible Then f.Show()
        Return f
    End Function

    Private Shared Sub Clica(ByVal botao As String)
        ' Campo finds the button field by name, ignoring case; PerformClick runs the handler
        ' synchronously, and any message box the handler opens runs its own message loop, in which
        ' the Dialogos timer ticks and answers it.
        Dialogos.Campo(Of Button)(Principal(), botao).PerformClick()
    End Sub

    Private Shared Sub Web(ByVal sql As String)
        Using cn As New MySqlConnection("Server=127.0.0.1;Database=taltavex1;User Id=root;Password=<password>")
            cn.Open()
            Call New MySqlCommand(sql, cn).ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function WebValor(ByVal sql As String) As String
        Using cn As New MySqlConnection("Server=127.0.0.1;Database=taltavex1;User Id=root;Password=<password>")
            cn.Open()
            ' Convert.ToString turns a null column or a missing row into "", which is why tests
            ' can compare against "".
            Return Convert.ToString(New MySqlCommand(sql, cn).ExecuteScalar())
        End Using
    End Function

    <Fact>
    Public Sub Abertura_le_os_enderecos_e_mostra_a_versao()
        Dim f As Form = Principal()
        Assert.Equal("BELVEBEX", Dialogos.Campo(Of TextBox)(f, "tbIpOracle").Text)
        Assert.Equal("127.0.0.1", Dialogos.Campo(Of TextBox)(f, "tbIpMysql").Text)
        Assert.Equal("Atualizador WebSite Pedidos - Versão 1.0 (Build 0.0)", f.Text)
    End Sub

    <Fact>
    Public Sub Sem_arquivo_de_configuracao_avisa()
        File.Delete("C:\Belvebex\pedidoweb.cfg")
        ' A new Atualiza is built instead of the default instance, so the warning comes from this
        ' form's load while the shared main form stays untouched; Using disposes the new form
        ' afterwards.
        Using f As New Global.pedidoweb.Atualiza()
            f.Show()
            Assert.Equal("", Dialogos.Campo(Of TextBox)(f, "tbIpOracle").Text)
        End Using
        Assert.Equal({"Arquivo de configuração não encontrado!"}, Dialogos.Mensagens)
    End Sub

    <Fact>
    Public Sub Gravar_escreve_os_dois_enderecos()
        Dim f As Form = Principal()
        Dialogos.Campo(Of TextBox)(f, "tbIpOracle").Text = "NOTEBOOK"
        Dialogos.Campo(Of TextBox)(f, "tbIpMysql").Text = "localhost"
        Dialogos.Campo(Of TabControl)(f, "TabControl1").SelectedIndex = 1
        ' The Finally puts the fields and the tab back even if the click throws, because later
        ' tests use the same default instance.
        Try
            Clica("btEnderecos")
        Finally
            Dialogos.Campo(Of TextBox)(f, "tbIpOracle").Text = "BELVEBEX"
            Dialogos.Campo(Of TextBox)(f, "tbIpMysql").Text = "127.0.0.1"
            Dialogos.Campo(Of TabControl)(f, "TabControl1").SelectedIndex = 0
        End Try
        Assert.Equal({"NOTEBOOK", "localhost"}, File.ReadAllLines("C:\Belvebex\pedidoweb.cfg"))
        Assert.Equal({"Dados Gravados!"}, Dialogos.Mensagens)
    End Sub

    <Fact>
    Public Sub Pedidos_novos_vao_para_o_erp_e_o_status_volta_ao_site()
        Clica("Button2")

        ' The messages are compared in the order they were shown, with their row counts.
        Assert.Equal({"Tabela: Pedido Itens - 3 registros inseridos ou atualizados!", "Tabela: Pedidos - 3 registros inseridos ou atualizados!",
                      "Tabela: Pedidos Integrados - 1 registros inseridos ou atualizados!"}, Dialogos.Mensagens)
        ' The columns are joined with '|' into one scalar, so a single comparison checks every
        ' field; to_char fixes the date format.
        Assert.Equal("W|900|500|Cliente Internet|3|1|Entregar de manhã|OC-77|30/60|10/12/2026",
                     ErpValor("select origem||'|'||repres||'|'||codigo_cliente||'|'||razao_social||'|'||condicao_pagto||'|'||situacao||'|'||obs||'|'||pedido_cliente||'|'||prazo||'|'||to_char(data_emissao,'dd/mm/yyyy') from coml_pedido_online where pedido = 1001"))
        Assert.Equal("901|501|1|0", ErpValor("select repres||'|'||codigo_cliente||'|'||condicao_pagto||'|'||prazo from coml_pedido_online where pedido = 1002"))
        Assert.Equal("P001 CADERNO UNIVERSITÁRIO 10 MATÉRIAS 2 25,P002 vazio 1.5 4.88",
                     ErpValor("select string_agg(produto||' '||descricao_produto||' '||qtde||' '||valor_item, ',' order by produto) from coml_pedido_online_itens where pedido = 1001"))
        ' After the import, orders 1001 and 1002 have status 8 on the site, while 900 and 1003
        ' stay at 2.
        Assert.Equal("900:2,1001:8,1002:8,1003:2", WebValor("select group_concat(idpedido, ':', idstatus order by idpedido) from pedidos"))
    End Sub

    ''' <summary>A user with no representative on the site: the order waits there, and takes no other order's representative.</summary>
    <Fact>
    Public Sub Pedido_de_usuario_sem_representante_fica_no_site()
        ' Two statements are sent in one string: deleting joao leaves order 1002 without a
        ' representative, and status 4 lets the test see that its status is not changed.
        Web("delete from usuarios where username = 'joao'; update pedidos set idstatus = 4 where idpedido = 1002")
        Clica("Button2")
        Assert.Contains(Dialogos.Mensagens, Function(m) m.StartsWith("Erro ao buscar representante!") AndAlso m.EndsWith("'joao'"))
        ' An empty repres means order 1002 did not take the representative of any other order.
        Assert.Equal("", ErpValor("select repres from coml_pedido_online where pedido = 1002"))
        Assert.Equal("4", WebValor("select idstatus from pedidos where idpedido = 1002"))
    End Sub

    <Fact>
    Public Sub Estados_vao_para_o_site()
        Clica("btEstados")
        Assert.Equal("35 SP SÃO PAULO,41 PR PARANÁ", WebValor("select group_concat(idestado, ' ', sigla, ' ', nm_estado order by idestado) from estados"))
        Assert.Equal({"Tabela: Estados - 2 registros inseridos ou atualizados!"}, Dialogos.Mensagens)
    End Sub

    <Fact>
    Public Sub Cidades_vao_para_o_site()
        Clica("btCidades")
        Assert.Equal("3550308 SÃO PAULO 35,4106902 CURITIBA 41", WebValor("select group_concat(idcidade, ' ', nm_cidade, ' ', idestado order by idcidade) from cidades"))
    End Sub

    <Fact>
    Public Sub Clientes_vao_para_o_site()
        Clica("btClientes")
        Assert.Equal("500 JOSÉ D'ÁVILA 12345678909 4106902,501 ANA LIMA 98765432100 3550308",
                     WebValor("select group_concat(idcliente, ' ', nm_cliente, ' ', cpf_cnpj, ' ', idcidade order by idcliente) from clientes"))
    End Sub

    <Fact>
    Public Sub Produtos_vao_para_o_site_sem_os_servicos()
        Web("update produtos set nm_produto = 'NOME ANTIGO' where idproduto = 'P001'")
        Clica("btProdutos")
        Assert.Equal("P001 CADERNO UN S,P002 LÁPIS CX N", WebValor("select group_concat(idproduto, ' ', nm_produto, ' ', un, ' ', ativo order by idproduto) from produtos"))
    End Sub

    <Fact>
    Public Sub Tabela_de_precos_e_a_tabela_de_cada_cliente_vao_para_o_site()
        Clica("btTabela")
        Assert.Equal("1 7 P001 12.5000,1 999 P002 3.2500", WebValor("select group_concat(idempresa, ' ', idtabela, ' ', idproduto, ' ', vlr_unit order by idproduto) from tabela_precos"))
        Assert.Equal("500 7", WebValor("select group_concat(idcliente, ' ', idtabela) from tabela_clientes"))
        ' Only the number of messages is checked, one for each of the two tables.
        Assert.Equal(2, Dialogos.Mensagens.Count)
    End Sub

    <Fact>
    Public Sub Titulos_pagos_e_em_aberto_vao_para_o_site()
        Clica("btTitulos")
        ' ifnull makes the date of the open title empty, which leaves the trailing space in the
        ' expected string.
        Assert.Equal("1001-1 P 0.00 2026-11-30,1001-2 A 100.00 ", WebValor("select group_concat(idtitulo, ' ', situacao, ' ', vlr_saldo, ' ', ifnull(dt_pagamento, '') order by idtitulo) from titulos"))
    End Sub

    <Fact>
    Public Sub Pedidos_integrados_levam_o_status_do_erp_ao_site()
        Clica("btWeb")
        Assert.Equal("2", WebValor("select idstatus from pedidos where idpedido = 900"))
        Assert.Equal("4", WebValor("select idstatus from pedidos where idpedido = 1001"))
        Assert.Equal({"Tabela: Pedidos Integrados - 1 registros inseridos ou atualizados!"}, Dialogos.Mensagens)
    End Sub

    <Fact>
    Public Sub O_balao_da_bandeja_traz_a_janela_escondida_de_volta()
        ' Minimising hides the window (Atualiza_Resize); Xvfb has no window manager to minimise it,
        ' so the test starts from the hidden window.
        Dim f As Form = Principal()
        f.Hide()
        ' Chama invokes the private balloon handler with the form as the sender, as the tray
        ' icon's event would.
        Dialogos.Chama(f, "NotifyIcon1_BalloonTipClicked", f, EventArgs.Empty)
        Assert.True(f.Visible)
        Assert.Equal(FormWindowState.Normal, f.WindowState)
    End Sub
End Class
