/*
 * Exercises the robot against a real update server process and database. Each test gets a fresh
 * working folder with a copy of the built program in robo. It also gets an update server process
 * on port 8081 serving the servidor folder, and freshly reset rows in both the ERP's tables and
 * the update server's tables. Some tests launch RoboBelvebex.exe with command-line switches and
 * read its log file. Others build FormAtualiza in the test process, set its private fields by
 * reflection the way its load would, and call its private methods directly. Parallel runs are
 * turned off for the assembly because the tests share the database, port 8081 and the process-wide
 * current directory.
 */
using System;
using System.Data.OracleClient;
using System.Diagnostics;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Reflection;
using System.Threading;
using RoboBelvebex;
using Testes;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace RoboBelvebex.Tests
{
    /// <summary>
    /// The robot as the ERP starts it, from a copy of its folder ("robo") in a working folder that
    /// holds what its paths name there, with ip.xml pointing at the update server stand-in on
    /// 127.0.0.1. The update server's licence table holds no licence, so a check lists nothing; the
    /// steps behind the check are run on the robot's own members.
    /// </summary>
    public class RoboTests : IDisposable
    {
        /// <summary>
        /// The same address is stored as the one chat contact and passed after -e when the robot is
        /// launched.
        /// </summary>
        const string Email = "suporte@belvebex.com.br";
        /// <summary>
        /// xUnit creates a new instance of the class for every test, so each test starts with its
        /// own empty folder, robot copy and update server process.
        /// </summary>
        readonly string pasta = Programa.NovaPasta();
        readonly string robo;
        readonly string app;
        readonly Process atualizacao;

        public RoboTests()
        {
            robo = Path.Combine(pasta, "robo");
            // Ends in a backslash so file and folder names can be appended directly, as every path
            // below does with app + name.
            app = robo + @"\";
            Directory.CreateDirectory(robo);
            // Copies the build output but leaves out any file whose name contains Tests or xunit,
            // so the robot's folder holds only the program and its dependencies.
            foreach (string f in Directory.GetFiles(Programa.Pasta).Where(f => !Path.GetFileName(f).Contains("Tests") && !Path.GetFileName(f).Contains("xunit")))
                File.Copy(f, Path.Combine(robo, Path.GetFileName(f)));
            // The robot takes the update server address from ip.xml; this points it at the
            // Atualizacao process started below on the same port.
            File.WriteAllText(Path.Combine(robo, "ip.xml"), "<NewDataSet><Endereco><ip>127.0.0.1:8081</ip></Endereco></NewDataSet>");
            // Creates the program folder, its download folder and the objects folder that
            // PathBelvebex names, each resolved through Path.Combine with the working folder.
            foreach (string d in new[] { app, app + @"\baixados\", @"H:\Belvebex\Objetos\" })
                Directory.CreateDirectory(Path.Combine(pasta, d));
            // The update server is started with this folder as its second argument; the zip test
            // puts Modelo.dll.zip here for download.
            Directory.CreateDirectory(Path.Combine(pasta, "servidor"));
            atualizacao = Programa.Inicia(pasta, "Atualizacao.exe", "8081 servidor");

            // Clears the licence, contact and update-log tables and any program 99 left by the SQL
            // script test, then stores the CNPJ and key the robot reads and the single contact.
            Banco.Executa("delete from sist_solrotec; delete from sist_chat_contatos; delete from sist_log_atualizacao; delete from sist_programas where codigo = 99;"
                + "insert into sist_solrotec values ('12345678000195', 'CHAVE-DO-CLIENTE'); insert into sist_chat_contatos (contato) values ('" + Email + "')");
            // Empties the server's result and machine tables and leaves one published file,
            // Modelo.dll, for the robot to find.
            Servidor("delete from atualizacao.atualizados; delete from atualizacao.clientes_maquina; delete from atualizacao.robozenthi;"
                + "insert into atualizacao.robozenthi values (1, sysdate, 'Modelo.dll', 3)");
        }

        public void Dispose()
        {
            // Kill on a process that has already exited throws InvalidOperationException, hence
            // the check.
            if (!atualizacao.HasExited) atualizacao.Kill();
        }

        /// <summary>
        /// Opens a fresh connection to the update server's database for every call and returns the
        /// first column of the first row as text. Statements with no result set, like the resets,
        /// give an empty string, and so does a DBNull value.
        /// </summary>
        static string Servidor(string sql)
        {
            using (var cn = new OracleConnection("Data Source=ATUALIZA;User ID=atualiza;Password=atualiza"))
            {
                cn.Open();
                object v = new OracleCommand(sql, cn).ExecuteScalar();
                return v == null ? "" : v.ToString();
            }
        }

        /// <summary>
        /// Empty until the robot has created its log, so the polling loops can call this before the
        /// file exists.
        /// </summary>
        string Log()
        {
            string log = Path.Combine(pasta, app + "Belvebex.log");
            return File.Exists(log) ? File.ReadAllText(log) : "";
        }

        Process Inicia(string argumentos)
        {
            // The executable comes from the robot's folder but is run with the working folder as
            // its own.
            return Programa.Inicia(pasta, Path.Combine(robo, "RoboBelvebex.exe"), argumentos);
        }

        /// <summary>The robot's form as the program creates it, set up as its load leaves it.</summary>
        FormAtualiza Robo()
        {
            // Changes the current directory for the whole test process, not just this form, before
            // the form is created.
            Directory.SetCurrentDirectory(pasta);
            var form = new FormAtualiza();
            // Each name must match a private instance field exactly; otherwise GetField returns
            // null and the call throws NullReferenceException.
            Define(form, "appDirectory", Path.Combine(pasta, app));
            Define(form, "ArquivoLog", Path.Combine(pasta, app + "Belvebex.log"));
            Define(form, "PathBelvebex", @"H:\Belvebex\Objetos\");
            Define(form, "sessaoAmbiente", "BELVEBEX");
            Define(form, "usuarioAmbiente", "1");
            Define(form, "CNPJContrato", "12345678000195");
            Define(form, "chaveLicenca", "CHAVE-DO-CLIENTE");
            Define(form, "updateServer", "127.0.0.1:8081");
            Tela.Campo<ClasseBelvebex.ClasseBelvebex>(form, "Classe").Sessao = "BELVEBEX";
            return form;
        }

        /// <summary>
        /// Only non-public instance fields are found; public fields and properties are not.
        /// </summary>
        static void Define(object form, string campo, object valor)
        {
            form.GetType().GetField(campo, BindingFlags.NonPublic | BindingFlags.Instance).SetValue(form, valor);
        }

        static object Chama(object form, string metodo, params object[] argumentos)
        {
            // GetMethod throws AmbiguousMatchException for an overloaded name, and exceptions
            // thrown by the method arrive wrapped in TargetInvocationException.
            return form.GetType().GetMethod(metodo, BindingFlags.NonPublic | BindingFlags.Public | BindingFlags.Instance).Invoke(form, argumentos);
        }

        [Fact]
        public void Sem_switch_avisa_e_termina()
        {
            // Launched without -e; the empty log shows the robot stops before writing any line.
            Process p = Inicia("-sBELVEBEX -u1");
            Assert.Equal(1, Programa.ConfirmaAteTerminar(p));
            Assert.Equal("", Log());
        }

        [Fact]
        public void Usuario_25_encerra_sem_atualizar()
        {
            Process p = Inicia("-sBELVEBEX -u25 -e" + Email);
            Assert.Equal(0, Programa.ConfirmaAteTerminar(p));
            Assert.DoesNotContain("Conectando", Log());
        }

        [Fact]
        public void Checagem_e_recusada_pela_licenca_e_nada_e_baixado()
        {
            Process p = Inicia("-sBELVEBEX -u1 -e" + Email);
            try
            {
                // Polls every 500 ms for up to 60 rounds, 30 s in all, for the separator line. If
                // it never appears, the assertions below still run and fail on the missing text.
                for (int i = 0; i < 60 && !Log().Contains("=========="); i++) Thread.Sleep(500);
                string log = Log();
                Assert.Contains("Chave da licença: CHAVE-DO-CLIENTE", log);
                Assert.Contains("Usuário ambiente atualizado: SUPORTE", log);
                Assert.Contains("Conexão ao banco de dados com sucesso", log);
                Assert.Contains("==========", log);
                Assert.DoesNotContain("sendo avaliado", log);
                // Zero rows on the server shows no update result was reported for this client.
                Assert.Equal("0", Servidor("select count(*) from atualizacao.atualizados"));
                // The robot keeps running after a check, so the finally block kills it.
                Assert.False(p.HasExited);
            }
            finally { p.Kill(); }
        }

        [Fact]
        public void Sem_chave_de_licenca_registra_e_nao_consulta_o_servidor()
        {
            // Removes the key the constructor stored, so the robot's licence read finds nothing.
            Banco.Executa("update sist_solrotec set chave = null");
            Process p = Inicia("-sBELVEBEX -u1 -e" + Email);
            try
            {
                // Waits at most 40 × 500 ms = 20 s for the word licença to reach the log.
                for (int i = 0; i < 40 && !Log().Contains("licença"); i++) Thread.Sleep(500);
                Assert.Contains("Erro: Não foi possível ler a chave da licença", Log());
                // The extra second gives the robot time to log a server connection if it were
                // going to try one.
                Thread.Sleep(1000);
                Assert.DoesNotContain("Conectando", Log());
            }
            finally { p.Kill(); }
        }

        [Fact]
        public void Zip_baixado_e_descompactado_substitui_o_arquivo_e_guarda_o_antigo()
        {
            // The archive is written into the folder the update server serves; its single entry
            // carries the file name published in robozenthi.
            string zip = Path.Combine(pasta, "servidor", "Modelo.dll.zip");
            using (ZipArchive z = ZipFile.Open(zip, ZipArchiveMode.Create))
            using (var w = new StreamWriter(z.CreateEntry("Modelo.dll").Open())) w.Write("versao nova");
            // Under Mono the robot names the installed file by the unpacked file's name with its
            // folder part (Path.GetFileName keeps what stands before a backslash): robo\baixados\Modelo.dll
            // in the program folder robo\. Windows sees one file where DotNetZip extracts (the folder
            // "robo\baixados\") and where the robot looks for it (the name "robo\baixados\Modelo.dll").
            string instalado = Path.Combine(pasta, app + @"robo\baixados\Modelo.dll");
            // This old content is expected afterwards in the same name with .000 appended.
            File.WriteAllText(instalado, "versao antiga");
            Directory.CreateDirectory(Path.Combine(pasta, app + @"baixados\"));
            Programa.Liga(app + @"baixados\/Modelo.dll", Path.Combine(pasta, app + @"baixados\Modelo.dll"));

            FormAtualiza form = Robo();
            // Downloads through the form's own WebClient into the download folder, where
            // MoverArquivos looks for Modelo.dll.zip.
            Tela.Campo<System.Net.WebClient>(form, "MyWebClient").DownloadFile("http://127.0.0.1:8081/robozenthi/Modelo.dll.zip", Path.Combine(pasta, app + @"baixados\Modelo.dll.zip"));
            Chama(form, "MoverArquivos", "Modelo.dll");

            // codigoErroAtualizacao ends at 1 after the move, the new content replaces the
            // installed file, and the old one survives as the .000 copy.
            Assert.Equal(1, Tela.Campo<int>(form, "codigoErroAtualizacao"));
            Assert.Equal("versao nova", File.ReadAllText(instalado));
            Assert.Equal("versao antiga", File.ReadAllText(instalado + ".000"));
        }

        [Fact]
        public void Zip_que_nao_descompacta_fica_com_erro_23()
        {
            // Plain text under the zip's name makes unpacking fail; the form then holds code 23
            // and logs the failure.
            File.WriteAllText(Path.Combine(pasta, app + @"baixados\Modelo.dll.zip"), "isto nao e um zip");
            FormAtualiza form = Robo();
            Chama(form, "MoverArquivos", "Modelo.dll");
            Assert.Equal(23, Tela.Campo<int>(form, "codigoErroAtualizacao"));
            Assert.Contains("Não foi possível descompactar", Log());
        }

        [Fact]
        public void Script_sql_roda_no_sqlplus_e_e_confirmado()
        {
            // The script as the robot leaves it: its own lines, then the closing lines it appends.
            string script = Path.Combine(pasta, "atualiza_programas.sql");
            // Program 99 is deleted by the constructor, so the description checked at the end can
            // only come from this run of the script.
            File.WriteAllText(script, "insert into sist_programas (codigo, descricao) values (99, 'Teste');\n"
                + "\n/\ncommit;\n\n\nExecute P_SIST_GRAVA_ATUALIZACAO('atualiza_programas.sql', '15/12/2026 10:00:00', '127.0.0.1', 'MAQUINA');\n\n\nexit;\n\n");
            // Mono finds the program by the path with its drive dropped and slashes turned
            // (/Belvebex/oracle/bin/plus80w.exe), then runs the name as written, from the working folder.
            Directory.CreateDirectory("/Belvebex/oracle/bin");
            File.Copy(Path.Combine(Programa.Pasta, "plus80w.exe"), "/Belvebex/oracle/bin/plus80w.exe", true);
            File.Copy(Path.Combine(Programa.Pasta, "plus80w.exe"), Path.Combine(pasta, @"c:\Belvebex\oracle\bin\plus80w.exe"));
            // Puts the program's DLLs and OracleClient.xml into the working folder, which the
            // started program uses as its own.
            foreach (string f in Directory.GetFiles(Programa.Pasta, "*.dll").Concat(new[] { Path.Combine(Programa.Pasta, "OracleClient.xml") }))
                File.Copy(f, Path.Combine(pasta, Path.GetFileName(f)), true);

            FormAtualiza form = Robo();
            // The first check is false; the script's last statement records the script's name,
            // after which the same check returns true.
            Assert.False((bool)Chama(form, "VerificaAtualizacaoSQL", "atualiza_programas.sql"));
            var classe = Tela.Campo<ClasseBelvebex.ClasseBelvebex>(form, "Classe");
            // Called before DBUsuario, DBSenha and DBBanco are read to build the
            // user/password@database argument.
            classe.ConexaoString();
            // Waits at most 30 s; a program still running then fails the test.
            using (Process p = Process.Start(@"c:\Belvebex\oracle\bin\plus80w.exe", "-silent " + classe.DBUsuario + "/" + classe.DBSenha + "@" + classe.DBBanco + " @" + script))
                Assert.True(p.WaitForExit(30000));

            Assert.True((bool)Chama(form, "VerificaAtualizacaoSQL", "atualiza_programas.sql"));
            Assert.Equal("Teste", Banco.Valor("select descricao from sist_programas where codigo = 99"));
        }

        [Fact]
        public void Resultado_e_registrado_no_servidor_de_atualizacao()
        {
            FormAtualiza form = Robo();
            // The licence code chosen here is the one the machine table is later queried by.
            Define(form, "codigoLicenca", 7);
            Define(form, "codigoErroAtualizacao", 1);
            Chama(form, "GravarLogBelvebex", "Modelo.dll", "1", "", "");
            Define(form, "codigoErroAtualizacao", 13);
            Chama(form, "GravarLogBelvebex", "Modelo.dll", "1", "", "");

            // Two calls leave three codes for the key, 1, 2 and 13, listed in ascending order.
            Assert.Equal("1,2,13", Servidor("select string_agg(codigo_erro::text, ',' order by codigo_erro) from atualizacao.atualizados where chave = 'CHAVE-DO-CLIENTE'"));
            Assert.Equal("SUPORTE|BELVEBEX", Servidor("select usuario_atualizado||'|'||sessao_atualizada from atualizacao.atualizados where codigo_erro = 1"));
            // Only one machine row exists for licence 7 although GravarLogBelvebex ran twice.
            Assert.Equal("1|1.0.0.0|1.0.0|1.0.0.0", Servidor("select count(*)||'|'||max(versao_belvebex)||'|'||max(versao_robozenthi)||'|'||max(versao_nfe) from atualizacao.clientes_maquina where codigo_licenca = 7"));
        }
    }
}
