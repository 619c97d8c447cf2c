/*
 * Runs a one-click refresh of a local Oracle schema from a server schema. Session names come from
 * an XML list into two combo boxes, and the last choices are saved to and restored from a
 * parameters XML. BtProcessa_Click chains the steps: it checks the inputs, probes both databases,
 * runs exp.exe against the server session, drops and recreates the local user through a system
 * connection, runs imp.exe, checks the row count, and can then copy program files from the server
 * folder. All session lookups go through one shared ClasseBelvebex instance, so every step sets
 * Sessao before it reads connection data.
 */
using System;
using System.Data;
using System.Data.OracleClient;
using System.Text;
using System.Windows.Forms;
using System.IO;
using System.Xml;
using System.Diagnostics;
using System.Security.Cryptography;
using ClasseBelvebex;

namespace ExportaBanco
{
    public partial class FormExporta : Form
    {
        /// <summary>
        /// Shared by the local and server sessions. Its DB* values, PathBelvebex and RetornaNumero
        /// follow whichever Sessao was assigned last, so each step assigns Sessao, and calls
        /// ConexaoString when it reads DB* or PathBelvebex, right before use.
        /// </summary>
        ClasseBelvebex.ClasseBelvebex Classe = new ClasseBelvebex.ClasseBelvebex();
        /// <summary>
        /// "S" or "N". It is loaded from COPIAR_OBJETOS on startup, set from the checkbox on each
        /// run, and written back by CriaXML.
        /// </summary>
        String copiaObjetos = "S";
        /// <summary>
        /// Set by ExecutarDDL after each statement. Callers read it right after the call, because
        /// the next ExecutarDDL call resets it to false.
        /// </summary>
        private bool houveErro;

        public FormExporta()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Opens the folder picker at the current Oracle path, or at c:\ when the box holds one
        /// character or less, and stores the chosen folder with a trailing backslash.
        /// </summary>
        private void BtPastaOracle_Click(object sender, EventArgs e)
        {
            if (TxtPastaOracle.Text.Length > 1)
            {
                FolderDialogo.SelectedPath = TxtPastaOracle.Text;
            }
            else
            {
                FolderDialogo.SelectedPath = @"c:\";
            }

            FolderDialogo.ShowDialog();

            if (FolderDialogo.SelectedPath.ToString().Length > 0)
            {
                TxtPastaOracle.Text = FolderDialogo.SelectedPath.ToString().Trim() + @"\";
            }
        }

        /// <summary>
        /// AlimentaSessoes runs first so both combos have data sources before the saved
        /// SelectedValue strings are applied to them.
        /// </summary>
        private void FormExporta_Load(object sender, EventArgs e)
        {
            AlimentaSessoes();

            DataSet dst = new DataSet();

            try
            {
                if (File.Exists(@"c:\belvebex\paramImp.xml"))
                {
                    dst.ReadXml(@"c:\belvebex\paramImp.xml");

                    // Rows are read by column position in the order CriaXML writes them:
                    // PASTA_ORACLE, SESSAO_LOCAL, SESSAO_SERVIDOR, COPIAR_OBJETOS, SENHA_SYSTEM.
                    // Each row with a non-empty folder overwrites the fields, so the last such row
                    // wins.
                    for (Int32 i = 0; i <= dst.Tables[0].Rows.Count - 1; i++)
                    {
                        if (dst.Tables["parametro"].Rows[i][0].ToString().Length > 0)
                        {
                            TxtPastaOracle.Text = Convert.ToString(dst.Tables["parametro"].Rows[i][0]);
                            CbSessaoLocal.SelectedValue = Convert.ToString(dst.Tables["parametro"].Rows[i][1]);
                            CbSessaoServidor.SelectedValue = Convert.ToString(dst.Tables["parametro"].Rows[i][2]);
                            copiaObjetos = Convert.ToString(dst.Tables["parametro"].Rows[i][3]);
                            // The stored value is DPAPI ciphertext in Base64. LeSenha hands back
                            // anything it cannot decrypt unchanged.
                            TxtSenha.Text = LeSenha(Convert.ToString(dst.Tables["parametro"].Rows[i][4]));

                            if (copiaObjetos == "S")
                            {
                                ChkCopiaObjetos.Checked = true;
                            }
                            else
                            {
                                ChkCopiaObjetos.Checked = false;
                            }

                        }
                    }
                }
            }
            catch
            {
                MessageBox.Show("Erro: Nao foi possível ler a tabela de parâmetros do xml");
            }
            dst.Dispose();
        }

        /// <summary>
        /// Opens the connection for one statement and closes it in finally. This lets the caller
        /// pass the same unopened connection to several calls in a row. Failures are shown to the
        /// user and reported through houveErro, not thrown.
        /// </summary>
        private void ExecutarDDL(OracleConnection conn, string ddl)
        {
            houveErro = false;
            OracleCommand cmd = conn.CreateCommand();
            try
            {
                conn.Open();
                cmd.CommandText = ddl;
                cmd.ExecuteNonQuery();
            }
            catch(Exception error)
            {
                cmd.Dispose();
                conn.Close();
                MessageBox.Show("Erro: " + error.ToString());
                houveErro = true;
            }
            finally
            {
                cmd.Dispose();
                conn.Close();
                ddl = "";
            }

        }

        /// <summary>
        /// Each check below returns early and leaves the databases untouched. Work starts only
        /// after CriaXML has saved the parameters. From the dump onward, a failure stops the run at
        /// the step that failed, and the earlier steps are not undone.
        /// </summary>
        private void BtProcessa_Click(object sender, EventArgs e)
        {
            String parametros = "";
            String Sessao = CbSessaoLocal.SelectedValue.ToString();
            Classe.Sessao = Sessao;

            if (!File.Exists(TxtPastaOracle.Text + @"\exp.exe"))
            {
                MessageBox.Show("Por favor informe o caminho correto da pasta do Oracle ou do caminho onde está o exp.exe");
                this.Cursor = Cursors.Default;
                return;
            }

            if (TxtSenha.Text.Length == 0)
            {
                MessageBox.Show("Por favor informe a senha do system");
                this.Cursor = Cursors.Default;
                return;
            }

            // Exporting and importing the same session would drop the user whose data was just
            // exported.
            if (CbSessaoLocal.SelectedValue.ToString() == CbSessaoServidor.SelectedValue.ToString())
            {
                MessageBox.Show("A Sessão a ser importada não pode ser a mesma do servidor");
                this.Cursor = Cursors.Default;
                return;
            }

            if (ChkCopiaObjetos.Checked)
            {
                copiaObjetos = "S";
            }
            else
            {
                copiaObjetos = "N";
            }

            String[] exp;

            // Classe holds one session at a time. For each session, Sessao is set and
            // ConexaoString is called before PathBelvebex is read.
            Classe.Sessao = CbSessaoLocal.SelectedValue.ToString();
            Classe.ConexaoString();
            String PathLocal = Classe.PathBelvebex();

            Classe.Sessao = CbSessaoServidor.SelectedValue.ToString();
            Classe.ConexaoString();
            String Pathweb = Classe.PathBelvebex();


            // Only the first character is tested, so the local path must start with drive C, for
            // example "C:\belvebex\".
            if (PathLocal.Substring(0, 1).ToUpper() != "C")
            {
                MessageBox.Show("A sessão local não pode ser de uma rede");
                return;
            }

            MessageBox.Show("Para iniciar o processo de importaçao de dados, você precisa fechar o sistema no notebook e clicar em Ok");

            CriaXML();
            this.Cursor = Cursors.WaitCursor;

            //testa se tem resposta do banco local
            try
            {
                // ExecutaDML connects as system to the local session's address. It is used here
                // only as a reachability probe, and its result string is ignored.
                ExecutaDML("select to_char(sysdate,'DD/MM/YYYY HH24:MI') from dual");
            }
            catch (Exception erro)
            {
                MessageBox.Show("Não foi possível conectar com o banco de dados deste equipamento. " + erro.ToString());
                this.Cursor = Cursors.Default;
                return;
            }

            Classe.Sessao = Sessao;

            Decimal totalWeb = new Decimal(0);


           

            //testa se tem resposta do banco da rede = se o programa existe

            LblMensagem.Text = "Mensagem: Tentando acesso ao servidor remoto";
            this.Update();

            // RetornaNumero runs against whatever session Classe holds, so the server session is
            // set just for this count.
            Classe.Sessao = CbSessaoServidor.SelectedValue.ToString();

            totalWeb = new Decimal(0);
            try
            {
                totalWeb = Classe.RetornaNumero("select count(*) from sist_programas");
            }
            catch (Exception erro)
            {
                MessageBox.Show("Não foi possível conectar com o banco de dados do Servidor. " + erro.ToString());
                this.Cursor = Cursors.Default;
                return;
            }
            Classe.Sessao = Sessao;

          



            //exporta o banco

            LblMensagem.Text = "Mensagem: Exportando banco de dados";
            this.Update();
            // The export runs as the server session's own user, with that user's stored password
            // and service name.
            Classe.Sessao = CbSessaoServidor.SelectedValue.ToString();
            Classe.ConexaoString();
            String user = Classe.DBUsuario;
            String senha = Classe.DBSenha;
            String banco = Classe.DBBanco;

            //gera o novo dmp
            try
            {
                // The dump file path here must match the file= path given to imp.exe later,
                // because the import reads the file this step writes.
                parametros = user + "/" + senha + "@" + banco + " file=c:\\belvebex\\belvebex.dmp buffer=54000";
                using (Process processo = System.Diagnostics.Process.Start(TxtPastaOracle.Text + @"\exp.exe", parametros))
                {
                    processo.WaitForExit();
                    // A non-zero exit code from exp.exe stops the run before the local user is
                    // dropped.
                    if (processo.ExitCode != 0)
                    {
                        MessageBox.Show("Houve o erro no processo de exportação. Código de saída: " + processo.ExitCode.ToString());
                        this.Cursor = Cursors.Default;
                        return;
                    }
                }
            }
            catch (Exception error)
            {
                MessageBox.Show("Houve o erro no processo de exportação: Parâmetros: " + parametros + error.ToString());
                return;
            }

            //Deleta o usuario atual
            LblMensagem.Text = "Mensagem: Excluindo usuário atual para importação";
            this.Update();
            // The user to replace, and the password it is recreated with, come from the local
            // session's settings and not from the server's.
            Classe.Sessao = CbSessaoLocal.SelectedValue.ToString();
            Classe.ConexaoString();
            user = Classe.DBUsuario;
            senha = Classe.DBSenha;
            banco = Classe.DBBanco;

            

            // Connects as system with the typed password. DDL on other users needs these rights,
            // and the target user is about to be dropped.
            OracleConnection con = ConexaoSystem();

            // CASCADE removes the user together with all of its objects. houveErro is not read
            // after this call, so only the create and grant steps below stop the run.
            parametros = "drop user " + user + " cascade";
            ExecutarDDL(con,parametros);

            //cria o novo usuario
            LblMensagem.Text = "Mensagem: Criando o usuário para importação";
            this.Update();
            // The new user is created in the tablespaces named dados and temp, which must exist in
            // the local database.
            parametros = "create user " + user + " identified by " + senha + @" default tablespace dados  temporary tablespace temp";
            ExecutarDDL(con, parametros);
            if (houveErro)
            {
                this.Cursor = Cursors.Default;
                return;
            }

            // DBA rights let the full import below create every object from the dump under this
            // user.
            parametros = "grant dba to " + user;
            ExecutarDDL(con, parametros);
            if (houveErro)
            {
                this.Cursor = Cursors.Default;
                return;
            }

            con.Dispose();
            con.Close();

            LblMensagem.Text = "Mensagem: Importando banco de dados";
            this.Update();
            // Classe is set back to the local session so the import and the row-count check below
            // target the rebuilt schema.
            Classe.Sessao = CbSessaoLocal.SelectedValue.ToString();
            Classe.ConexaoString();
            user = Classe.DBUsuario;
            senha = Classe.DBSenha;
            banco = Classe.DBBanco;

            //importa o banco
            try
            {
                // full=Y imports everything in the dump file, and imp.exe writes its log next to
                // the dump.
                parametros = user + "/" + senha + "@" + banco + " file=c:\\belvebex\\belvebex.dmp buffer=54000 full=Y log=c:\\belvebex\\impzenthi.log";
                using (Process processo = System.Diagnostics.Process.Start(TxtPastaOracle.Text + @"\imp.exe", parametros))
                {
                    // The exit code of imp.exe is not checked. The check that the import worked is
                    // the row count that follows.
                    processo.WaitForExit();
                }
            }
            catch (Exception error)
            {
                MessageBox.Show("Houve o erro no processo de importação: " + error.ToString());
                this.Cursor = Cursors.Default;
                return;
            }

            //teste da importação
            totalWeb = new Decimal(0);
            try
            {
                // A count of zero means sist_programas is empty after the import, so the run stops
                // before any files are copied.
                totalWeb = Classe.RetornaNumero("select count(*) from sist_programas");
                if (totalWeb == 0)
                {
                    MessageBox.Show("Houve erro na importação. O numero de registros importados foi zero. ");
                    this.Cursor = Cursors.Default;
                    return;
                }
            }
            catch (Exception error)
            {
                MessageBox.Show("Houve erro na importação. O numero de registros importados foi zero. " + error.ToString());
                this.Cursor = Cursors.Default;
                return;
            }

            // copia os.objetos.do.servidor

            if (copiaObjetos == "S")
            {
                LblMensagem.Text = "Mensagem: Copiando objetos do servidor";
                this.Update();

                // Copies the top-level files of the server program folder, then the logomarcas and
                // tabelas subfolders. Each existing local file is deleted first because File.Copy
                // without the overwrite flag throws when the target exists.
                exp = Directory.GetFiles(Pathweb, "*.*");
                try
                {
                    for (int i = 0; i <= exp.Length - 1; i++)
                    {
                        String Nome = Path.GetFileName(exp[i]);
                        if (File.Exists(PathLocal + Nome))
                        {
                            File.Delete(PathLocal + Nome);
                        }
                        File.Copy(exp[i], PathLocal + Nome);
                    }
                }
                catch (Exception erro)
                {
                    MessageBox.Show("Não foi possível copiar arquivos objetos do servidor. Mensagem: " + erro.ToString());
                    return;
                }

                // Files are read from the logomarcas subfolder under the server path and written
                // to the same subfolder under the local path.
                exp = Directory.GetFiles(Pathweb + "\\logomarcas\\", "*.*");
                try
                {
                    for (int i = 0; i <= exp.Length - 1; i++)
                    {
                        String Nome = Path.GetFileName(exp[i]);
                        if (File.Exists(PathLocal + "\\logomarcas\\" + Nome))
                        {
                            File.Delete(PathLocal + "\\logomarcas\\" + Nome);
                        }
                        File.Copy(exp[i], PathLocal + "\\logomarcas\\" + Nome);
                    }
                }
                catch (Exception erro)
                {
                    MessageBox.Show("Não foi possível copiar arquivos logomarcas do servidor. Mensagem: " + erro.ToString());
                    return;
                }

                // Same delete-then-copy step for the tabelas subfolder. A failure stops the run
                // before the success message.
                exp = Directory.GetFiles(Pathweb + "\\tabelas\\", "*.*");
                try
                {
                    for (int i = 0; i <= exp.Length - 1; i++)
                    {
                        String Nome = Path.GetFileName(exp[i]);
                        if (File.Exists(PathLocal + "\\tabelas\\" + Nome))
                        {
                            File.Delete(PathLocal + "\\tabelas\\" + Nome);
                        }
                        File.Copy(exp[i], PathLocal + "\\tabelas\\" + Nome);
                    }
                }
                catch (Exception erro)
                {
                    MessageBox.Show("Não foi possível copiar arquivos tabelas do servidor. Mensagem: " + erro.ToString());
                    return;
                }




            }

            LblMensagem.Text = "Mensagem: Banco importado com sucesso";
            this.Cursor = Cursors.Default;
            MessageBox.Show("Banco importado com sucesso");
        }

        /// <summary>
        /// Builds a full TNS descriptor from the local session's IP, port and SID. The SID is
        /// placed in SERVICE_NAME, and the connection logs in as system with the password from
        /// TxtSenha. It returns the connection unopened, so callers open and close it. As a side
        /// effect, Classe is left set to the local session.
        /// </summary>
        private OracleConnection ConexaoSystem()
        {
            Classe.Sessao = CbSessaoLocal.SelectedValue.ToString();
            Classe.ConexaoString();

            string porta = Classe.DBPorta;
            string sid = Classe.DBSid;
            string usuario = "system";
            string senha = TxtSenha.Text;
            string ip = Classe.DBIP;


            String banco = "DATA SOURCE= (DESCRIPTION = (ADDRESS = (PROTOCOL = TCP)(HOST = " + ip + ")(PORT = " + porta + ")) " +
                        " (CONNECT_DATA =  (SERVER = DEDICATED) (SERVICE_NAME = " + sid + ")  ) ); Persist Security Info=True;User ID=" + usuario + "" +
                        ";Password=" + senha;

            OracleConnection conexao = new OracleConnection(banco);

            return conexao;
        }

        /// <summary>
        /// Reads the session list from the path given by VerificaArquivoDBA and binds both combos
        /// to the NOME column, which serves as both the display text and the value. If the file
        /// does not exist, the combos stay empty.
        /// </summary>
        public void AlimentaSessoes()
        {
            DataSet dst = new DataSet();
            DataSet dst1 = new DataSet();

            String path = Classe.VerificaArquivoDBA();

            //carrega as.sessoes.local.e.de.rede
            try
            {
                if (File.Exists(path))
                {
                    dst.ReadXml(path);

                    // The sort makes the combo items appear in alphabetical order of NOME.
                    DataView dv = new DataView(dst.Tables[0]);
                    dv.Sort = "NOME";

                    //a tabela é lida novamente como fonte de dados para a
                    //combo local não atrapalhar a outra combo quando o usuario
                    //escolher uma sessao....

                    dst1.ReadXml(path);

                    DataView dv1 = new DataView(dst1.Tables[0]);
                    dv1.Sort = "NOME";

                    CbSessaoLocal.DataSource = dv;
                    CbSessaoLocal.DisplayMember = "NOME";
                    CbSessaoLocal.ValueMember = "NOME";


                    CbSessaoServidor.DataSource = dv1;
                    CbSessaoServidor.DisplayMember = "NOME";
                    CbSessaoServidor.ValueMember = "NOME";


                }
                dst.Dispose();
                dst1.Dispose();
            }
            catch (Exception)
            {
                MessageBox.Show("Não foi possível encontrar a tabela de sessões na rede.");
            }
        }

        /// <summary>
        /// Rewrites the parameters file with a single parametro element under the root. The element
        /// order must stay in step with the column positions read in FormExporta_Load.
        /// </summary>
        public void CriaXML()
        {
            try
            {
                XmlTextWriter textWriterx = null;
                try
                {
                    if (!File.Exists(@"c:\belvebex\paramImp.xml"))
                    {
                        File.Delete(@"c:\belvebex\paramImp.xml");
                    }
                    textWriterx = new XmlTextWriter(@"c:\belvebex\paramImp.xml", null);
                }
                catch (Exception)
                {
                    MessageBox.Show("Nao foi possivel gravar os parametros. Erro na criacao do arquivo xml");
                }

                // If the writer could not be created, textWriterx is still null here. The
                // NullReferenceException this causes is caught by the outer catch.
                textWriterx.WriteStartDocument();
                textWriterx.Formatting = Formatting.Indented;
                textWriterx.WriteComment("Arquivos.de.parametros");
                textWriterx.WriteStartElement("sessao.banco.dados");

                //Inicia
                {
                    //inicia
                    textWriterx.WriteStartElement("parametro");
                    textWriterx.WriteElementString("PASTA_ORACLE", TxtPastaOracle.Text);
                    textWriterx.WriteElementString("SESSAO_LOCAL", CbSessaoLocal.SelectedValue.ToString());
                    textWriterx.WriteElementString("SESSAO_SERVIDOR", CbSessaoServidor.SelectedValue.ToString());
                    textWriterx.WriteElementString("COPIAR_OBJETOS", copiaObjetos);
                    // The system password is saved encrypted and never as plain text.
                    textWriterx.WriteElementString("SENHA_SYSTEM", GravaSenha(TxtSenha.Text));
                    textWriterx.WriteEndElement();
                    //termina

                    textWriterx.WriteWhitespace('\n'.ToString());
                }

                //Termina
                textWriterx.WriteFullEndElement();
                textWriterx.Close();
            }
            catch (Exception error)
            {
                MessageBox.Show(error.ToString());
                return;
            }
        }

        /// <summary>
        /// Encrypts the UTF-8 bytes with DPAPI in CurrentUser scope and returns the result as
        /// Base64. A null input is treated as an empty string. Only the same Windows user can
        /// decrypt the value.
        /// </summary>
        private static string GravaSenha(string valor)
        {
            byte[] dados = ProtectedData.Protect(Encoding.UTF8.GetBytes(valor ?? ""), null, DataProtectionScope.CurrentUser);
            return Convert.ToBase64String(dados);
        }

        /// <summary>
        /// Reverses GravaSenha. If the value is not valid Base64 or cannot be decrypted, for
        /// example because another Windows user wrote it, the input comes back as it was.
        /// </summary>
        private static string LeSenha(string valor)
        {
            try
            {
                byte[] dados = ProtectedData.Unprotect(Convert.FromBase64String(valor), null, DataProtectionScope.CurrentUser);
                return Encoding.UTF8.GetString(dados);
            }
            catch (FormatException)
            {
                return valor;
            }
            catch (CryptographicException)
            {
                return valor;
            }
        }

        /// <summary>
        /// Disposes the form and its designer components as the window closes.
        /// </summary>
        private void FormExporta_FormClosing(object sender, FormClosingEventArgs e)
        {
            Dispose();
        }

        /// <summary>
        /// Runs a query against the local session as system and returns column 0 of the last row
        /// read. It returns "" when there are no rows or when an error was shown. GetString needs a
        /// text column, which is why the probe query wraps sysdate in to_char.
        /// </summary>
        public String ExecutaDML(string sql)
        {
            String retorno = "";

            OracleConnection conEntrada = ConexaoSystem();
            OracleCommand comEntrada = new OracleCommand(sql);
            comEntrada.Connection = conEntrada;
            comEntrada.CommandType = CommandType.Text;
            OracleDataReader dr;
            try
            {
                conEntrada.Open();
                dr = comEntrada.ExecuteReader();
                while (dr.Read())
                {
                    retorno = dr.GetString(0);
                }
            }
            catch (Exception error)
            {
                MessageBox.Show("Erro: Nao foi possivel conectar ao banco de dados " + error.ToString());
               
            }

            finally
            {
                comEntrada.Dispose();
                conEntrada.Close();
                conEntrada.Dispose();
            }
            return retorno;
        }

      
    }
}
