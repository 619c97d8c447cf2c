/*
 * Runs a background updater window that keeps local program files and the database schema in step
 * with a remote update server. On load it reads the -s, -u and -e switches and licence data from
 * the local database, then calls CheckUpdate at once and again on every timer tick. CheckUpdate
 * asks the update server's database which files this licence still needs and downloads each one
 * over HTTP. Zipped files are unpacked and swapped into place by MoverArquivos and Decompress,
 * while SQL scripts run through an external Oracle client and are then checked. After each file,
 * GravarLogBelvebex writes the status in codigoErroAtualizacao and this machine's versions back to
 * the server, so recorded files drop out of the next query; atualizando keeps passes from
 * overlapping.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Linq;
using System.Net;
using System.Text;
using System.Windows.Forms;
using System.IO;
using System.Data;
using System.Data.OracleClient;
using Ionic.Zip;
using Belvebex;
using ClasseBelvebex;
using System.Threading;
using BelvebexNfe;


namespace RoboBelvebex
{
    public partial class FormAtualiza : System.Windows.Forms.Form
    {

        #region Classes

        /// <summary>
        /// Shared by every pass of CheckUpdate: credentials, proxy and the no-cache header are set
        /// on this same instance each pass and then used for the proxy test and all file downloads.
        /// </summary>
        WebClient MyWebClient = new WebClient();
        /// <summary>
        /// Helper for the local database: connections, the session, login-name lookup, the IP
        /// address written to logs and DML execution go through it, so Classe.Sessao is set in Load
        /// before any lookup runs.
        /// </summary>
        ClasseBelvebex.ClasseBelvebex Classe = new ClasseBelvebex.ClasseBelvebex();
        /// <summary>
        /// This instance and the one below are used here only to read ProductVersion;
        /// GravarLogBelvebex replaces both after each file so the versions are read again.
        /// </summary>
        Belvebex.Belvebex Belvebex = new Belvebex.Belvebex();
        FormEnvioNF BelvebexNfe = new FormEnvioNF();

        #endregion

        #region Variaveis Globais

        /// <summary>
        /// User name for the HTTP download credentials built in CheckUpdate; updatePassword pairs
        /// with it.
        /// </summary>
        private string updateUserName = "atualiza";
        private string updatePassword = "UPDATE_PASSWORD";
        /// <summary>
        /// Host read from ip.xml at the start of each pass; used for the download base URL, the
        /// proxy test request and every connection to the update database.
        /// </summary>
        private string updateServer;
        string LocalArquivos;
        string ArquivoLog = "";
        string appFullName;
        string appDirectory;
        string PathBelvebex = "";
        string appName;
        /// <summary>
        /// Status of the file being processed: values below 10 mean done (1 after a successful move
        /// or SQL run), 10 and above mean failure. GravarLogBelvebex stores it on the server and
        /// resets it to 0, and the check at the end of each loop iteration relies on that reset.
        /// </summary>
        int codigoErroAtualizacao;
        /// <summary>
        /// Re-entry guard: the DoEvents calls inside CheckUpdate can deliver a timer tick or a
        /// button click that would start a second pass; every exit path of CheckUpdate clears it
        /// again.
        /// </summary>
        bool atualizando;
        string codigo_arquivo = "";
        string dataarquivo = "";
        string CNPJContrato;

        /// <summary>
        /// Proxy settings filled by LerInformacoesProxy; they stay empty when the contact has no
        /// row or a column is null, and then no proxy is configured.
        /// </summary>
        string addressProxy = "";
        string portProxy = "";
        string userProxy = "";
        string senhaProxy = "";
        string EmailContatoChat = "";
        string sessaoAmbiente = "";
        string usuarioAmbiente = "";
        /// <summary>
        /// Licence code from the current query row; it keys the clientes_maquina record written by
        /// GravarLogBelvebex.
        /// </summary>
        int codigoLicenca;
        string chaveLicenca = "";
        /// <summary>
        /// First character of PathBelvebex, e.g. "H" for a path beginning "H:\"; the update query
        /// and GravarLogBelvebex compare it with 'H' to decide whether Forms/Reports files count as
        /// done for the whole licence or only for this machine.
        /// </summary>
        string unidadeDisco = "";

        string versaoBelvebex = "";
        string versaoRoboBelvebex = "";
        string versaoNfe = "";
        /// <summary>
        /// Read once from the first row of the update query and reused for every row; it selects
        /// which file types are fetched, using the labels logged in CheckUpdate (0 everything, 1
        /// database, 2 Forms/Reports, 3 dotnet, 4 database and dotnet, 9 nothing).
        /// </summary>
        int _o_que_atualiza;
        private const string delExtension = ".delete";

        #endregion

        #region Construtor

        /// <summary>
        /// The first instance built by any route becomes defaultInstance, so Default hands back
        /// that form instead of creating another.
        /// </summary>
        public FormAtualiza()
        {
            InitializeComponent();
            if (FormAtualiza.defaultInstance == null)
                FormAtualiza.defaultInstance = this;
        }

        #endregion

        #region Instancia

        private static FormAtualiza defaultInstance;

        /// <summary>
        /// Creates the form on first use; only an instance made here gets the FormClosed handler
        /// that clears the field, after which the next call builds a fresh form.
        /// </summary>
        public static FormAtualiza Default
        {
            get
            {
                if (defaultInstance == null)
                {
                    defaultInstance = new FormAtualiza();
                    defaultInstance.FormClosed += new FormClosedEventHandler(defaultInstance_FormClosed);
                }

                return defaultInstance;
            }
        }

        static void defaultInstance_FormClosed(object sender, FormClosedEventArgs e)
        {
            defaultInstance = null;
        }


        #endregion

        #region Métodos

        /// <summary>
        /// One full update pass, relying on fields Load fills first (appDirectory, PathBelvebex,
        /// usuarioAmbiente, CNPJContrato). Order: licence key, log path, server address, folders,
        /// log size check, removal of old backups, credentials and proxy, the pending-file query,
        /// processing of each row, then the timer is kept running for the next pass.
        /// </summary>
        public void CheckUpdate()
        {
            // Session user "25" ends the application instead of updating; the check sits before
            // the re-entry guard, so it also applies when a timer tick starts the pass.
            if (usuarioAmbiente == "25")
            {
                base.Dispose();
                Application.Exit();
                return;
            }
            // A pass already in progress, entered again through DoEvents, the timer or the button,
            // returns here without doing anything.
            if (atualizando)
                return;

            bool _arquivoAberto = false;
            atualizando = true;
            // Re-read on every pass and logged; the update query below filters by this key.
            chaveLicenca = RetornaChaveLicenca();

            ArquivoLog = appDirectory + @"Belvebex.log";

            GravarLogArquivo("********** Iniciando atualizaçao em " + DateTime.Now.ToLongDateString() + " às " + DateTime.Now.ToShortTimeString());
            GravarLogArquivo("Chave da licença: " + chaveLicenca);
            updateServer = EnderecoFTP();
            LocalArquivos = "http://" + updateServer + @"/robozenthi/";

            // Must run before any download, because DownloadFile writes into baixados and
            // baixados\SQL.
            CriarPastas();

            this.Update();

            // Once the log passes 3,000,000 bytes this line is written and then the whole file is
            // deleted; the next GravarLogArquivo call recreates it in append mode.
            if (TamanhoDoArquivo(ArquivoLog) > 3000000)
            {
                GravarLogArquivo("Zerado arquivo de log, tamanho anterior: " + TamanhoDoArquivo(ArquivoLog).ToString());
                File.Delete(ArquivoLog);
            }

            // Counts download attempts in this pass and is shown in TotalArquivos after each row.
            decimal TotalDownloads = 0;


            appName = Application.ProductName.ToString();
            // Removes the numbered backups (*.0*) that MoverArquivos left in earlier passes,
            // before new ones can be made.
            EliminarTemporarios();

            GravarLogArquivo("Sessão ambiente atualizada: " + sessaoAmbiente);
            GravarLogArquivo("Usuário ambiente atualizado: " + Classe.DBNomeLogin(Convert.ToDecimal(usuarioAmbiente)));
            GravarLogArquivo("Path dos objetos: " + PathBelvebex);

            // For a PathBelvebex of "H:\objetos\" this gives "H", which makes Forms/Reports files
            // count once per licence in the query below.
            unidadeDisco = PathBelvebex.Substring(0, 1);

            //Cache das requisições
            MyWebClient.Headers.Add("Cache-Control", "no-cache");

            // Exceptions not caught by an inner handler reach the last catch, which only logs, so
            // the closing lines that reset atualizando still run.
            try
            {
                //conexão do download via http
                NetworkCredential MyLogin = new NetworkCredential();
                MyLogin.UserName = updateUserName;
                MyLogin.Password = updatePassword;
                MyWebClient.Credentials = MyLogin;

                // Seta o proxy de internet, caso esteja vazio, não usa
                if (userProxy.Length > 1)
                {
                    try
                    {
                        // The port must parse as an int; a bad value throws into the catch below
                        // and ends the pass like a failed proxy connection.
                        WebProxy myProxy = new WebProxy(addressProxy, int.Parse(portProxy));
                        myProxy.BypassProxyOnLocal = true;
                        NetworkCredential proxyCreds = new NetworkCredential(userProxy, senhaProxy);
                        myProxy.Credentials = proxyCreds;
                        MyWebClient.Proxy = myProxy;
                        // Test request through the proxy before any database work; a failure logs
                        // the settings with the password masked and returns with atualizando
                        // cleared, so the next tick can try again.
                        string readHTML = MyWebClient.DownloadString("http://" + updateServer);
                        GravarLogArquivo("Sucesso: Sua conexão proxy autenticou com sucesso.  Usuario proxy: " + userProxy + " Ip proxy: " + addressProxy + " Porta proxy: " + portProxy);
                    }
                    catch (Exception ex)
                    {
                        GravarLogArquivo("Erro: Sua conexão proxy falhou. http://" + updateServer
                            + " Usuario proxy: " + userProxy + " Senha proxy: *****" + " Ip proxy: " + addressProxy + " Porta proxy: " + portProxy + " " + ex.ToString());
                        atualizando = false;
                        return;
                    }
                }



                //Pega a lista de arquivos que estão no ftp para sincronização
                string cmd = "select max(a.data) data, max(a.codigo) codigo_arquivo, a.arquivo, a.tipo_atualizacao, b.codigo codigo_licenca," +
                    "          b.o_que_atualiza" +
                    "          from atualizacao.robozenthi a, basesolrotec.sist_licenca_clientes b" +
                    "          where b.chave  = :chave" +
                    "          and trunc(a.data) >= trunc(b.atualizacao_apartir_de)" +
                    "          and trunc(a.data) <= trunc(b.atualizacao_ate_dia)" +
                    "          and not exists (select c.codigo_arquivo from atualizacao.atualizados c " +
                    "             where c.codigo_arquivo = a.codigo " +
                    "             and c.chave = b.chave " +
                    "             AND ((a.tipo_atualizacao = 1) or (a.tipo_atualizacao = 4 and 'H' = :unidade) or (upper(c.maquina) = :maquina)) " +
                    "             and c.codigo_erro <= 10) " +
                    " group by a.arquivo, a.tipo_atualizacao, b.codigo, b.o_que_atualiza " +
                    " ORDER BY 1 ";

                // The query lists files from the server table whose date falls inside the
                // licence's window, leaving out any file that already has an atualizados record
                // with codigo_erro at 10 or below for this key. That record counts from any
                // machine for type 1, from any machine for type 4 when unidade is 'H', and
                // otherwise only from this machine. Grouping by file name keeps one row per file
                // with its latest date and highest code, and ORDER BY 1 takes the oldest first.
                DataSet AtualizaDataSetFTP = new DataSet();
                // Built from updateServer, unlike the ConexaoBanco connections used by the local
                // lookups.
                OracleConnection myConnection = Classe.ConexaoAtualiza(updateServer);
                try
                {
                    GravarLogArquivo("Conectando ao banco de dados de atualização no endereço: " + updateServer);
                    myConnection.Open();
                    OracleCommand comandoAtualiza = new OracleCommand(cmd, myConnection);
                    comandoAtualiza.Parameters.AddWithValue("chave", chaveLicenca);
                    comandoAtualiza.Parameters.AddWithValue("unidade", unidadeDisco);
                    // Upper-cased to match the upper(c.maquina) comparison in the query.
                    comandoAtualiza.Parameters.AddWithValue("maquina", Environment.MachineName.ToUpper());
                    OracleDataAdapter O_Data_Adapter = new OracleDataAdapter(comandoAtualiza);
                    O_Data_Adapter.Fill(AtualizaDataSetFTP, "OBJETOS");
                    myConnection.Close();
                    myConnection.Dispose();
                    GravarLogArquivo("Conexão ao banco de dados com sucesso");
                }
                catch (Exception ex)
                {
                    myConnection.Close();
                    myConnection.Dispose();
                    GravarLogArquivo("ERRO: Não foi possível conectar ao banco de dados da Belvebex Tecnologia. Mensagem: " + ex.ToString());
                    // Code 11 is set, but nothing is written to the server because the pass
                    // returns here.
                    codigoErroAtualizacao = 11;
                    atualizando = false;
                    return;
                }

                GravarLogArquivo("CNPJ do cadastro: " + CNPJContrato);

                try
                {
                    BarraProgresso.Minimum = 0;
                    // Maximum is rows + 2 with Value starting at 1: one step per row and one after
                    // the loop. With 3 rows the maximum is 5, the loop moves Value from 1 to 4,
                    // the final step reaches 5, and then it is reset to 0.
                    BarraProgresso.Maximum = AtualizaDataSetFTP.Tables[0].Rows.Count + 2;
                    BarraProgresso.Value = 1;
                    BarraProgresso.Step = 1;
                    this.Update();

                    for (int x = 0; x <= AtualizaDataSetFTP.Tables[0].Rows.Count - 1; x++)
                    {
                        // Each row starts at 0, so the failure check at the end of the iteration
                        // sees only this row's status.
                        codigoErroAtualizacao = 0;

                        if (!_arquivoAberto)
                        {
                            string _t;
                            _t = "";
                            // Runs only for the first row because _arquivoAberto then turns true,
                            // so later rows keep this value; a non-numeric value throws to the
                            // loop's catch and stops the whole loop.
                            _o_que_atualiza = Convert.ToInt32(AtualizaDataSetFTP.Tables[0].Rows[x]["o_que_atualiza"].ToString().Trim());
                            if (AtualizaDataSetFTP.Tables[0].Rows[x]["o_que_atualiza"].ToString().Trim() == "0")
                                _t = "Tudo";
                            else if (AtualizaDataSetFTP.Tables[0].Rows[x]["o_que_atualiza"].ToString().Trim() == "1")
                                _t = "Banco de dados";
                            else if (AtualizaDataSetFTP.Tables[0].Rows[x]["o_que_atualiza"].ToString().Trim() == "2")
                                _t = "Forms/Reports";
                            else if (AtualizaDataSetFTP.Tables[0].Rows[x]["o_que_atualiza"].ToString().Trim() == "3")
                                _t = "Dotnet";
                            else if (AtualizaDataSetFTP.Tables[0].Rows[x]["o_que_atualiza"].ToString().Trim() == "4")
                                _t = "Banco de dados e dotnet";
                            else if (AtualizaDataSetFTP.Tables[0].Rows[x]["o_que_atualiza"].ToString().Trim() == "9")
                                _t = "Nada";

                            GravarLogArquivo("O que atualiza: " + AtualizaDataSetFTP.Tables[0].Rows[x]["o_que_atualiza"].ToString().Trim() + "-" + _t);
                            _arquivoAberto = true;
                        }

                        // NomeDoArquivo below is the part after the last '/', e.g.
                        // "forms/compras.fmx" gives "compras.fmx"; the full relative path goes
                        // into the URL, but only the short name is used for local files.
                        string Arquivo = AtualizaDataSetFTP.Tables[0].Rows[x]["arquivo"].ToString().Trim();
                        codigo_arquivo = AtualizaDataSetFTP.Tables[0].Rows[x]["codigo_arquivo"].ToString().Trim();
                        dataarquivo = AtualizaDataSetFTP.Tables[0].Rows[x]["data"].ToString().Trim();
                        codigoLicenca = Convert.ToInt32(AtualizaDataSetFTP.Tables[0].Rows[x]["codigo_licenca"].ToString().Trim());
                        Arquivo = LocalArquivos + Arquivo;

                        string NomeDoArquivo = AtualizaDataSetFTP.Tables[0].Rows[x]["arquivo"].ToString().Substring(AtualizaDataSetFTP.Tables[0].Rows[x]["arquivo"].ToString().LastIndexOf("/") + 1);
                        // Logged for every row and, for SQL files, written into the appended
                        // procedure call in the current culture's date format.
                        DateTime dataftp = Convert.ToDateTime(AtualizaDataSetFTP.Tables[0].Rows[x]["data"]);

                        GravarLogArquivo(NomeDoArquivo + " sendo avaliado. Data do ftp " + dataftp);

                        // Keeps the window responsive between files; a timer tick delivered here
                        // is turned away by the atualizando flag.
                        Application.DoEvents();
                        //Verifica a necessidade de uma nova atualização
                        if (Convert.ToInt16(AtualizaDataSetFTP.Tables[0].Rows[x]["tipo_atualizacao"]) == 3)
                            if (_o_que_atualiza == 0 || _o_que_atualiza == 3 || _o_que_atualiza == 4)
                            {
                                // Dotnet files (type 3) are fetched as <name>.zip into baixados,
                                // then unpacked and placed by MoverArquivos.
                                GravarLogArquivo(NomeDoArquivo + " do tipo dotnet sendo preparado para baixar");
                                NomeArquivo.Text = "Baixando: " + NomeDoArquivo;
                                this.Update();
                                {
                                    try
                                    {
                                        TotalDownloads = TotalDownloads + 1;
                                        MyWebClient.DownloadFile(Arquivo.Trim() + ".zip", appDirectory + "\\baixados\\" + NomeDoArquivo + ".zip");
                                        GravarLogArquivo(NomeDoArquivo + ", codigo do arquivo: " + codigo_arquivo + " baixado na pasta " + appDirectory + "\\baixados\\");
                                        try
                                        {
                                            // MoverArquivos reports its own failures through
                                            // codigoErroAtualizacao instead of throwing, and
                                            // GravarLogBelvebex then stores that code and resets
                                            // it to 0.
                                            MoverArquivos(NomeDoArquivo);
                                            GravarLogBelvebex(NomeDoArquivo, codigo_arquivo, appDirectory + "\\baixados\\", dataarquivo);

                                        }
                                        catch (Exception ex)
                                        {
                                            codigoErroAtualizacao = 21; //Problema mover aquivos
                                            GravarLogArquivo("ERRO: Arquivo " + NomeDoArquivo + ".zip não foi possível mover para a pasta " + appDirectory + ". Mensagem: " + ex.ToString());
                                        }
                                    }
                                    catch (Exception Excep)
                                    {
                                        // No server record is written here; the code stays at 13,
                                        // so the check after the type branches records it.
                                        codigoErroAtualizacao = 13; //Problema Download
                                        GravarLogArquivo("ERRO: Arquivo " + NomeDoArquivo + ".zip não foi possível fazer download para a pasta " + appDirectory + "\\baixados\\. Mensagem: " + Excep.ToString());
                                    }
                                }
                            }

                        // Forms/Reports files (type 4) take the same zip path as dotnet files;
                        // MoverArquivos sends anything that is not .exe, .dll or .xml to
                        // PathBelvebex.
                        if (Convert.ToInt16(AtualizaDataSetFTP.Tables[0].Rows[x]["tipo_atualizacao"]) == 4)
                            if (_o_que_atualiza == 0 || _o_que_atualiza == 2)
                            {
                                string ArquivoReport = Arquivo.Trim() + ".zip";
                                GravarLogArquivo(NomeDoArquivo + " do tipo Forms/Reports sendo preparado para baixar");
                                NomeArquivo.Text = "Baixando: " + NomeDoArquivo;
                                this.Update();
                                {
                                    try
                                    {
                                        TotalDownloads = TotalDownloads + 1;
                                        MyWebClient.DownloadFile(ArquivoReport, appDirectory + "\\baixados\\" + NomeDoArquivo + ".zip");
                                        GravarLogArquivo(NomeDoArquivo + ".zip, codigo do arquivo: " + codigo_arquivo + " baixado na pasta " + appDirectory + "\\baixados\\" + NomeDoArquivo + ".zip");
                                        try
                                        {
                                            MoverArquivos(NomeDoArquivo);
                                            GravarLogBelvebex(NomeDoArquivo, codigo_arquivo, appDirectory + "\\baixados\\", dataarquivo);

                                        }
                                        catch (Exception ex)
                                        {
                                            codigoErroAtualizacao = 21; //Problema mover aquivos
                                            GravarLogArquivo("ERRO: Arquivo " + NomeDoArquivo + ".zip não foi possível mover para a pasta " + PathBelvebex + ". Mensagem: " + ex.ToString());
                                        }
                                    }
                                    catch (Exception Excep)
                                    {
                                        codigoErroAtualizacao = 13; //Problema Download
                                        GravarLogArquivo("ERRO: Arquivo " + NomeDoArquivo + ".zip não foi possível fazer o download para a pasta " + appDirectory + "\\baixados\\. Mensagem: " + Excep.ToString());
                                    }
                                }
                            }


                        // Database files (type 1) are plain scripts: they are downloaded without
                        // .zip into baixados\SQL and run through the external client.
                        if (Convert.ToInt16(AtualizaDataSetFTP.Tables[0].Rows[x]["tipo_atualizacao"]) == 1)
                            if (_o_que_atualiza == 0 || _o_que_atualiza == 1 || _o_que_atualiza == 4)
                            {
                                GravarLogArquivo(NomeDoArquivo + " do tipo banco de dados sendo preparado para baixar");
                                NomeArquivo.Text = "Baixando: " + NomeDoArquivo;
                                this.Update();
                                {
                                    try
                                    {
                                        TotalDownloads = TotalDownloads + 1;
                                        MyWebClient.DownloadFile(Arquivo, appDirectory + "\\baixados\\SQL\\" + NomeDoArquivo);
                                        GravarLogArquivo(NomeDoArquivo + " baixado na pasta " + appDirectory + "\\baixados\\SQL\\");

                                        //adiciona os procedimentos para atualizar no banco de dados
                                        try
                                        {
                                            if (File.Exists(appDirectory + "\\baixados\\SQL\\" + NomeDoArquivo))
                                            {
                                                // Appends a slash and a commit, a call to
                                                // P_SIST_GRAVA_ATUALIZACAO carrying the lower-cased
                                                // file name, server date, IP and machine, and an
                                                // exit, so the client session ends after the script.
                                                StreamWriter _Script = new StreamWriter(appDirectory + "\\baixados\\SQL\\" + NomeDoArquivo, true);
                                                _Script.WriteLine("\n/\ncommit;\n");
                                                // TextoSql doubles any quotes in the file name; the
                                                // lower-cased name here is the same one
                                                // VerificaAtualizacaoSQL looks for afterwards.
                                                string comandoObjetos = "Execute P_SIST_GRAVA_ATUALIZACAO('" + TextoSql(NomeDoArquivo.ToLower()) + "', '" + dataftp + "', '" + Classe.EnderecoIP().ToString() + "', '" + Environment.MachineName + "');";
                                                _Script.WriteLine("\n" + comandoObjetos + "\n");
                                                _Script.WriteLine("\nexit;\n");
                                                _Script.Close();
                                                GravarLogArquivo(NomeDoArquivo + " acrescentado procedimentos para atualizar no banco de dados ");
                                            }
                                        }
                                        catch (Exception ex)
                                        {
                                            codigoErroAtualizacao = 20;
                                            GravarLogArquivo("ERRO: Arquivo " + NomeDoArquivo + " não foi possível ser editado para procedimentos de atualização. Mensagem: " + ex.ToString());
                                        }

                                        string envVar = "ORACLE_HOME";
                                        string envValue = "";
                                        // Clears ORACLE_HOME in this process's environment, which
                                        // the client started below inherits.
                                        Environment.SetEnvironmentVariable(envVar, envValue);
                                        GravarLogArquivo("Processando arquivos SQL. Arquivo: " + NomeDoArquivo);

                                        try
                                        {
                                            NomeArquivo.Text = "Atualizando SQL: " + NomeDoArquivo;

                                            GravarLogArquivo("Chamando SQLPLUS: c:\\Belvebex\\oracle\\bin\\sqlplus.exe " + Classe.DBUsuario + "/*****@" + Classe.DBBanco + " @" + appDirectory + "baixados\\SQL\\" + NomeDoArquivo);

                                            try
                                            {
                                                string arquivoAmbiente = @"c:\Belvebex\oracle\bin\plus80w.exe";
                                                // Credentials go in as user/password@database and
                                                // the script as @path. The loop waits in 100 ms
                                                // slices while pumping messages; if the executable
                                                // is missing, Start throws, code 22 is set, and the
                                                // check below still runs.
                                                Process sqlplus = System.Diagnostics.Process.Start(arquivoAmbiente, "-silent " + Classe.DBUsuario + "/" + Classe.DBSenha + "@" + Classe.DBBanco + " @" + appDirectory + "baixados\\SQL\\" + NomeDoArquivo);
                                                while (!sqlplus.WaitForExit(100)) Application.DoEvents();
                                            }
                                            catch
                                            {
                                                codigoErroAtualizacao = 22;
                                                GravarLogArquivo(@"ERRO: Programa c:\Belvebex\oracle\bin\plus80w.exe não existe. Arquivo " + NomeDoArquivo + " nao atualizado");
                                            }

                                            this.Refresh();
                                            // Whether the script took effect is decided only by a
                                            // row for this lower-cased name in
                                            // sist_log_atualizacao; the client's exit code is not
                                            // read.
                                            bool Atualizado = VerificaAtualizacaoSQL(NomeDoArquivo.ToLower());
                                            GravarLogArquivo("Retorno do Teste se já foi executado o arquivo: " + NomeDoArquivo.ToLower() + ". Retorno: " + Atualizado.ToString());
                                            if (Atualizado)
                                            {
                                                // An older copy in Atualizados is removed first,
                                                // because File.Move fails when the destination
                                                // already exists.
                                                if (File.Exists(appDirectory + "baixados\\SQL\\Atualizados\\" + NomeDoArquivo))
                                                {
                                                    try
                                                    {
                                                        File.Delete(appDirectory + "baixados\\SQL\\Atualizados\\" + NomeDoArquivo);
                                                        GravarLogArquivo("Arquivo " + appDirectory + @"baixados\SQL\Atualizados\" + NomeDoArquivo + " para ser substituido por um novo, foi excluido com SUCESSO");
                                                    }
                                                    catch (Exception ex)
                                                    {
                                                        codigoErroAtualizacao = 25;
                                                        GravarLogArquivo("ERRO: Arquivo " + NomeDoArquivo + " não foi possível ser excluido para substituir por um novo. " + ex.ToString());
                                                    }
                                                }

                                                try
                                                {
                                                    File.Move(appDirectory + "baixados\\SQL\\" + NomeDoArquivo, appDirectory + "baixados\\SQL\\Atualizados\\" + NomeDoArquivo);
                                                    codigoErroAtualizacao = 1;
                                                    GravarLogArquivo("Sucesso. Arquivo " + appDirectory + @"baixados\SQL\Atualizados\" + NomeDoArquivo + " foi atualizado e movido.");
                                                }
                                                catch (Exception ex)
                                                {
                                                    codigoErroAtualizacao = 26;
                                                    GravarLogArquivo("ERRO: Arquivo " + NomeDoArquivo + " não foi possível ser movido para a pasta sql\\atualizados. " + ex.ToString());
                                                }
                                            }
                                            else
                                            {
                                                // Unconfirmed script: 24 is above 10, so the
                                                // recorded row does not exclude the file and it is
                                                // downloaded and run again on the next pass.
                                                codigoErroAtualizacao = 24;
                                            }

                                            // Reached for every outcome of the SQL step, so the
                                            // server gets 1 or the error code; the reset to 0
                                            // inside keeps the check after the branches from
                                            // writing a second record.
                                            GravarLogBelvebex(NomeDoArquivo, codigo_arquivo, appDirectory + "baixados\\SQL\\", dataarquivo);
                                        }
                                        catch (Exception ex)
                                        {
                                            codigoErroAtualizacao = 23;
                                            GravarLogArquivo("ERRO: Arquivo " + NomeDoArquivo + " não foi possível ser atualizado " + ex.ToString());
                                            GravarLogBelvebex(NomeDoArquivo, codigo_arquivo, appDirectory + "baixados\\SQL\\", dataarquivo);
                                        }
                                    }
                                    catch (Exception Excep)
                                    {
                                        codigoErroAtualizacao = 13; //Problema Download
                                        GravarLogArquivo("ERRO: Arquivo " + NomeDoArquivo + " não foi possível ser baixado. Mensagem: " + Excep.ToString());
                                    }
                                }
                            }

                    //Falha no download ou mover
                    if (codigoErroAtualizacao >= 10)
                    {
                        // Only rows whose status was not already stored reach this, such as a
                        // failed download (13) or a move exception (21 from the catch around
                        // MoverArquivos), because GravarLogBelvebex resets the code to 0.
                        GravarLogBelvebex(NomeDoArquivo, codigo_arquivo, appDirectory + "\\baixados\\SQL\\", dataarquivo);
                    }

                    // Includes failed attempts, since the counter is raised before DownloadFile
                    // runs.
                    TotalArquivos.Text = TotalDownloads.ToString();
                    BarraProgresso.PerformStep();
                    this.Update();
                    }
                }
                catch (Exception Exc)
                {
                    // Any exception in the row loop, such as a non-numeric column, ends the pass
                    // here with a message box, leaving the remaining rows unprocessed.
                    GravarLogArquivo("ERRO: Não foi possível ler tabela de dados de arquivo. Mensagem: " + Exc.ToString());
                    MessageBox.Show(Exc.ToString(), "ERRO: ", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    atualizando = false;
                    return;
                }

                // Final step for the extra slot, after which the bar and label are cleared for the
                // next pass.
                BarraProgresso.PerformStep();
                NomeArquivo.Text = "";
                BarraProgresso.Value = 0;
                Application.DoEvents();

            }
            catch (Exception ex)
            {
                GravarLogArquivo("ERRO: Houve um problema na atualização do sistema. Mensagem: " + ex.ToString());
            }


            GravarLogArquivo(@"=======================================================================================================");
            atualizando = false;
            // Marks the pass finished and keeps the 30-minute timer running for the next one.
            Tempo.Enabled = true;
            ControlaTempo();
            return;
        }

        /// <summary>
        /// Validates the switches, sets paths and versions, loads proxy, contract and licence key,
        /// then runs the first pass. If the contract or key is empty it returns without updating,
        /// but InitializeComponent enables Tempo, so ticks still call CheckUpdate later.
        /// </summary>
        private void FormAtualiza_Load(object sender, EventArgs e)
        {
            this.Text = this.Text + " Versão " + Application.ProductVersion.Trim().ToString();
            Classe.VariaveisAmbiente();

            string[] arqguments = System.Environment.GetCommandLineArgs();

            try
            {
                for (int i = 0; i < arqguments.Length; i++)
                {
                    // Each switch is a two-character, case-insensitive prefix with the value
                    // attached: "-s123" sets session "123". An argument shorter than two
                    // characters makes Substring throw, and the empty catch then stops parsing, so
                    // later switches are not read. The first argument is the executable path and
                    // normally matches none.
                    if (arqguments[i].Substring(0, 2).ToLower() == "-s") sessaoAmbiente = arqguments[i].Substring(2, arqguments[i].Length - 2);
                    else if (arqguments[i].Substring(0, 2).ToLower() == "-u") usuarioAmbiente = (arqguments[i].Substring(2, arqguments[i].Length - 2));
                    else if (arqguments[i].Substring(0, 2).ToLower() == "-e") EmailContatoChat = (arqguments[i].Substring(2, arqguments[i].Length - 2));
                }
            }
            catch
            {
            }

            // All three switches are required; a missing one shows a message and exits the
            // application.
            if (sessaoAmbiente.Length < 1)
            {
                System.Windows.Forms.MessageBox.Show("Favor informar a sessão com o parâmetro -s");
                base.Dispose();
                System.Windows.Forms.Application.Exit();
                return;
            }
            if (usuarioAmbiente.ToString().Length < 1)
            {
                System.Windows.Forms.MessageBox.Show("Favor informar o usuário com o parâmetro -u");
                base.Dispose();
                System.Windows.Forms.Application.Exit();
                return;
            }
            if (EmailContatoChat.ToString().Length < 1)
            {
                System.Windows.Forms.MessageBox.Show("Favor informar o e-mail de contato com o parâmetro -e");
                base.Dispose();
                System.Windows.Forms.Application.Exit();
                return;
            }

            versaoRoboBelvebex = Application.ProductVersion.Trim().ToString();
            versaoBelvebex = Belvebex.ProductVersion.Trim().ToString();
            versaoNfe = BelvebexNfe.ProductVersion.Trim().ToString();

            DataSet ArquivoAtualiza = new DataSet();
            appFullName = Application.ExecutablePath.ToString();
            // StartupPath has no trailing separator, so one is added; every other local path is
            // built by appending to this.
            appDirectory = Application.StartupPath.ToString() + "\\";
            ArquivoLog = appDirectory + @"Belvebex.log";
            NomeArquivo.Text = "";
            this.Update();

            Classe.Sessao = sessaoAmbiente;
            // Needs EmailContatoChat, so it must come after argument parsing; it fills the proxy
            // fields that CheckUpdate reads.
            LerInformacoesProxy();
            CNPJContrato = RetornaCNPJContrato();

            if (CNPJContrato == "")
            {
                GravarLogArquivo("Erro: Não foi possível ler número do contrato");
                return;
            }

            chaveLicenca = RetornaChaveLicenca();
            if (chaveLicenca == "")
            {
                GravarLogArquivo("Erro: Não foi possível ler a chave da licença");
                return;
            }

            // Needed by CheckUpdate for unidadeDisco and as the destination of non-binary files.
            PathBelvebex = Classe.PathBelvebex();

            CheckUpdate();
            ControlaTempo();
        }

        /// <summary>
        /// Reads ip.xml from the program folder. Each row of table Endereco with a non-empty first
        /// column overwrites the result, so the last one wins; any failure shows a message box and
        /// returns "", leaving updateServer empty for that pass.
        /// </summary>
        private string EnderecoFTP()
        {
            string updateServer;

            DataSet AtualizaDataSet = new DataSet();

            string xml = appDirectory + "ip.xml";
            updateServer = "";
            try
            {
                AtualizaDataSet.ReadXml(xml);
                for (int x = 0; x <= AtualizaDataSet.Tables[0].Rows.Count - 1; x++)
                {
                    if (AtualizaDataSet.Tables["Endereco"].Rows[x][0].ToString().Length > 0)
                        updateServer = Convert.ToString(AtualizaDataSet.Tables["Endereco"].Rows[x][0]);
                }
            }
            catch (Exception Exc)
            {

                MessageBox.Show(Exc.ToString(), "ERRO: ", MessageBoxButtons.OK, MessageBoxIcon.Error);

            }

            return updateServer;
        }

        /// <summary>
        /// Manual pass; while another pass runs, the atualizando guard makes the click do nothing.
        /// </summary>
        private void BtAtualizar_Click(object sender, EventArgs e)
        {
            CheckUpdate();
        }

        /// <summary>
        /// True when at least one sist_log_atualizacao row matches the name, with both sides
        /// lower-cased; a query error or no row gives false.
        /// </summary>
        private bool VerificaAtualizacaoSQL(string Arquivo)
        {
            bool retorno = false;

            OracleConnection myConnection = Classe.ConexaoBanco();
            string cmd = "select objeto, data from sist_log_atualizacao " +
                         " where lower(objeto) = :objeto";
            OracleCommand myCommand = Classe.ConexaoComando(cmd);
            myCommand.Parameters.AddWithValue("objeto", Arquivo.ToLower());
            myCommand.Connection = myConnection;
            myCommand.CommandType = CommandType.Text;
            try
            {
                myConnection.Open();
                OracleDataReader myReader = myCommand.ExecuteReader();
                while (myReader.Read())
                {
                    retorno = true;
                    Convert.ToString(myReader.GetDateTime(1));
                    break;
                }
            }
            catch (Exception ex)
            {
                myCommand.Dispose();
                myConnection.Close();
            }
            myCommand.Dispose();
            myConnection.Close();


            return retorno;
        }

        /// <summary>
        /// Only reassigns the interval (1,800,000 ms); enabling the timer is done by its callers.
        /// </summary>
        private void ControlaTempo()
        {
            Tempo.Interval = 1800000; //30 minutos;
        }

        /// <summary>
        /// Every tick starts a full pass; if one is still running, the guard in CheckUpdate returns
        /// at once.
        /// </summary>
        private void Tempo_Tick(object sender, EventArgs e)
        {
            GravarLogArquivo("Novo horario automatico sendo executado");
            CheckUpdate();
        }

        /// <summary>
        /// Restores the window, which InitializeComponent sets to start minimized and outside the
        /// taskbar.
        /// </summary>
        private void FormAtualiza_MouseDoubleClick(object sender, MouseEventArgs e)
        {
            WindowState = FormWindowState.Normal;
            this.Focus();
            
        }

        /// <summary>
        /// Contract number from the first row of sist_solrotec; returns "" when there is no row or
        /// on an error, including a null column, since GetString then throws. Load treats "" as
        /// fatal.
        /// </summary>
        private string RetornaCNPJContrato()
        {
            string _cnpj = "";

            OracleConnection myConnection = Classe.ConexaoBanco();
            string cmd = " select cnpj_contrato " +
                " from sist_solrotec " +
                " where rownum = 1 ";
            OracleCommand myCommand = Classe.ConexaoComando(cmd);
            myCommand.Connection = myConnection;
            myCommand.CommandType = CommandType.Text;
            try
            {
                myConnection.Open();
                OracleDataReader myReader = myCommand.ExecuteReader();
                while (myReader.Read())
                {
                    _cnpj = myReader.GetString(0);
                    break;
                }
            }
            catch (Exception ex)
            {
                myCommand.Dispose();
                myConnection.Close();
            }
            myCommand.Dispose();
            myConnection.Close();

            return _cnpj;
        }

        /// <summary>
        /// Same query shape as RetornaCNPJContrato but for the licence key; Load needs a non-empty
        /// key, and CheckUpdate reads it again on every pass.
        /// </summary>
        private string RetornaChaveLicenca()
        {
            string _chave = "";

            OracleConnection myConnection = Classe.ConexaoBanco();
            string cmd = " select chave " +
                " from sist_solrotec " +
                " where rownum = 1 ";
            OracleCommand myCommand = Classe.ConexaoComando(cmd);
            myCommand.Connection = myConnection;
            myCommand.CommandType = CommandType.Text;
            try
            {
                myConnection.Open();
                OracleDataReader myReader = myCommand.ExecuteReader();
                while (myReader.Read())
                {
                    _chave = myReader.GetString(0);
                    break;
                }
            }
            catch (Exception ex)
            {
                myCommand.Dispose();
                myConnection.Close();
            }
            myCommand.Dispose();
            myConnection.Close();

            return _chave;
        }

        /// <summary>
        /// Loads proxy settings for the contact given by -e. Each column has its own try, so a null
        /// value leaves that field unchanged while the others still load; with several rows the
        /// last one wins. A query error shows a message box, and the pass then runs with whatever
        /// proxy fields are set.
        /// </summary>
        private void LerInformacoesProxy()
        {
            string cmd = "SELECT usuario_proxy, senha_proxy, ip_proxy, porta_proxy " +
                " FROM SIST_CHAT_CONTATOS WHERE CONTATO = :contato";

            OracleConnection myConnection = Classe.ConexaoBanco();
            OracleCommand myCommand = Classe.ConexaoComando(cmd);
            myCommand.Parameters.AddWithValue("contato", EmailContatoChat);
            myCommand.Connection = myConnection;
            myCommand.CommandType = CommandType.Text;


            try
            {
                myConnection.Open();

                OracleDataReader myReader = myCommand.ExecuteReader();
                while (myReader.Read())
                {
                    try
                    {
                        userProxy = myReader.GetString(0);

                    }
                    catch (Exception ex1)
                    {
                    }

                    try
                    {
                        senhaProxy = myReader.GetString(1);

                    }
                    catch (Exception ex1)
                    {
                    }

                    try
                    {
                        addressProxy = myReader.GetString(2);

                    }
                    catch (Exception ex1)
                    {
                    }

                    try
                    {
                        portProxy = myReader.GetString(3);

                    }
                    catch (Exception ex1)
                    {
                    }

                }
            }
            catch (Exception ex)
            {
                myCommand.Dispose();
                myConnection.Close();
                myConnection.Dispose();

                MessageBox.Show(ex.ToString(), "ERRO: ", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return;
            }
            finally
            {
                myCommand.Dispose();
                myConnection.Close();
                myConnection.Dispose(); ;
            }
        }

        /// <summary>
        /// Appends one line holding date, time, IP, machine name and text. The file is opened and
        /// closed on every call, so it can be deleted between calls as the size check does; Update
        /// repaints the form.
        /// </summary>
        private void GravarLogArquivo(string LogEscrever)
        {
            StreamWriter _Script = new StreamWriter(ArquivoLog, true);
            _Script.WriteLine(
                System.DateTime.Now.ToShortDateString() + " " +
                System.DateTime.Now.ToShortTimeString() + " " +
                Classe.EnderecoIP().ToString() + " " +
                Environment.MachineName + " " +
                LogEscrever + "\r");
            _Script.Close();
            this.Update();
        }

        /// <summary>
        /// Length in bytes, or 0 when the file is missing or can't be read, since FileInfo.Length
        /// throws for a missing file.
        /// </summary>
        private double TamanhoDoArquivo(string Arquivo)
        {
            try
            {
                FileInfo arquivo = new FileInfo(Arquivo);
                double tamanho = 0;
                tamanho = arquivo.Length;

                return tamanho;
            }
            catch
            {
                return 0;
            }
        }

        /// <summary>
        /// The close box only hides the window so the timer keeps running; closes for other
        /// reasons, such as Application.Exit or Windows shutdown, go through.
        /// </summary>
        private void FormAtualiza_FormClosing(object sender, FormClosingEventArgs e)
        {
            if (e.CloseReason == CloseReason.UserClosing)
            {
                e.Cancel = true;
                this.ShowInTaskbar = false;
                this.Visible = false;
                this.Hide();
                return;
            }
        }

        /// <summary>
        /// Unzips baixados\&lt;arquivo&gt;.zip, picks the destination by extension, renames an
        /// existing target to a numbered backup, moves the new file in and deletes the zip. It
        /// reports through codigoErroAtualizacao (1 success, 21 move failed, 23 unzip failed) and
        /// catches its own errors.
        /// </summary>
        private void MoverArquivos(string arquivo)
        {
            string pathTemp = "";
            string arquivoDescompactado = "";
            string arquivoMover = "";
            this.Update();

            try
            {
                string NomeDoArquivo;
                NomeDoArquivo = System.IO.Path.GetFileName(arquivo);
                NomeArquivo.Text = "Movendo: " + NomeDoArquivo;
                // Decompress returns the zip path without ".zip", so the archive must contain a
                // file of that name at its root for the existence check below to pass.
                arquivoDescompactado = Decompress(arquivo + ".zip");

                // Also covers Decompress failures, which return "" or a path that was never
                // extracted.
                if (!System.IO.File.Exists(arquivoDescompactado))
                {
                    codigoErroAtualizacao = 23;
                    GravarLogArquivo("Erro: Não foi possível descompactar arquivo " + arquivoDescompactado + ".");
                    return;
                }

                NomeDoArquivo = System.IO.Path.GetFileName(arquivoDescompactado);
                string extensao = System.IO.Path.GetExtension(arquivoDescompactado).ToLower();

                // .exe, .dll and .xml files go next to this program; everything else goes to
                // PathBelvebex. The name is appended directly, so PathBelvebex is expected to end
                // with a separator.
                if (extensao.Trim() == ".exe" || extensao.Trim() == ".dll" || extensao.Trim() == ".xml") pathTemp = appDirectory;
                else pathTemp = PathBelvebex;

                if (System.IO.File.Exists(pathTemp + NomeDoArquivo))
                {
                    try
                    {
                        // Tries app.dll.000, .001 and so on up to .998. When a move fails while
                        // the numbered name is free, the file itself can't be moved and the loop
                        // stops; when it fails because the name is taken, the next number is
                        // tried. Setting i to 999 ends the loop, and EliminarTemporarios removes
                        // these backups on the next pass.
                        for (int i = 0; i < 999; i++)
                        {
                            try
                            {
                                arquivoMover = pathTemp + NomeDoArquivo + "." + i.ToString().PadLeft(3, '0');
                                System.IO.File.Move(pathTemp + NomeDoArquivo, arquivoMover);
                                i = 999;
                            }
                            catch
                            {
                                if (!System.IO.File.Exists(arquivoMover)) i = 999;
                                 
                            }
                        }
                    }
                    catch (Exception ex)
                    {
                        GravarLogArquivo("Erro: Não foi possível mover arquivo para " + arquivoDescompactado + " para extensão zerada. Msg estendida " + ex.ToString());
                    }

                }

                try
                {
                    // If the old file could not be renamed, this move fails because the
                    // destination still exists, which gives code 21.
                    System.IO.File.Move(arquivoDescompactado, pathTemp + NomeDoArquivo);
                    codigoErroAtualizacao = 1;
                    GravarLogArquivo("Sucesso: " + NomeDoArquivo + ", codigo do arquivo: " + codigo_arquivo + " movido para " + pathTemp + NomeDoArquivo);
                }
                catch (Exception ex)
                {
                    codigoErroAtualizacao = 21;
                    GravarLogArquivo("Erro: Não foi possível mover arquivo para " + pathTemp + NomeDoArquivo + ", codigo do arquivo: " + codigo_arquivo + ".(Provavelmente em uso no momento). Msg estendida " + ex.ToString());
                }

                try
                {
                    // The zip is deleted whatever the move's outcome; after a failed move the
                    // extracted copy stays in baixados and is overwritten by the next extraction.
                    System.IO.File.Delete(appDirectory + "\\baixados\\" + arquivo + ".zip");
                }
                catch (Exception ex)
                {
                    GravarLogArquivo("Erro: Não foi possível excluir arquivo " + appDirectory + "\\baixados\\" + arquivo + ".zip. Msg estendida " + ex.ToString());
                }

            }
            catch (Exception ex)
            {
                codigoErroAtualizacao = 23;
                GravarLogArquivo("Erro: Não foi possível descompactar arquivo , codigo do arquivo: " + codigo_arquivo + arquivo + ". Mensagem estendida " + ex.ToString());
            }

        }

        /// <summary>
        /// Takes a name relative to baixados, e.g. "compras.fmx.zip", extracts every entry into
        /// baixados, overwriting existing files, and returns the full path minus its last
        /// extension, "...\baixados\compras.fmx". On error it sets code 23, logs, and returns
        /// whatever was computed so far ("" if the file couldn't be opened).
        /// </summary>
        public string Decompress(string arquivo)
        {
            string temp = "";

            try
            {
                // Opening with FileMode.Open makes a missing archive fail before any extraction;
                // FileShare.Read lets ZipFile.Read open the same file while this stream is held.
                System.IO.FileStream apathArquivo = new System.IO.FileStream(appDirectory + "baixados\\" + arquivo, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read);
                FileInfo arquivaInfo = new FileInfo(appDirectory + "baixados\\" + arquivo);
                string del = arquivaInfo.FullName;

                // Only the last extension is removed, and this happens before extraction, so the
                // value does not depend on what the archive contains.
                temp = del.Remove(del.Length - arquivaInfo.Extension.Length);

                string apathArquivo2 = appDirectory + @"baixados\" + arquivo;

                using (ZipFile zip = ZipFile.Read(apathArquivo2))
                {
                    foreach (ZipEntry e in zip)
                    {
                        // Entries keep their relative folders under baixados, so the returned path
                        // exists only when the matching entry sits at the archive root.
                        e.Extract(appDirectory + @"baixados\", ExtractExistingFileAction.OverwriteSilently);
                    }
                }

                apathArquivo.Close();
                apathArquivo.Dispose();
                return temp;
            }
            catch (Exception ex)
            {
                codigoErroAtualizacao = 23;
                GravarLogArquivo("Erro: Não foi possível descompactar arquivo " + arquivo + ". Msg estendida " + ex.ToString());

                return temp;
            }

        }

        /// <summary>
        /// Doubles single quotes so a value fits inside a '...' SQL literal, e.g. d'agua becomes
        /// d''agua; null becomes "".
        /// </summary>
        private string TextoSql(string valor)
        {
            return valor == null ? "" : valor.Replace("'", "''");
        }

        /// <summary>
        /// Three writes to the update server: the outcome record for this file, markers for the
        /// other server rows of the same file when the status is below 10, and this machine's
        /// version row. It always ends by resetting codigoErroAtualizacao to 0.
        /// </summary>
        private void GravarLogBelvebex(string arquivo, string codigo_arquivo, string pathArquivo, string data)
        {
            string plSql = "";

            //Grava log de Atualizado
            try
            {
                // Stores the current status as codigo_erro; the update query skips files with a
                // record at 10 or below in the matching scope.
                plSql = "insert into atualizacao.atualizados" +
                    "(codigo_arquivo, cnpj, ip, maquina, " +
                    " data_atualizado, local_arquivo, codigo_erro, " +
                    "sessao_atualizada, usuario_atualizado, chave) " +
                    " values ('" + TextoSql(codigo_arquivo) + "', '" + TextoSql(CNPJContrato) + "', '" +
                    Classe.EnderecoIP().ToString() + "', '" + Environment.MachineName +
                    "', sysdate, '" + TextoSql(PathBelvebex) + "', " +
                    codigoErroAtualizacao + ",'" + TextoSql(sessaoAmbiente) + "','" + TextoSql(Classe.DBNomeLogin(Convert.ToDecimal(usuarioAmbiente))) +
                    "', '" + TextoSql(chaveLicenca) + "')";
                OracleConnection myConnection = Classe.ConexaoAtualiza(updateServer);
                Classe.ExecutaDML(myConnection, plSql);
                myConnection.Close();
                myConnection.Dispose();

                //Grava log para nao baixar o arquivo na proxima Atualizacao
                if (codigoErroAtualizacao < 10)
                {

                    // Adds records with codigo_erro 2 for every server row with this file name
                    // that is not yet recorded in the same scope, using the same conditions as the
                    // update query, so older entries of a processed file are not offered again.
                    plSql = "insert into atualizacao.atualizados " +
                        "(codigo_arquivo, cnpj, ip, maquina, " +
                        "data_atualizado, local_arquivo, codigo_erro, " +
                        " usuario_atualizado, chave) " +
                        " select a.codigo, '" + TextoSql(CNPJContrato) + "', '" + Classe.EnderecoIP().ToString() + "', '" + Environment.MachineName +
                        "', sysdate, '" + TextoSql(PathBelvebex) + "', 2, '" + TextoSql(Classe.DBNomeLogin(Convert.ToDecimal(usuarioAmbiente))) +
                        "', '" + TextoSql(chaveLicenca) +
                        "' " +
                        " from atualizacao.robozenthi a " +
                        " where a.arquivo = '" + TextoSql(arquivo) + "' " +
                        " and not exists (select c.codigo_arquivo from atualizacao.atualizados c " +
                        " where c.codigo_arquivo = a.codigo " +
                        " and c.chave = '" + TextoSql(chaveLicenca) + "' " +
                        " AND ((a.tipo_atualizacao = 1) or (a.tipo_atualizacao = 4 and 'H' = '" + TextoSql(unidadeDisco) + "') or (upper(c.maquina) = '" + Environment.MachineName + "')) " +
                        " and c.codigo_erro <= 10)";
                    myConnection = Classe.ConexaoAtualiza(updateServer);
                    Classe.ExecutaDML(myConnection, plSql);
                    myConnection.Close();
                    myConnection.Dispose();
                }
            }
            catch (Exception ex)
            {
                GravarLogArquivo("Erro: Não foi possível gravar atualização na base Belvebex. Codigo arquivo " + codigo_arquivo + ".. Msg estendida " + ex.ToString());
            }
            this.Update();

            // Fresh instances so ProductVersion is read again after each processed file.
            this.Belvebex = new Belvebex.Belvebex();
            this.BelvebexNfe = new BelvebexNfe.FormEnvioNF();
            versaoRoboBelvebex = Application.ProductVersion.Trim().ToString();
            versaoBelvebex = Belvebex.ProductVersion.Trim().ToString();
            versaoNfe = BelvebexNfe.ProductVersion.Trim().ToString();

            try
            {
                plSql = "insert into atualizacao.clientes_maquina(codigo_licenca, maquina, usuario, versao_belvebex, versao_robozenthi, versao_nfe, ultima_atualizacao) " +
                     " values (" + codigoLicenca + ", '" + Environment.MachineName + "', '" + TextoSql(Classe.DBNomeLogin(Convert.ToDecimal(usuarioAmbiente))) + "', '" + TextoSql(versaoBelvebex) + "', '" + TextoSql(versaoRoboBelvebex) + "', '" + TextoSql(versaoNfe) + "', sysdate)";
                OracleConnection myConnection = Classe.ConexaoAtualiza(updateServer);
                bool deu = Classe.ExecutaDML(myConnection, plSql);
                myConnection.Close();
                myConnection.Dispose();

                // When the insert reports false, the existing row for this licence code and
                // machine name is updated with the same values instead.
                if (deu == false)
                {
                    plSql = "update atualizacao.clientes_maquina " +
                    " set usuario = '" + TextoSql(Classe.DBNomeLogin(Convert.ToDecimal(usuarioAmbiente))) + "', versao_belvebex = '" + TextoSql(versaoBelvebex) +
                    "', versao_robozenthi = '" + TextoSql(versaoRoboBelvebex) + "', versao_nfe = '" + TextoSql(versaoNfe) + "', ultima_atualizacao = sysdate" +
                    " where codigo_licenca = " + codigoLicenca + " and maquina = '" + Environment.MachineName + "'";
                    myConnection = Classe.ConexaoAtualiza(updateServer);
                    deu = Classe.ExecutaDML(myConnection, plSql);
                    myConnection.Close();
                    myConnection.Dispose();
                }
            }
            catch (Exception ex)
            {
                GravarLogArquivo("Erro: Não foi possível gravar versão da maquina na base Belvebex. . Msg estendida " + ex.ToString());
            }
            this.Update();

            // Reset so the next file, and the failure check at the end of CheckUpdate's loop,
            // start from 0.
            codigoErroAtualizacao = 0;

        }

        /// <summary>
        /// Creates baixados and its SQL and SQL\Atualizados subfolders under appDirectory, logging
        /// each new folder; a failure is logged and sets code 17, 18 or 19.
        /// </summary>
        private void CriarPastas()
        {
            try
            {
                if (!System.IO.Directory.Exists(appDirectory + "baixados"))
                {
                    System.IO.Directory.CreateDirectory(appDirectory + "baixados");
                    GravarLogArquivo("Criado a pasta " + appDirectory + "baixados");
                }
            }
            catch (Exception)
            {
                GravarLogArquivo("ERRO: Criação da pasta " + appDirectory + "baixados");
                codigoErroAtualizacao = 17;
            }

            try
            {
                if (!System.IO.Directory.Exists(appDirectory + @"\baixados\SQL"))
                {
                    System.IO.Directory.CreateDirectory(appDirectory + @"\baixados\SQL");
                    GravarLogArquivo("Criado a pasta " + appDirectory + @"\baixados\SQL");
                }
            }
            catch (Exception)
            {
                GravarLogArquivo("ERRO: Criação da pasta " + appDirectory + @"\baixados\SQL");
                codigoErroAtualizacao = 18;
            }

            try
            {
                if (!System.IO.Directory.Exists(appDirectory + @"\baixados\SQL\Atualizados"))
                {
                    System.IO.Directory.CreateDirectory(appDirectory + @"\baixados\SQL\Atualizados");
                    GravarLogArquivo("Criado a pasta " + appDirectory + @"\baixados\SQL\Atualizados");
                }
            }
            catch (Exception)
            {
                GravarLogArquivo("ERRO: Criação da pasta " + appDirectory + @"\baixados\SQL\Atualizados");
                codigoErroAtualizacao = 19;
            }
        }

        /// <summary>
        /// Deletes files matching *.0* in baixados, PathBelvebex and appDirectory, which covers the
        /// numbered backups (.000, .001, ...) MoverArquivos leaves when it replaces a file. In each
        /// folder the first failed delete, such as a file still in use, ends the loop for that
        /// folder, and the next folder is still tried.
        /// </summary>
        private void EliminarTemporarios()
        {
            string[] Filmes = new string[0];

            Filmes = System.IO.Directory.GetFiles(appDirectory + @"\baixados\", "*.0*");
            try
            {
                for (int i = 0; i <= Filmes.Length - 1; i++)
                {
                    string s = Filmes[i];
                    System.IO.File.Delete(Filmes[i]);
                }
            }
            catch (Exception)
            { }

            Filmes = System.IO.Directory.GetFiles(PathBelvebex, "*.0*");

            try
            {
                for (int i = 0; i <= Filmes.Length - 1; i++)
                {
                    string s = Filmes[i];
                    System.IO.File.Delete(Filmes[i]);
                }
            }
            catch (Exception)
            { }

            Filmes = System.IO.Directory.GetFiles(appDirectory, "*.0*");

            try
            {
                for (int i = 0; i <= Filmes.Length - 1; i++)
                {
                    string s = Filmes[i];
                    System.IO.File.Delete(Filmes[i]);
                }
            }
            catch (Exception)
            { }
        }

        #endregion

    }
}
