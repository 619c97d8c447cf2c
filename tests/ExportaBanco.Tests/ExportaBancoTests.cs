/*
 * Runs the export form end to end against live databases, one test at a time, since each test
 * changes the process's current directory. The constructor builds a fresh temporary working folder
 * holding an "oracle" subfolder with copies of exp, imp and the client XML, writes the saved
 * parameter file, creates the sample objects under the H: objects tree, and resets the local
 * schema to a single marker table. Tests open the form as the program does, set fields and press
 * buttons through Tela.Campo, then check the messages collected by Dialogos, the local schema and
 * the copied files. Dispose points the current directory back at the test binaries.
 */
using System;
using System.Data.OracleClient;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using ExportaBanco;
using Testes;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace ExportaBanco.Tests
{
    /// <summary>
    /// FormExporta as Program.Main opens it, in a working folder holding what the user's machine has:
    /// the Oracle bin folder "oracle" with exp and imp, the saved parameters and the server's objects.
    /// </summary>
    public class ExportaBancoTests : IDisposable
    {
        /// <summary>
        /// Folder of the test assembly: the copies of exp, imp and the client XML come from here,
        /// Sessoes.xml lives here, and Dispose returns the current directory to it.
        /// </summary>
        static readonly string Bin = AppDomain.CurrentDomain.BaseDirectory;
        /// <summary>
        /// A new GUID in "N" format for each test instance, so no test shares its working folder
        /// with another.
        /// </summary>
        readonly string pasta = Path.Combine(Path.GetTempPath(), "exporta-" + Guid.NewGuid().ToString("N"));
        /// <summary>
        /// Collects the messages the form shows, in the order shown; tests read them through
        /// Mensagens, and it is disposed with the test.
        /// </summary>
        readonly Dialogos dialogos = new Dialogos();

        public ExportaBancoTests()
        {
            // The "oracle" subfolder must exist before the copies below, and the directory switch
            // makes the relative paths used later resolve inside this test's folder.
            Directory.CreateDirectory(Path.Combine(pasta, "oracle"));
            Directory.SetCurrentDirectory(pasta);
            // The folder is checked as the file "oracle\exp.exe"; Mono starts it as oracle/exp.exe.
            File.Copy(Path.Combine(Bin, "exp.exe"), @"oracle\exp.exe");
            // With these copies in place, a PASTA_ORACLE of "oracle" resolves relative to the
            // working folder.
            foreach (string f in new[] { "exp.exe", "imp.exe", "OracleClient.xml" })
                File.Copy(Path.Combine(Bin, f), Path.Combine("oracle", f));
            // Arguments are the Oracle folder, local session, server session and system password;
            // the opening test expects the form to show exactly these values.
            Parametros("oracle", "NOTEBOOK", "BELVEBEX", "manager");
            // Source tree for the object copy: a report, a logo and a table file, each with a
            // known text that the last test compares after the run.
            foreach (string d in new[] { @"H:\Belvebex\Objetos\", @"H:\Belvebex\Objetos\\logomarcas\", @"H:\Belvebex\Objetos\\tabelas\" })
                Directory.CreateDirectory(d);
            File.WriteAllText(@"H:\Belvebex\Objetos\/rel0182.rep", "relatorio");
            File.WriteAllText(@"H:\Belvebex\Objetos\\logomarcas\/logo.bmp", "logo");
            File.WriteAllText(@"H:\Belvebex\Objetos\\tabelas\/ncm.txt", "tabela");

            // The notebook's schema as an older copy left it.
            using (var cn = new OracleConnection("Data Source=NOTEBOOK;User ID=system;Password=manager"))
            {
                cn.Open();
                // An OracleException from the drop is swallowed, so the run still proceeds when
                // the user does not exist yet; cascade takes any leftover tables with it.
                try { new OracleCommand("drop user notebook cascade", cn).ExecuteNonQuery(); } catch (OracleException) { }
                new OracleCommand("create user notebook identified by notebook", cn).ExecuteNonQuery();
                // The lone table "antiga" is the marker: tests in which the local database must
                // stay untouched check that it is still the only table.
                new OracleCommand("create table notebook.antiga (x numeric)", cn).ExecuteNonQuery();
            }
        }

        public void Dispose()
        {
            dialogos.Dispose();
            Directory.SetCurrentDirectory(Bin);
        }

        static void Parametros(string pastaOracle, string local, string servidor, string senha)
        {
            // Writes the XML the form reads at start; COPIAR_OBJETOS set to S turns the object
            // copy on, and the password goes in as plain text, unlike the file the form saves
            // itself.
            File.WriteAllText(@"c:\belvebex\paramImp.xml", "<?xml version=\"1.0\"?><sessao.banco.dados><parametro><PASTA_ORACLE>" + pastaOracle
                + "</PASTA_ORACLE><SESSAO_LOCAL>" + local + "</SESSAO_LOCAL><SESSAO_SERVIDOR>" + servidor
                + "</SESSAO_SERVIDOR><COPIAR_OBJETOS>S</COPIAR_OBJETOS><SENHA_SYSTEM>" + senha + "</SENHA_SYSTEM></parametro></sessao.banco.dados>");
        }

        static FormExporta Abre()
        {
            // Show runs the form's load step, as opening it from the program does; callers dispose
            // the form.
            var form = new FormExporta();
            form.Show();
            return form;
        }

        static string Tabelas(string sessao, string esquema)
        {
            // Builds a connection for the given session name and returns the schema's table names,
            // sorted and joined by commas, as one string; for the freshly reset local schema that
            // is "antiga".
            var classe = new ClasseBelvebex.ClasseBelvebex { Sessao = sessao };
            using (OracleConnection cn = classe.ConexaoBanco())
            {
                cn.Open();
                return (string)new OracleCommand("select string_agg(tablename, ',' order by tablename) from pg_tables where schemaname = '" + esquema + "'", cn).ExecuteScalar();
            }
        }

        [Fact]
        public void Abertura_lista_as_sessoes_e_restaura_os_parametros()
        {
            using (FormExporta form = Abre())
            {
                // The combo's items are DataRowView rows; their NOME column must give exactly
                // these two sessions in this order.
                Assert.Equal(new[] { "BELVEBEX", "NOTEBOOK" }, Tela.Campo<ComboBox>(form, "CbSessaoLocal").Items.Cast<System.Data.DataRowView>().Select(r => r["NOME"].ToString()));
                Assert.Equal("NOTEBOOK", Tela.Campo<ComboBox>(form, "CbSessaoLocal").SelectedValue);
                Assert.Equal("BELVEBEX", Tela.Campo<ComboBox>(form, "CbSessaoServidor").SelectedValue);
                Assert.Equal("oracle", Tela.Campo<TextBox>(form, "TxtPastaOracle").Text);
                Assert.Equal("manager", Tela.Campo<TextBox>(form, "TxtSenha").Text);
                Assert.True(Tela.Campo<CheckBox>(form, "ChkCopiaObjetos").Checked);
            }
            // A normal opening shows no message at all.
            Assert.Empty(dialogos.Mensagens);
        }

        [Fact]
        public void Tabela_de_sessoes_ilegivel_avisa()
        {
            string sessoes = Path.Combine(Bin, "Sessoes.xml");
            string original = File.ReadAllText(sessoes);
            // Sessoes.xml is overwritten with an unclosed document; the finally block restores it
            // even if opening throws, so later tests see the real table.
            File.WriteAllText(sessoes, "<Sessoes><Sessao>");
            try { Abre().Dispose(); }
            finally { File.WriteAllText(sessoes, original); }
            Assert.Contains("Não foi possível encontrar a tabela de sessões na rede.", dialogos.Mensagens);
        }

        [Fact]
        public void Botao_de_pasta_preenche_a_pasta_do_oracle()
        {
            using (FormExporta form = Abre())
            {
                // The button works from the folder in the text box; the expected result is that
                // same folder with a trailing backslash added.
                Tela.Campo<TextBox>(form, "TxtPastaOracle").Text = pasta;
                Tela.Campo<Button>(form, "BtPastaOracle").PerformClick();
                Assert.Equal(pasta + @"\", Tela.Campo<TextBox>(form, "TxtPastaOracle").Text);
            }
        }

        [Fact]
        public void Processar_recusa_sem_exp_sem_senha_ou_com_a_mesma_sessao()
        {
            using (FormExporta form = Abre())
            {
                // Three presses in a row, each failing for one reason: no exp in the folder, an
                // empty password, then the same session on both sides. The field is corrected
                // before the next press, so exactly one message is added per press.
                Tela.Campo<TextBox>(form, "TxtPastaOracle").Text = "naoexiste";
                Tela.Campo<Button>(form, "BtProcessa").PerformClick();
                Tela.Campo<TextBox>(form, "TxtPastaOracle").Text = "oracle";
                Tela.Campo<TextBox>(form, "TxtSenha").Text = "";
                Tela.Campo<Button>(form, "BtProcessa").PerformClick();
                Tela.Campo<TextBox>(form, "TxtSenha").Text = "manager";
                Tela.Campo<ComboBox>(form, "CbSessaoServidor").SelectedValue = "NOTEBOOK";
                Tela.Campo<Button>(form, "BtProcessa").PerformClick();
            }
            Assert.Equal(new[]
            {
                "Por favor informe o caminho correto da pasta do Oracle ou do caminho onde está o exp.exe",
                "Por favor informe a senha do system",
                "A Sessão a ser importada não pode ser a mesma do servidor"
            }, dialogos.Mensagens);
            // None of the three presses ran anything, so the local schema still holds only the
            // marker.
            Assert.Equal("antiga", Tabelas("NOTEBOOK", "notebook"));
        }

        [Fact]
        public void Processar_para_antes_de_excluir_o_banco_local_quando_o_exp_falha()
        {
            // A folder by the dump's name stands in the way: exp can't write the dump.
            Directory.CreateDirectory("c:belvebexbelvebex.dmp");
            using (FormExporta form = Abre())
                Tela.Campo<Button>(form, "BtProcessa").PerformClick();

            // The last message carries exp's exit code, and the run stops before the local user is
            // dropped, which is why the marker table survives.
            Assert.Equal("Houve o erro no processo de exportação. Código de saída: 1", dialogos.Mensagens.Last());
            Assert.Equal("antiga", Tabelas("NOTEBOOK", "notebook"));
        }

        [Fact]
        public void Processar_substitui_o_banco_local_pelo_do_servidor_e_copia_os_objetos()
        {
            // A full run with the saved parameters: export from the server session, replace the
            // local schema, then copy the objects.
            using (FormExporta form = Abre())
                Tela.Campo<Button>(form, "BtProcessa").PerformClick();

            Assert.Equal("Banco importado com sucesso", dialogos.Mensagens.Last());
            // After the import the local schema's table list must equal the server's, with the
            // marker table gone.
            Assert.Equal(Tabelas("BELVEBEX", "belvebex"), Tabelas("NOTEBOOK", "notebook"));
            var local = new ClasseBelvebex.ClasseBelvebex { Sessao = "NOTEBOOK" };
            // Spot checks that data, not just structure, came across.
            Assert.Equal(1m, local.RetornaNumero("select count(*) from sist_programas"));
            Assert.Equal("BELVEBEX MATRIZ", local.DBRetornaValor("select fantasia from v_enge_produto_cadastro p right join sist_empresa e on e.empresa = p.empresa where e.filial = 1"));
            // The user's package comes along: the notebook's EAN answers as the server's.
            const string ean = "select p_codigo_barras from pkgbelvebex.codigo_barras_ean(1, 1)";
            Assert.Equal(new ClasseBelvebex.ClasseBelvebex { Sessao = "BELVEBEX" }.DBRetornaValor(ean), local.DBRetornaValor(ean));
            // The import log left by imp must report imported rows.
            Assert.Contains("rows imported", File.ReadAllText("c:belvebeximpzenthi.log"));
            // Each object is copied from the H: tree to the same relative place under C:, with the
            // doubled separators kept as they are.
            Assert.Equal("relatorio", File.ReadAllText(@"C:\Belvebex\Objetos\rel0182.rep"));
            Assert.Equal("logo", File.ReadAllText(@"C:\Belvebex\Objetos\\logomarcas\logo.bmp"));
            Assert.Equal("tabela", File.ReadAllText(@"C:\Belvebex\Objetos\\tabelas\ncm.txt"));

            // The next start brings the parameters back, the password kept protected in the file.
            Assert.DoesNotContain("manager", File.ReadAllText(@"c:\belvebex\paramImp.xml"));
            // Reopening reads the file the form saved and must show the password again as plain
            // text.
            using (FormExporta form = Abre())
                Assert.Equal("manager", Tela.Campo<TextBox>(form, "TxtSenha").Text);
        }
    }
}
