/*
 * Connects an Oracle database to a fiscal-coupon workflow through a Windows Forms window. It
 * writes fixed-width remessa text files for the coupon system, imports fixed-width return files
 * back into the coupon tables, and posts an order as XML through a web-reference proxy. When
 * started with an order code (-c), Form1_Load parses the command line, imports any new return
 * files, writes a remessa for that order, pauses, then sends either a dav or a pv document and
 * exits. Without an order code the form stays minimized and waits for its two buttons, which write
 * catalogue-wide remessas of products or payment conditions. All methods share the empresa, filial
 * and pedido fields set during load. Each generated or imported file is logged in
 * coml_arquivo_ecf, and the highest codigo per type there numbers the next file.
 */
namespace webservice
{
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Data;
    using System.Data.OracleClient;
    using System.Drawing;
    using System.IO;
    using System.Text;
    using System.Threading;
    using System.Windows.Forms;
    using webservice.WebReference;

    /// <summary>
    /// Keeps the company, branch, user and order taken from the command line, and one Classe helper
    /// that hands out connections, commands and single-value queries. Each generator method opens
    /// and disposes a separate connection for every query instead of keeping one open.
    /// </summary>
    public class Form1 : Form
    {
        /// <summary>
        /// Session text copied from the -s argument and passed to Classe.Sessao during load, before
        /// the first query that this form's code issues.
        /// </summary>
        private string Sessao;
        private IContainer components;
        /// <summary>
        /// Raw text of the -e argument. Form1_Load requires it to be non-empty and converts it into
        /// _empresa, so a non-numeric value throws there.
        /// </summary>
        public string empresaAmbiente = "";
        /// <summary>
        /// _empresa and _filial are concatenated directly into almost every where clause. They stay
        /// 0 until Form1_Load converts the -e and -f arguments.
        /// </summary>
        private int _empresa = 0;
        private int _filial = 0;
        /// <summary>
        /// Written into the LOGIN column of every imported coupon row; Form1_Load replaces the
        /// initial value with the -u argument.
        /// </summary>
        private int _usuario = 0x19;
        /// <summary>
        /// The only helper instance, shared by all methods. Form1_Load sets its Sessao before the
        /// form issues its own queries.
        /// </summary>
        private readonly ClasseBelvebex.ClasseBelvebex Classe = new ClasseBelvebex.ClasseBelvebex();
        public string filialAmbiente = "";
        /// <summary>
        /// Host read from the database just before each web-service call and used to rebuild
        /// web.Url, so the endpoint follows the database setting on every run.
        /// </summary>
        private string ip_servidor = "";
        public string programaAmbiente = "";
        public string sessaoAmbiente = "";
        private string tituloPrograma = "";
        private Label label1;
        private Label label2;
        private Label label3;
        private Button bt_cond_pagto;
        private Button btProdutos;
        private TextBox tbNota;
        private TextBox tbXML;
        /// <summary>
        /// Web-reference proxy. gerar_venda and gerar_prevenda overwrite its Url before calling
        /// gravarDav or gravarPv.
        /// </summary>
        private PrincipalService web = new PrincipalService();
        public string usuarioAmbiente = "";
        /// <summary>
        /// Order code from -c. When it is empty, Form1_Load runs no import, no remessa and no send.
        /// Most queries pass it as the :pedido bind; a few splice it in after doubling its single
        /// quotes.
        /// </summary>
        public string v_codigo_pedido = "";
        /// <summary>
        /// With the default 'S', gerar_venda appends a financeiro block of installments; the -x
        /// argument can change this value.
        /// </summary>
        public string v_financeiro = "S";
        /// <summary>
        /// 'D' selects gerar_venda and the customer 004 record in gerar_remessa. Any other value
        /// from -y selects gerar_prevenda, and an empty -y value is reset to 'D' during load.
        /// </summary>
        public string v_tipo_cupom = "D";

        /// <summary>
        /// Only builds the controls. Argument parsing and all other work happen in Form1_Load when
        /// the form loads.
        /// </summary>
        public Form1()
        {
            this.InitializeComponent();
        }

        /// <summary>
        /// Writes a remessa with every payment condition and its detail rows for the current
        /// company and branch, then logs the file in coml_arquivo_ecf. The file holds a 001 header,
        /// one 009 per coml_cupom_cond_pagto row, one 024 per coml_cupom_cond_pagto_det row, and a
        /// 099 trailer with the detail count. The 009 and 024 lines are assembled inside SQL with
        /// lpad and rpad, so the C# side only copies the linha column.
        /// </summary>
        private void gerar_cond_pagto()
        {
            string linha = string.Empty;
            string pstrQuery = string.Empty;
            int linhas = 0;
            string numeroArquivo = string.Empty;
            string dataGeracao = string.Empty;
            string cnpj = string.Empty;
            string horario = string.Empty;
            // The next remessa number is the highest REM codigo plus one, zero-padded to six
            // digits. With a highest codigo of 41 this gives '000042' and the file RM000042.R; an
            // empty table gives nvl(...,0)+1, which is '000001'. The number is taken only by the
            // insert at the end of the method.
            numeroArquivo = this.Classe.DBRetornaValor("\tselect lpad(to_char(nvl(max(codigo),0)+1),6,'0') from coml_arquivo_ecf  where empresa = " + this._empresa + " and filial = " + this._filial + " and tipo_arquivo = 'REM' and sequencia = 1");
            // The writer below opens in append mode, so a leftover file with the same number, from
            // a run that never reached the logging insert, is deleted first. FileInfo.Delete does
            // nothing when the file does not exist.
            new FileInfo(@"H:\Belvebex\Opaf\Monitora\Remessa\RM" + numeroArquivo + ".R").Delete();
            StreamWriter writer = new StreamWriter(@"H:\Belvebex\Opaf\Monitora\Remessa\RM" + numeroArquivo + ".R", true);
            try
            {
                OracleConnection cn = this.Classe.ConexaoBanco();
                // Reads today's date as ddmmyyyy, the time as hh24miss and the CNPJ padded to 14
                // characters. If sist_empresa has no row for the pair, the three strings stay
                // empty and the header comes out shorter.
                OracleCommand command = this.Classe.ConexaoComando(" select " + "to_char(sysdate, 'ddmmyyyy') data_geracao" + ", rpad(a.cnpj,14,' ') cnpj" + ", to_char(sysdate, 'hh24miss') horario from sist_empresa a" + "  where a.empresa = " + this._empresa + " and a.filial = " + this._filial);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        dataGeracao = reader["data_geracao"].ToString();
                        cnpj = reader["cnpj"].ToString();
                        horario = reader["horario"].ToString();
                    }
                }
                catch (Exception exception)
                {
                    // When a query fails, the writer is closed and the method returns before the
                    // 099 trailer and the logging insert. The partial file is left behind, and the
                    // next run deletes it because it computes the same number.
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                // Header layout: 001, CNPJ (14), REM, date (8), time (6), then the literal
                // 0000011. With all fields filled this is 41 characters.
                linha = "001" + cnpj + "REM" + dataGeracao + horario + "0000011";
                writer.WriteLine(linha);
                // SQL builds each 009 line as: code (2, zero-padded), description padded to 30 and
                // then again to 20, tipo, vista_prazo, literal 999, tipo_tef or a space, ativo,
                // limite_troco times 100 padded to 13, and four one-character flags. A
                // limite_troco of 50 becomes 5000 and is written as 0000000005000.
                pstrQuery = " select '009'||lpad(to_char(codigo),2,'0')||rpad(descricao,30,' ')|| rpad(descricao,20,' ')|| rpad(tipo,1,' ')||rpad(vista_prazo,1,' ')||999||rpad(nvl(tipo_tef,' '),1,' ')||rpad(ativo,1,' ')||lpad(to_char(nvl(limite_troco*100,0)),13,'0')||rpad(valida_credito,1,' ')||rpad(cliente_vinculado,1,' ')||rpad(cliente_cadastrado,1,' ')||rpad(cliente_ativo,1,' ') linha  from coml_cupom_cond_pagto  where empresa = " + this._empresa + " and filial = " + this._filial;
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(pstrQuery);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        linha = reader["linha"].ToString();
                        // linhas counts only detail records, never the 001 header or the 099
                        // trailer, so the trailer reports the number of 009 plus 024 lines.
                        linhas++;
                        writer.WriteLine(linha);
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                // Each 024 line is: code (4), description (30), valor_minimo times 100 (13),
                // prazos padded to 200, four perc_ columns times 100 padded to 13 (2.5 becomes
                // 250, written as 0000000000250), limite_alter_dias (3), the parent condition code
                // (2), then tipo_juros and status.
                pstrQuery = " select '024'||lpad(to_char(codigo),4,'0')||rpad(descricao,30,' ')|| lpad(to_char(nvl(valor_minimo*100,0)),13,'0')||rpad(prazos,200,' ')|| lpad(to_char(nvl(perc_desc_padrao*100,0)),13,'0')||lpad(to_char(nvl(perc_acresc_padrao*100,0)),13,'0')||lpad(to_char(nvl(perc_desc_max_oper*100,0)),13,'0')||lpad(to_char(nvl(perc_desc_max_super*100,0)),13,'0')||lpad(to_char(limite_alter_dias),3,'0')||lpad(to_char(codigo_cond_pagto),2,'0')||tipo_juros||status linha  from coml_cupom_cond_pagto_det  where empresa = " + this._empresa + " and filial = " + this._filial;
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(pstrQuery);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        linha = reader["linha"].ToString();
                        linhas++;
                        writer.WriteLine(linha);
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
            }
            catch
            {
                // This outer catch receives failures from the helper calls that create connections
                // and commands, which sit outside the inner try blocks. It closes the writer and
                // returns without showing a message and without logging the file.
                writer.Close();
                return;
            }
            // The trailer carries the detail count as ten digits: 7 detail lines give
            // 0990000000007.
            string contagem = linhas.ToString("D10");
            linha = "099" + contagem;
            writer.WriteLine(linha);
            writer.Close();
            OracleConnection conexao = this.Classe.ConexaoBanco();
            // Logging the file with codigo equal to numeroArquivo is what moves the next REM
            // number forward. numeroArquivo goes in without quotes, so '000042' is read as the
            // number 42. The pedido column gets the current order code, which is empty when the
            // method is started from the button.
            OracleCommand comando = this.Classe.ConexaoComando("insert into coml_arquivo_ecf (codigo, sequencia, arquivo, data_geracao, tipo_arquivo,empresa, filial, pedido)  values (" + numeroArquivo + ", 1, 'RM" + numeroArquivo + ".R', sysdate, 'REM', " + this._empresa + ", " + this._filial + ", :pedido)");
            comando.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
            try
            {
                comando.Connection = conexao;
                comando.CommandType = CommandType.Text;
                conexao.Open();
                comando.ExecuteNonQuery();
                conexao.Close();
            }
            catch (Exception exception)
            {
                MessageBox.Show("Erro: " + exception);
                comando.Dispose();
                conexao.Dispose();
                conexao.Close();
                return;
            }
            comando.Dispose();
            conexao.Dispose();
            conexao.Close();
            // The success message appears only after the file has been written and logged; every
            // earlier error path returns before it.
            MessageBox.Show("Remessa de condições de pagamento gerada com sucesso!");
        }

        /// <summary>
        /// Writes a catalogue-wide remessa with one 005 and one 006 record per product and logs it
        /// as REM, using the same numbering, delete-then-append and error exits as
        /// gerar_cond_pagto. It covers products whose tipo_produto is not 'S', that have a
        /// classif_fiscal and have a positive preco_vista in table 999 or in no table. The per-row
        /// code matches the item loop of gerar_remessa; only the source of the price differs.
        /// </summary>
        private void gerar_produtos()
        {
            string linha = string.Empty;
            string consulta = string.Empty;
            int linhas = 0;
            string numeroArquivo = string.Empty;
            string dataGeracao = string.Empty;
            string cnpj = string.Empty;
            string horario = string.Empty;
            string custoMedio = string.Empty;
            string ativoInativo = string.Empty;
            string situacaoTributaria = string.Empty;
            string tributacao = string.Empty;
            string codigoAliquota = string.Empty;
            string preco = string.Empty;
            numeroArquivo = this.Classe.DBRetornaValor("\tselect lpad(to_char(nvl(max(codigo),0)+1),6,'0') from coml_arquivo_ecf  where empresa = " + this._empresa + " and filial = " + this._filial + " and tipo_arquivo = 'REM' and sequencia = 1");
            new FileInfo(@"H:\Belvebex\Opaf\Monitora\Remessa\RM" + numeroArquivo + ".R").Delete();
            StreamWriter writer = new StreamWriter(@"H:\Belvebex\Opaf\Monitora\Remessa\RM" + numeroArquivo + ".R", true);
            try
            {
                OracleConnection cn = this.Classe.ConexaoBanco();
                OracleCommand command = this.Classe.ConexaoComando(" select " + "to_char(sysdate, 'ddmmyyyy') data_geracao" + ", rpad(a.cnpj,14,' ') cnpj" + ", to_char(sysdate, 'hh24miss') horario from sist_empresa a" + "  where a.empresa = " + this._empresa + " and a.filial = " + this._filial);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        dataGeracao = reader["data_geracao"].ToString();
                        cnpj = reader["cnpj"].ToString();
                        horario = reader["horario"].ToString();
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                linha = "001" + cnpj + "REM" + dataGeracao + horario + "0000011";
                writer.WriteLine(linha);
                // preco_vista is truncated, not rounded, to two decimals and its dot is removed,
                // which leaves whole cents: 12.349 gives '12.34' and then '1234'. The ncm column
                // passes classif_fiscal through two database functions, and the result is later
                // padded to 8 characters.
                consulta = " select a.produto" + ", rpad(f_sist_translate(a.desc_produto), 40, ' ') desc_produto" + ", a.unidade_uso" + ", rpad(f_sist_translate(a.desc_complementar), 30, ' ') desc_complementar" + ", decode(a.data_inativo, null, 'A', 'I') inativo" + ", nvl(a.situacao_tributaria, 0) situacao_tributaria" + ", replace(ltrim(to_char(trunc(b.preco_vista,'2'),'999999999.99')),'.','') preco_unitario" + ", f_sist_tira_char(f_fisc_ncm(a.classif_fiscal)) ncm " + "  from v_enge_produto_cadastro a, cust_produto_venda b" + "  where a.empresa = " + this._empresa + " and b.filial = " + this._filial + " and a.tipo_produto <> 'S'" + "  and a.produto = b.produto " + "  and b.empresa = a.empresa" + "  and b.preco_vista > 0" + "  and (b.codigo_tabela = 999 or b.codigo_tabela is null)" + "  and a.classif_fiscal is not null";
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(consulta);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        // The average cost comes from one extra query per product, run while the
                        // main reader is still open. It is truncated to three decimals and the dot
                        // is removed, so 4.5 becomes '4500' and is written as 0000000004500; an
                        // empty result pads to thirteen zeros.
                        custoMedio = this.Classe.DBRetornaValor("select " + " replace(ltrim(to_char(trunc(nvl(b.custo_medio,0),'3'),'999999999.999')),'.','') from cust_produto_compra b" + "  where b.produto = '" + reader["produto"].ToString().Replace("'", "''") + "' and b.empresa = " + this._empresa + " and b.filial = " + this._filial + " and rownum = 1" + "  order by ultima_atualizacao desc ");
                        ativoInativo = reader["inativo"].ToString();
                        situacaoTributaria = reader["situacao_tributaria"].ToString();
                        // situacao_tributaria maps to a one-letter tributacao: 0 or 20 give T; 10,
                        // 30, 60 or 70 give F; 40 gives I; any other value gives N. Only T gets
                        // the aliquot code 1700, and every other letter gets 0000.
                        if ((situacaoTributaria == "0") || (situacaoTributaria == "20"))
                        {
                            tributacao = "T";
                        }
                        else if ((((situacaoTributaria == "10") || (situacaoTributaria == "30")) || (situacaoTributaria == "60")) || (situacaoTributaria == "70"))
                        {
                            tributacao = "F";
                        }
                        else if (situacaoTributaria == "40")
                        {
                            tributacao = "I";
                        }
                        else
                        {
                            tributacao = "N";
                        }
                        if (tributacao == "T")
                        {
                            codigoAliquota = "1700";
                        }
                        else
                        {
                            codigoAliquota = "0000";
                        }
                        // PadRight and PadLeft only widen and never cut. A value longer than its
                        // width therefore lengthens the fixed-width record and shifts every field
                        // after it.
                        string produto = reader["produto"].ToString().PadRight(20, ' ');
                        string descricao = reader["desc_produto"].ToString().PadRight(40, ' ');
                        string unidade = reader["unidade_uso"].ToString().PadRight(3, ' ');
                        string complemento = reader["desc_complementar"].ToString().PadRight(30, ' ');
                        string ncm = reader["ncm"].ToString().PadRight(8, ' ');
                        preco = reader["preco_unitario"].ToString().PadLeft(13, '0');
                        string vazio = string.Empty;
                        // 005 layout: product (20), description (40), unit (3), complement (30),
                        // two blank 30-character fields, A or I, situation zero-padded to 3 (60
                        // becomes 060), tributacao, aliquot code (4), literal T, average cost
                        // (13), the literal UF 0 N, NCM (8), then 00S.
                        linha = "005" + produto + descricao + unidade + complemento + vazio.PadRight(30, ' ') + vazio.PadRight(30, ' ') + ativoInativo + situacaoTributaria.PadLeft(3, '0') + tributacao + codigoAliquota + "T" + custoMedio.PadLeft(13, '0') + "UF 0 N" + ncm + "00S";
                        linhas++;
                        writer.WriteLine(linha);
                        // The 006 record repeats the same padded product code, then the literal
                        // 999, seven spaces and the price in cents padded to 13 ('1234' becomes
                        // 0000000001234). Each product therefore adds two to linhas.
                        linha = "006" + produto + "999" + vazio.PadRight(7, ' ') + preco;
                        linhas++;
                        writer.WriteLine(linha);
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
            }
            catch
            {
                // Same silent exit as in gerar_cond_pagto: the file is left without a trailer and
                // without a coml_arquivo_ecf row.
                writer.Close();
                return;
            }
            string contagem = linhas.ToString("D10");
            linha = "099" + contagem;
            writer.WriteLine(linha);
            writer.Close();
            OracleConnection conexao = this.Classe.ConexaoBanco();
            OracleCommand comando = this.Classe.ConexaoComando("insert into coml_arquivo_ecf (codigo, sequencia, arquivo, data_geracao, tipo_arquivo,empresa, filial, pedido)  values (" + numeroArquivo + ", 1, 'RM" + numeroArquivo + ".R', sysdate, 'REM', " + this._empresa + ", " + this._filial + ", :pedido)");
            comando.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
            try
            {
                comando.Connection = conexao;
                comando.CommandType = CommandType.Text;
                conexao.Open();
                comando.ExecuteNonQuery();
                conexao.Close();
            }
            catch (Exception exception)
            {
                MessageBox.Show("Erro: " + exception);
                comando.Dispose();
                conexao.Dispose();
                conexao.Close();
                return;
            }
            comando.Dispose();
            conexao.Dispose();
            conexao.Close();
            // Shown only when the file has been written and logged.
            MessageBox.Show("Remessa de preços de produtos gerada com sucesso!");
        }

        /// <summary>
        /// Imports return files (*.S01) from the ONLINE folder, oldest creation time first, and
        /// skips any file whose number is not above the highest RET codigo in coml_arquivo_ecf.
        /// Inside an imported file, 011 lines update coml_pedido and insert coml_cupom, 012 lines
        /// insert coml_cupom_itens, and 013 lines insert coml_cupom_forma_pagto; other record types
        /// are ignored. After all lines of a file succeed, the file is logged as RET under its
        /// number, which stops the next run from importing it again.
        /// </summary>
        private void gerar_retorno()
        {
            string sql = string.Empty;
            string nomeSemPrefixo = string.Empty;
            int ultimoRetorno = 0;
            int numeroArquivo = 0;
            int sequenciaItem = 0;
            DirectoryInfo pasta = new DirectoryInfo(@"H:\belvebex\Opaf\monitora\ONLINE\");
            FileInfo[] files = pasta.GetFiles("*.S01");
            // Files are sorted by creation time, and the threshold is read again for every file.
            // Once a file is logged, any later file with an equal or lower number is skipped, so
            // the creation order decides which of those files is imported.
            Array.Sort<FileInfo>(files, delegate (FileInfo a, FileInfo b) {
                return DateTime.Compare(a.CreationTime, b.CreationTime);
            });
            foreach (FileInfo arquivo in files)
            {
                // to_char(nvl(max(codigo),0)) gives '0' when no RET row exists, so on the first
                // run every file numbered 1 or above is imported.
                sql = " select to_char(nvl(max(codigo),0)) codigo " + " from coml_arquivo_ecf " + " where empresa = " + this._empresa + " and filial = " + this._filial + " and tipo_arquivo = 'RET' " + " and sequencia = 1";
                OracleConnection conexao = this.Classe.ConexaoBanco();
                OracleCommand comando = this.Classe.ConexaoComando(sql);
                comando.Connection = conexao;
                comando.CommandType = CommandType.Text;
                try
                {
                    conexao.Open();
                    OracleDataReader reader = comando.ExecuteReader();
                    while (reader.Read())
                    {
                        ultimoRetorno = Convert.ToInt32(reader["codigo"].ToString());
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    comando.Dispose();
                    conexao.Dispose();
                    conexao.Close();
                }
                comando.Dispose();
                conexao.Dispose();
                conexao.Close();
                // The file number is the name without its first two characters and without its
                // last four: a name like XX000042.S01 gives 000042, which converts to 42. If that
                // middle part is not numeric, Convert.ToInt32 throws FormatException, and nothing
                // in this method catches it.
                nomeSemPrefixo = arquivo.Name.Substring(2);
                numeroArquivo = Convert.ToInt32(nomeSemPrefixo.Substring(0, nomeSemPrefixo.Length - 4));
                if (numeroArquivo > ultimoRetorno)
                {
                    // The whole file is read at once, and the first three characters of each line
                    // select the record type. A line shorter than three characters makes Substring
                    // throw out of the method.
                    string[] registros = File.ReadAllLines(@"H:\belvebex\Opaf\monitora\ONLINE\" + arquivo.Name);
                    foreach (string registro in registros)
                    {
                        string tipoRegistro = registro.Substring(0, 3);
                        if (tipoRegistro == "011")
                        {
                            // Zero-based offsets in an 011 line: cupom at 17 (6), emissao at 23
                            // (8, ddmmyyyy), valor at 70 (13, cents), situacao at 249, cliente at
                            // 343 (15), pedido at 505 (15). Each Substring needs the line to reach
                            // that far, so an 011 line shorter than 520 characters throws.
                            string cupom = registro.Substring(0x11, 6).Trim();
                            string pedido = registro.Substring(0x1f9, 15).Trim();
                            pedido = pedido.Trim();
                            // A blank pedido becomes '0'. That value is bound both in the
                            // coml_pedido update and in the coupon insert.
                            if (pedido.Length == 0)
                            {
                                pedido = "0";
                            }
                            string emissao = registro.Substring(0x17, 8).Trim();
                            int cliente = 0;
                            // cliente and valor are optional: a blank or non-numeric field leaves
                            // 0 and the import continues.
                            try
                            {
                                cliente = Convert.ToInt32(registro.Substring(0x157, 15).Trim());
                            }
                            catch (Exception)
                            {
                            }
                            double valor = 0.0;
                            try
                            {
                                // The amount is read in cents: '0000000012345' gives 12345, and
                                // 12345 / 100 = 123.45.
                                valor = Convert.ToDouble(registro.Substring(70, 13));
                                valor /= 100.0;
                            }
                            catch (Exception)
                            {
                            }
                            // sequenciaCupom (offset 3, 10 digits) ties the 012 and 013 lines to
                            // this coupon. Unlike cliente it has no guard, so a non-numeric value
                            // throws out of the method.
                            int sequenciaCupom = Convert.ToInt32(registro.Substring(3, 10).Trim());
                            string situacao = registro.Substring(0xf9, 1).Trim();
                            // Only 'C' maps to 1. Any other character, including a blank, maps to
                            // 0, and that digit is spliced into to_number(...) in the insert.
                            if (situacao == "C")
                            {
                                situacao = "1";
                            }
                            else
                            {
                                situacao = "0";
                            }
                            try
                            {
                                Convert.ToInt32(registro.Substring(0x166, 4).Trim());
                            }
                            catch (Exception)
                            {
                            }
                            // Stamps the order with the coupon number before the coupon row is
                            // inserted. If either statement fails, the method returns and leaves
                            // the remaining lines and files unread. The file was not logged as
                            // RET, so the next run reads it again from its first line and repeats
                            // the statements that had already run.
                            sql = " update coml_pedido " + " set cupom_fiscal = :cupom" + " where empresa = " + this._empresa + " and filial = " + this._filial + " and pedido = :pedido";
                            OracleConnection conexaoPedido = this.Classe.ConexaoBanco();
                            OracleCommand comandoPedido = this.Classe.ConexaoComando(sql);
                            comandoPedido.Parameters.AddWithValue("cupom", cupom);
                            comandoPedido.Parameters.AddWithValue("pedido", pedido);
                            try
                            {
                                comandoPedido.Connection = conexaoPedido;
                                comandoPedido.CommandType = CommandType.Text;
                                conexaoPedido.Open();
                                comandoPedido.ExecuteNonQuery();
                                conexaoPedido.Close();
                            }
                            catch (Exception exception)
                            {
                                MessageBox.Show("Erro: " + exception);
                                comandoPedido.Dispose();
                                conexaoPedido.Dispose();
                                conexaoPedido.Close();
                                return;
                            }
                            comandoPedido.Dispose();
                            conexaoPedido.Dispose();
                            conexaoPedido.Close();
                            // VALOR_PAGAR and VALOR_PAGO both get valor; TROCO, DESCONTO and
                            // ACRESCIMO get 0, NOME_MAQUINA gets 'CAIXA', and LOGIN gets _usuario.
                            // valor.ToString() follows the current culture, and replacing ',' with
                            // '.' turns comma-decimal text such as 123,45 into the SQL literal
                            // 123.45.
                            sql = " insert into coml_cupom (EMPRESA, FILIAL, SEQUENCIA, CLIENTE, VALOR_PAGAR, " + "  VALOR_PAGO, TROCO, NOME_MAQUINA, NUMERO_SERIE_IMPRESSORA, NUMERO_CUPOM, " + "  LOGIN, SITUACAO, DESCONTO, ACRESCIMO, EMISSAO, " + "  PEDIDO, APRESENTACAO_CUPOM" + "  ) values(" + this._empresa + "," + this._filial + "," + sequenciaCupom + "," + cliente + "," + valor.ToString().Replace(",", ".") + "," + valor.ToString().Replace(",", ".") + ", 0, 'CAIXA', '0', :cupom, " + " " + this._usuario + ", to_number(" + situacao + "), 0, 0, to_date(:emissao,'ddmmyyyy'), :pedido, null)";
                            conexao = this.Classe.ConexaoBanco();
                            comando = this.Classe.ConexaoComando(sql);
                            comando.Parameters.AddWithValue("cupom", cupom);
                            comando.Parameters.AddWithValue("emissao", emissao);
                            comando.Parameters.AddWithValue("pedido", pedido);
                            try
                            {
                                comando.Connection = conexao;
                                comando.CommandType = CommandType.Text;
                                conexao.Open();
                                comando.ExecuteNonQuery();
                                conexao.Close();
                            }
                            catch (Exception exception)
                            {
                                // The digit after "Erro:" shows which statement failed: 1 for the
                                // coupon, 2 for an item, 3 for a payment, 4 for the file log.
                                MessageBox.Show("Erro: 1" + exception);
                                comando.Dispose();
                                conexao.Dispose();
                                conexao.Close();
                                return;
                            }
                            comando.Dispose();
                            conexao.Dispose();
                            conexao.Close();
                        }
                        else if (tipoRegistro == "012")
                        {
                            // sequenciaItem counts every 012 line in the file, across all coupons,
                            // and is reset only after the file is logged. With two coupons of two
                            // items each, the second coupon's items get 3 and 4.
                            sequenciaItem++;
                            int sequenciaCupom = Convert.ToInt32(registro.Substring(3, 10).Trim());
                            string situacao = registro.Substring(0x8f, 1).Trim();
                            if (situacao == "C")
                            {
                                situacao = "1";
                            }
                            else
                            {
                                situacao = "0";
                            }
                            // 012 fields: situacao at 143, produto at 23 (20), descricao at 43
                            // (40), quantidade at 86 (13, thousandths), valorUnitario at 99 (13,
                            // cents).
                            string produto = registro.Substring(0x17, 20).Trim();
                            produto = produto.Trim();
                            double valorUnitario = 0.0;
                            try
                            {
                                valorUnitario = Convert.ToDouble(registro.Substring(0x63, 13).Trim());
                                valorUnitario /= 100.0;
                            }
                            catch (Exception)
                            {
                            }
                            double quantidade = 0.0;
                            try
                            {
                                // Quantity carries three implied decimals: '0000000002500' gives
                                // 2.5. VALOR_ITEM is computed in the insert as valorUnitario times
                                // quantidade, for example 3.20 × 2.5 = 8, and is not read from the
                                // record.
                                quantidade = Convert.ToDouble(registro.Substring(0x56, 13).Trim());
                                quantidade /= 1000.0;
                            }
                            catch (Exception)
                            {
                            }
                            string descricao = registro.Substring(0x2b, 40).Trim();
                            descricao = descricao.Trim();
                            // CODIGO_BARRA is null and both discount columns are 0. The numeric
                            // values go through the same comma-to-dot replacement as in the coupon
                            // insert; produto and descricao are bound as parameters.
                            sql = "" + " insert into COML_CUPOM_ITENS(EMPRESA, FILIAL, SEQUENCIA_CUPOM, PRODUTO, DESC_PRODUTO, " + " CODIGO_BARRA, QTDE, VALOR_UNITARIO, VALOR_ITEM, DESCONTO, " + " SEQUENCIA, SITUACAO, VALOR_DESCONTO" + "  ) values  (" + this._empresa + "," + this._filial + "," + sequenciaCupom + ", :produto, :descricao, null," + quantidade.ToString().Replace(",", ".") + "," + valorUnitario.ToString().Replace(",", ".") + "," + (valorUnitario * quantidade).ToString().Replace(",", ".") + ", 0," + sequenciaItem + "," + " to_number(" + situacao + "), 0)";
                            conexao = this.Classe.ConexaoBanco();
                            comando = this.Classe.ConexaoComando(sql);
                            comando.Parameters.AddWithValue("produto", produto);
                            comando.Parameters.AddWithValue("descricao", descricao);
                            try
                            {
                                comando.Connection = conexao;
                                comando.CommandType = CommandType.Text;
                                conexao.Open();
                                comando.ExecuteNonQuery();
                                conexao.Close();
                            }
                            catch (Exception exception)
                            {
                                MessageBox.Show("Erro: 2" + exception);
                                comando.Dispose();
                                conexao.Dispose();
                                conexao.Close();
                                return;
                            }
                            comando.Dispose();
                            conexao.Dispose();
                            conexao.Close();
                        }
                        else if (tipoRegistro == "013")
                        {
                            int sequenciaCupom = Convert.ToInt32(registro.Substring(3, 10).Trim());
                            double valorPago = 0.0;
                            try
                            {
                                // 013 fields: sequenciaPagamento at 13 (4), formaPagamento at 27
                                // (2), valorPago at 29 (13, cents), vencimento at 42 (8,
                                // ddmmyyyy). An amount that cannot be parsed becomes 0, but a
                                // non-numeric sequence throws.
                                valorPago = Convert.ToDouble(registro.Substring(0x1d, 13).Trim());
                                valorPago /= 100.0;
                            }
                            catch (Exception)
                            {
                                valorPago = 0.0;
                            }
                            int sequenciaPagamento = Convert.ToInt32(registro.Substring(13, 4).Trim());
                            string vencimento = registro.Substring(0x2a, 8).Trim();
                            string formaPagamento = registro.Substring(0x1b, 2).Trim();
                            // string.Concat over an object array calls ToString on the int values,
                            // which gives the same text as + concatenation.
                            sql = string.Concat(new object[] { " insert into COML_CUPOM_FORMA_PAGTO(EMPRESA, FILIAL " + ", SEQUENCIA_CUPOM, FORMA_PAGTO, ", " VALOR_PAGO, SEQUENCIA, VENCIMENTO", ")" + "  values  (", this._empresa, ",", this._filial, ",", sequenciaCupom, ", :forma,", valorPago.ToString().Replace(",", "."), ",", sequenciaPagamento, ",to_date(:vencimento,'ddmmyyyy'))" });
                            conexao = this.Classe.ConexaoBanco();
                            comando = this.Classe.ConexaoComando(sql);
                            comando.Parameters.AddWithValue("forma", formaPagamento);
                            comando.Parameters.AddWithValue("vencimento", vencimento);
                            try
                            {
                                comando.Connection = conexao;
                                comando.CommandType = CommandType.Text;
                                conexao.Open();
                                comando.ExecuteNonQuery();
                                conexao.Close();
                            }
                            catch (Exception exception)
                            {
                                MessageBox.Show("Erro: 3" + exception);
                                comando.Dispose();
                                conexao.Dispose();
                                conexao.Close();
                                return;
                            }
                            comando.Dispose();
                            conexao.Dispose();
                            conexao.Close();
                        }
                    }
                    // Logging the file with codigo equal to its number raises the threshold
                    // checked at the top of the loop. The pedido column gets the order code from
                    // the command line, not any order read from the file.
                    sql = "insert into coml_arquivo_ecf (codigo, sequencia, arquivo, data_geracao, tipo_arquivo," + "empresa, filial, pedido)  values (" + numeroArquivo + ", 1, :arquivo, sysdate, 'RET', " + this._empresa + ", " + this._filial + ", :pedido)";
                    OracleConnection conexaoArquivo = this.Classe.ConexaoBanco();
                    OracleCommand comandoArquivo = this.Classe.ConexaoComando(sql);
                    comandoArquivo.Parameters.AddWithValue("arquivo", arquivo.Name);
                    comandoArquivo.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                    try
                    {
                        comandoArquivo.Connection = conexaoArquivo;
                        comandoArquivo.CommandType = CommandType.Text;
                        conexaoArquivo.Open();
                        comandoArquivo.ExecuteNonQuery();
                        conexaoArquivo.Close();
                    }
                    catch (Exception exception)
                    {
                        MessageBox.Show("Erro: 4" + exception);
                        comandoArquivo.Dispose();
                        conexaoArquivo.Dispose();
                        conexaoArquivo.Close();
                        return;
                    }
                    comandoArquivo.Dispose();
                    conexaoArquivo.Dispose();
                    conexaoArquivo.Close();
                    // Reset only after a successful log, so item numbering restarts at 1 for the
                    // next imported file.
                    sequenciaItem = 0;
                }
            }
        }

        /// <summary>
        /// Builds a dav XML document for the current order, posts it with gravarDav, then shows and
        /// stores the reply and ends the application. The amount sent is the item total minus the
        /// order discount. The document holds a dav header taken from the order, one xml.ProdutoXml
        /// per item whose tipo_produto is not 'S', the customer and representative ids and, when
        /// v_financeiro is 'S', one xml.ParcelaXml per title.
        /// </summary>
        private void gerar_venda()
        {
            string resposta = string.Empty;
            string sql = string.Empty;
            int ordem = 0;
            // The web-service host comes from database parameter 959 through
            // f_sist_valor_parametrodef. The URL then adds port 8080, the service path and ?wsdl.
            this.ip_servidor = this.Classe.DBRetornaValor("select " + "f_sist_valor_parametrodef(" + this._empresa + ", " + this._filial + ", 959, '127.0.0.1') " + " from dual");
            this.web.Url = "http://" + this.ip_servidor + ":8080/WSOPaf?wsdl";
            string xml = "<xml.ArquivoXml><estabelecimento><cnpj>";
            string cnpj = this.Classe.DBRetornaValor(" select to_char(a.cnpj) " + " from sist_empresa a " + " where a.empresa = " + this._empresa + " and a.filial = " + this._filial);
            xml = xml + cnpj + "</cnpj><versaoXml>011</versaoXml></estabelecimento>";
            // DateTime.Now in the current culture's default format. The same stamp is written on
            // every product line.
            string dataHora = Convert.ToString(DateTime.Now);
            // Sum of valor_item for the order's items whose product is not of tipo 'S', truncated
            // to two decimals. The check below treats an empty result as an order without
            // products, shows a message and skips the send.
            string valorItens = this.Classe.DBRetornaValor("select ltrim(to_char(trunc(sum(valor_item),'2'),'999999999.99')) " + " from coml_pedido_itens b, v_enge_produto_cadastro d " + " where b.empresa = " + this._empresa + " and b.filial = " + this._filial + " and b.pedido = '" + this.v_codigo_pedido.Replace("'", "''") + "' and d.produto = b.produto " + " and d.tipo_produto <> 'S' and d.empresa = b.empresa");
            string desconto = this.Classe.DBRetornaValor("select ltrim(to_char(trunc(sum(e.desconto),'2'),'999999999.99')) from coml_pedido e where e.empresa = " + this._empresa + " and e.filial = " + this._filial + " and e.pedido = '" + this.v_codigo_pedido.Replace("'", "''") + "'");
            string vendedor = "";
            string cliente = "";
            // to_char with the mask 999999999.99 writes zero as '.00', with no leading zero. That
            // value, its comma form and an empty result are all turned into 0.00.
            if (desconto == string.Empty)
            {
                desconto = "0.00";
            }
            if (desconto == ".00")
            {
                desconto = "0.00";
            }
            if (desconto == ",00")
            {
                desconto = "0.00";
            }
            if (valorItens == string.Empty)
            {
                MessageBox.Show("Nota fiscal sem produtos para gerar cupom!");
            }
            else
            {
                double valor = Convert.ToDouble(valorItens.Replace(".", ","));
                double valorDesconto = 0.0;
                try
                {
                    valorDesconto = Convert.ToDouble(desconto.Replace(".", ","));
                }
                catch (Exception)
                {
                    valorDesconto = 0.0;
                }
                valor -= valorDesconto;
                // In a comma-decimal culture with dot grouping, N2 turns 1234.5 into 1.234,50.
                // Removing the dots and then turning the comma into a dot gives 1234.50, the form
                // written into <valor>.
                string valorTotal = valor.ToString("N2");
                valorTotal = valorTotal.Replace(".", "");
                valorTotal = valorTotal.Replace(",", ".");
                // rownum keeps at most one row, and the outer join keeps orders that have no nota.
                // If no row matches, the opening dav block is not written but the closing tags
                // still are.
                sql = string.Concat(new object[] { "select a.cliente, c.nome, c.cpf_cnpj, d.nome vendedor, a.repres" + ", nvl(a.obs,'.') obs" + ", e.placa" + ", e.km" + " from coml_pedido a, v_coml_cliente c, v_coml_repres d, coml_nota e" + " where a.empresa = ", this._empresa, " and a.filial = ", this._filial, " and a.pedido = :pedido" + " and c.codigo = a.cliente and d.codigo = a.repres" + " and e.pedido(+) = A.PEDIDO and e.empresa(+) = A.EMPRESA" + " and e.filial(+) = a.filial " + " and rownum = 1" });
                OracleConnection cn = this.Classe.ConexaoBanco();
                OracleCommand command = this.Classe.ConexaoComando(sql);
                command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        // idDocSg is the order code reduced to its digits by onlyNumbers.
                        // tabelaPreco is fixed at 999, observacao1 is the order's obs ('.' when it
                        // is null), and observacao2 to observacao5 are '.'.
                        xml = xml + "<dav><idDocSg>" + onlyNumbers(this.v_codigo_pedido) + "</idDocSg>" + "<titulo>PEDIDO</titulo><valor>" + valorTotal + "</valor>" + "<tabelaPreco>999</tabelaPreco><observacao1>" + reader["obs"].ToString() + "</observacao1><observacao2>.</observacao2><observacao3>.</observacao3><observacao4>.</observacao4><observacao5>.</observacao5>" + "<tipo>D</tipo>";
                        // Any comma becomes a dot, so <desconto> always uses the dot as decimal
                        // separator.
                        desconto = desconto.Replace(",", ".");
                        xml = xml + "<desconto>" + desconto + "</desconto>" + "<operador>SUPORTE</operador><operadorAutorizou>SUPORTE</operadorAutorizou>";
                        vendedor = reader["repres"].ToString();
                        cliente = reader["cliente"].ToString();
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                xml = xml + "<produtos>";
                // The item rows join the order's customer and exclude products of tipo 'S', the
                // same set summed into valorItens. Each row adds one xml.ProdutoXml, with ordem
                // counting from 1.
                sql = string.Concat(new object[] { "select b.produto" + ", a.cliente, c.nome, ltrim(to_char(trunc(b.qtde,'3'),'999999999.999')) qtde" + ", ltrim(to_char(trunc(b.preco_unitario,'2'),'999999999.99')) preco" + ", c.cpf_cnpj" + " from coml_pedido a, coml_pedido_itens b, v_coml_cliente c, v_enge_produto_cadastro d" + " where a.empresa = ", this._empresa, " and a.filial = ", this._filial, " and a.pedido = :pedido" + " and b.pedido = a.pedido and b.filial = a.filial and c.codigo = a.cliente " + " and d.produto = b.produto and d.tipo_produto <> 'S' and d.empresa = b.empresa " });
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(sql);
                command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        ordem++;
                        // A '0' is put before the quantity because this to_char mask drops the
                        // leading zero of values below one: 0.5 comes back as .500 and is sent as
                        // 0.500, while 2.5 is sent as 02.500. The item discount is always 0.00 and
                        // status is empty.
                        xml = xml + "<xml.ProdutoXml><idProduto>" + reader["produto"].ToString() + "</idProduto><ordem>" + ordem + "</ordem><quantidade>0" + reader["qtde"].ToString() + "</quantidade><valor>" + reader["preco"].ToString() + "</valor><status></status><dataHoraLancamento>" + dataHora + "</dataHoraLancamento><desconto>0.00</desconto></xml.ProdutoXml>";
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                xml = xml + "</produtos>";
                // cliente and vendedor come from the order query. If that query returned no row,
                // both are written as empty ids.
                xml = xml + "<cliente><id>" + cliente + "</id></cliente>";
                xml = xml + "<vendedor><id>" + vendedor + "</id></vendedor>";
                if (this.v_financeiro == "S")
                {
                    ordem = 0;
                    double somaParcelas = 0.0;
                    xml = xml + "<financeiro>";
                    // The number of titles for the order, used below as the divisor for the
                    // installments.
                    string titulos = this.Classe.DBRetornaValor("select to_char(count(*)) " + " from coml_pedido a, coml_pedido_titulo b where a.empresa = " + this._empresa + " and a.filial = " + this._filial + " and a.pedido = '" + this.v_codigo_pedido.Replace("'", "''") + "' and b.pedido = a.pedido and b.empresa = a.empresa and b.filial = a.filial");
                    // condicao_pagto is 1 when the order's own value is 0, the title's value when
                    // the order's is null, and the order's value otherwise. Titles are read in
                    // due-date order, so the last installment, the one that absorbs the rounding,
                    // is the latest.
                    sql = string.Concat(new object[] { "select decode(a.condicao_pagto, 0, 1, null, b.condicao_pagto, a.condicao_pagto) condicao_pagto" + ", b.valor_titulo, to_char(b.vencto, 'dd/mm/yyyy') data_vencto" + ", b.vencto, a.data_sistema" + ", decode(b.vencto, a.data_sistema, '01', '02') cond_pagto" + " from coml_pedido a, coml_pedido_titulo b where a.empresa = ", this._empresa, " and a.filial = ", this._filial, " and a.pedido = :pedido" + " and b.pedido = a.pedido and b.empresa = a.empresa and b.filial = a.filial order by b.vencto asc" });
                    cn = this.Classe.ConexaoBanco();
                    command = this.Classe.ConexaoComando(sql);
                    command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                    command.Connection = cn;
                    command.CommandType = CommandType.Text;
                    try
                    {
                        cn.Open();
                        OracleDataReader reader = command.ExecuteReader();
                        while (reader.Read())
                        {
                            // Maps the condition to its cond_pagto_cupom and uses 1 when that
                            // column is null. The condition code is spliced into the where clause
                            // without quotes.
                            string idForma = this.Classe.DBRetornaValor("select " + " to_char(nvl(cond_pagto_cupom, 1)) " + " from coml_condicoes_pagto " + " where empresa = " + this._empresa + " and codigo = " + reader["condicao_pagto"].ToString());
                            ordem++;
                            xml = xml + "<xml.ParcelaXml><idForma>" + idForma + "</idForma><ordem>" + ordem + "</ordem>";
                            double valorBruto = Convert.ToDouble(valorItens.Replace(".", ","));
                            double descontoTotal = 0.0;
                            try
                            {
                                descontoTotal = Convert.ToDouble(desconto.Replace(".", ","));
                            }
                            catch (Exception)
                            {
                                descontoTotal = 0.0;
                            }
                            double quantidadeTitulos = Convert.ToInt16(titulos);
                            // Installments do not use valor_titulo: the net total is split evenly
                            // and rounded to cents, and the last one takes the remainder so the
                            // parts add up to the total. For 100.00 over 3 titles this gives
                            // 33.33, 33.33, then 100.00 − 66.66 = 33.34. With one title, that
                            // installment is the whole net total.
                            double valorParcela = Math.Round((valorBruto - descontoTotal) / quantidadeTitulos, 2);
                            if ((Convert.ToDouble(titulos) > 1) && (ordem == Convert.ToInt16(titulos)))
                            {
                                valorParcela = Math.Round((valorBruto - descontoTotal) - somaParcelas, 2);
                            }
                            somaParcelas += valorParcela;
                            // Formatted the same way as valorTotal: N2, dots removed, comma turned
                            // into a dot.
                            string parcela = valorParcela.ToString("N2");
                            parcela = parcela.Replace(".", "");
                            parcela = parcela.Replace(",", ".");
                            xml = xml + "<valor>" + parcela + "</valor><dataVencimento>" + reader["data_vencto"].ToString() + "</dataVencimento></xml.ParcelaXml>";
                        }
                    }
                    catch (Exception exception)
                    {
                        MessageBox.Show("Erro: " + exception);
                        command.Dispose();
                        cn.Dispose();
                        cn.Close();
                    }
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    xml = xml + "</financeiro>";
                }
                xml = xml + "</dav></xml.ArquivoXml>";
                // The full XML is shown in tbXML before the call, so it stays visible even when
                // the service cannot be reached.
                this.tbXML.Text = xml;
                try
                {
                    // If the call throws, a connection message is shown and resposta stays empty,
                    // so the reply box shows empty text. In both cases the application then exits.
                    resposta = this.web.gravarDav(xml);
                }
                catch (Exception)
                {
                    MessageBox.Show("Erro ao conectar no servidor de Webservice!");
                }
                MessageBox.Show(resposta, "Resposta do Servidor:", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                this.tbNota.Text = resposta;
                // Exit closes the application after one send, so a run started with -c does not
                // stay open.
                Application.Exit();
            }
        }

        /// <summary>
        /// Follows the same flow as gerar_venda but builds a pv document and posts it with
        /// gravarPv. The header also carries identificacao (the digits of the order code),
        /// tipoPrevenda P and taxaServico 0. There is no cliente element, and only the
        /// representative id follows the products.
        /// </summary>
        private void gerar_prevenda()
        {
            string resposta = string.Empty;
            string sql = string.Empty;
            int ordem = 0;
            this.ip_servidor = this.Classe.DBRetornaValor("select " + "f_sist_valor_parametrodef(" + this._empresa + ", " + this._filial + ", 959, '127.0.0.1') " + " from dual");
            this.web.Url = "http://" + this.ip_servidor + ":8080/WSOPaf?wsdl";
            string xml = "<xml.ArquivoXml><estabelecimento><cnpj>";
            string cnpj = this.Classe.DBRetornaValor(" select to_char(a.cnpj) " + " from sist_empresa a " + " where a.empresa = " + this._empresa + " and a.filial = " + this._filial);
            xml = xml + cnpj + "</cnpj><versaoXml>011</versaoXml></estabelecimento>";
            string dataHora = Convert.ToString(DateTime.Now);
            string valorItens = this.Classe.DBRetornaValor("select ltrim(to_char(trunc(sum(valor_item),'2'),'999999999.99')) " + " from coml_pedido_itens b, v_enge_produto_cadastro d " + " where b.empresa = " + this._empresa + " and b.filial = " + this._filial + " and b.pedido = '" + this.v_codigo_pedido.Replace("'", "''") + "' and d.produto = b.produto " + " and d.tipo_produto <> 'S' and d.empresa = b.empresa");
            string desconto = this.Classe.DBRetornaValor("select ltrim(to_char(trunc(sum(e.desconto),'2'),'999999999.99')) from coml_pedido e where e.empresa = " + this._empresa + " and e.filial = " + this._filial + " and e.pedido = '" + this.v_codigo_pedido.Replace("'", "''") + "'");
            string vendedor = "";
            if (desconto == string.Empty)
            {
                desconto = "0.00";
            }
            if (desconto == ".00")
            {
                desconto = "0.00";
            }
            if (desconto == ",00")
            {
                desconto = "0.00";
            }
            if (valorItens == string.Empty)
            {
                MessageBox.Show("Nota fiscal sem produtos para gerar cupom!");
            }
            else
            {
                double valor = Convert.ToDouble(valorItens.Replace(".", ","));
                double valorDesconto = 0.0;
                try
                {
                    valorDesconto = Convert.ToDouble(desconto.Replace(".", ","));
                }
                catch (Exception)
                {
                    valorDesconto = 0.0;
                }
                valor -= valorDesconto;
                string valorTotal = valor.ToString("N2");
                valorTotal = valorTotal.Replace(".", "");
                valorTotal = valorTotal.Replace(",", ".");
                sql = string.Concat(new object[] { "select a.cliente, c.nome, c.cpf_cnpj, d.nome vendedor, a.repres" + ", nvl(a.obs,'.') obs" + ", e.placa" + ", e.km" + " from coml_pedido a, v_coml_cliente c, v_coml_repres d, coml_nota e" + " where a.empresa = ", this._empresa, " and a.filial = ", this._filial, " and a.pedido = :pedido" + " and c.codigo = a.cliente and d.codigo = a.repres" + " and e.pedido(+) = A.PEDIDO and e.empresa(+) = A.EMPRESA" + " and e.filial(+) = a.filial " + " and rownum = 1" });
                OracleConnection cn = this.Classe.ConexaoBanco();
                OracleCommand command = this.Classe.ConexaoComando(sql);
                command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        // identificacao repeats the digits used in idDocSg. The obs, price-table
                        // and operator fields are filled the same way as in the dav header.
                        xml = xml + "<pv><idDocSg>" + onlyNumbers(this.v_codigo_pedido) + "</idDocSg>" + "<identificacao>" + onlyNumbers(this.v_codigo_pedido) + "</identificacao><valor>" + valorTotal + "</valor>" + "<tabelaPreco>999</tabelaPreco><observacao1>" + reader["obs"].ToString() + "</observacao1><observacao2>.</observacao2><observacao3>.</observacao3><observacao4>.</observacao4><observacao5>.</observacao5>" + "<tipoPrevenda>P</tipoPrevenda><taxaServico>0</taxaServico>";
                        desconto = desconto.Replace(",", ".");
                        xml = xml + "<desconto>" + desconto + "</desconto>" + "<operador>SUPORTE</operador><operadorAutorizou>SUPORTE</operadorAutorizou>";
                        vendedor = reader["repres"].ToString();
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                xml = xml + "<produtos>";
                sql = string.Concat(new object[] { "select b.produto" + ", a.cliente, c.nome, ltrim(to_char(trunc(b.qtde,'3'),'999999999.999')) qtde" + ", ltrim(to_char(trunc(b.preco_unitario,'2'),'999999999.99')) preco" + ", c.cpf_cnpj" + " from coml_pedido a, coml_pedido_itens b, v_coml_cliente c, v_enge_produto_cadastro d" + " where a.empresa = ", this._empresa, " and a.filial = ", this._filial, " and a.pedido = :pedido" + " and b.pedido = a.pedido and b.filial = a.filial and c.codigo = a.cliente " + " and d.produto = b.produto and d.tipo_produto <> 'S' and d.empresa = b.empresa " });
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(sql);
                command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        ordem++;
                        xml = xml + "<xml.ProdutoXml><idProduto>" + reader["produto"].ToString() + "</idProduto><ordem>" + ordem + "</ordem><quantidade>0" + reader["qtde"].ToString() + "</quantidade><valor>" + reader["preco"].ToString() + "</valor><status></status><dataHoraLancamento>" + dataHora + "</dataHoraLancamento><desconto>0.00</desconto></xml.ProdutoXml>";
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                xml = xml + "</produtos>";
                xml = xml + "<vendedor><id>" + vendedor + "</id></vendedor>";
                this.v_financeiro = "N";
                if (this.v_financeiro == "S")
                {
                    ordem = 0;
                    double somaParcelas = 0.0;
                    xml = xml + "<financeiro>";
                    string titulos = this.Classe.DBRetornaValor("select to_char(count(*)) " + " from coml_pedido a, coml_pedido_titulo b where a.empresa = " + this._empresa + " and a.filial = " + this._filial + " and a.pedido = '" + this.v_codigo_pedido.Replace("'", "''") + "' and b.pedido = a.pedido and b.empresa = a.empresa and b.filial = a.filial");
                    sql = string.Concat(new object[] { "select decode(a.condicao_pagto, 0, 1, null, b.condicao_pagto, a.condicao_pagto) condicao_pagto" + ", b.valor_titulo, to_char(b.vencto, 'dd/mm/yyyy') data_vencto" + ", b.vencto, a.data_sistema" + ", decode(b.vencto, a.data_sistema, '01', '02') cond_pagto" + " from coml_pedido a, coml_pedido_titulo b where a.empresa = ", this._empresa, " and a.filial = ", this._filial, " and a.pedido = :pedido" + " and b.pedido = a.pedido and b.empresa = a.empresa and b.filial = a.filial order by b.vencto asc" });
                    cn = this.Classe.ConexaoBanco();
                    command = this.Classe.ConexaoComando(sql);
                    command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                    command.Connection = cn;
                    command.CommandType = CommandType.Text;
                    try
                    {
                        cn.Open();
                        OracleDataReader reader = command.ExecuteReader();
                        while (reader.Read())
                        {
                            string idForma = this.Classe.DBRetornaValor("select " + " to_char(nvl(cond_pagto_cupom, 1)) " + " from coml_condicoes_pagto " + " where empresa = " + this._empresa + " and codigo = " + reader["condicao_pagto"].ToString());
                            ordem++;
                            xml = xml + "<xml.ParcelaXml><idForma>" + idForma + "</idForma><ordem>" + ordem + "</ordem>";
                            double valorBruto = Convert.ToDouble(valorItens.Replace(".", ","));
                            double descontoTotal = 0.0;
                            try
                            {
                                descontoTotal = Convert.ToDouble(desconto.Replace(".", ","));
                            }
                            catch (Exception)
                            {
                                descontoTotal = 0.0;
                            }
                            double quantidadeTitulos = Convert.ToInt16(titulos);
                            double valorParcela = Math.Round((valorBruto - descontoTotal) / quantidadeTitulos, 2);
                            if ((Convert.ToDouble(titulos) > 1) && (ordem == Convert.ToInt16(titulos)))
                            {
                                valorParcela = Math.Round((valorBruto - descontoTotal) - somaParcelas, 2);
                            }
                            somaParcelas += valorParcela;
                            string parcela = valorParcela.ToString("N2");
                            parcela = parcela.Replace(".", "");
                            parcela = parcela.Replace(",", ".");
                            xml = xml + "<valor>" + parcela + "</valor><dataVencimento>" + reader["data_vencto"].ToString() + "</dataVencimento></xml.ParcelaXml>";
                        }
                    }
                    catch (Exception exception)
                    {
                        MessageBox.Show("Erro: " + exception);
                        command.Dispose();
                        cn.Dispose();
                        cn.Close();
                    }
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    xml = xml + "</financeiro>";
                }
                xml = xml + "</pv></xml.ArquivoXml>";
                this.tbXML.Text = xml;
                try
                {
                    // As in gerar_venda, a failed call leaves resposta empty. The empty reply is
                    // still shown and stored, and the application exits.
                    resposta = this.web.gravarPv(xml);
                }
                catch (Exception)
                {
                    MessageBox.Show("Erro ao conectar no servidor de Webservice!");
                }
                MessageBox.Show(resposta, "Resposta do Servidor:", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                this.tbNota.Text = resposta;
                Application.Exit();
            }
        }

        /// <summary>
        /// Keeps only the ASCII digits, in their original order: 'PED-0012/A' becomes '0012'.
        /// Digits from other scripts are dropped because only '0' to '9' are listed. A null
        /// argument throws when Length is read.
        /// </summary>
        public static string onlyNumbers(string toNormalize)
        {
            List<char> list = new List<char>("0123456789");
            StringBuilder builder = new StringBuilder(toNormalize.Length);
            CharEnumerator enumerator = toNormalize.GetEnumerator();
            while (enumerator.MoveNext())
            {
                if (list.Contains(enumerator.Current))
                {
                    builder.Append(enumerator.Current);
                }
            }
            return builder.ToString();
        }

        /// <summary>
        /// Button entry point for the payment-conditions remessa. It uses the company and branch
        /// that Form1_Load set.
        /// </summary>
        private void bt_cond_pagto_Click(object sender, EventArgs e)
        {
            this.gerar_cond_pagto();
        }

        /// <summary>
        /// Button entry point for the product catalogue remessa, with the same company and branch
        /// that Form1_Load set.
        /// </summary>
        private void btProdutos_Click(object sender, EventArgs e)
        {
            this.gerar_produtos();
        }

        /// <summary>
        /// Runs the automated flow when the form loads: it parses the arguments, checks the
        /// required ones, configures Classe and the title and, when an order code is present, runs
        /// the import, the remessa, a pause and the send.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e)
        {
            this.Classe.VariaveisAmbiente();
            // GetCommandLineArgs puts the program path at index 0. That path is tested like the
            // other arguments; a path such as C:\... starts with 'C:' and matches no switch.
            string[] commandLineArgs = Environment.GetCommandLineArgs();
            try
            {
                // Each argument is a two-character switch joined to its value: -e12 gives
                // empresaAmbiente '12'. An argument shorter than two characters makes Substring
                // throw, and the empty catch then stops parsing, so later switches are ignored.
                // When a switch is repeated, the last value wins; the match is case-sensitive.
                for (int i = 0; i < commandLineArgs.Length; i++)
                {
                    if (commandLineArgs[i].Substring(0, 2) == "-s")
                    {
                        this.sessaoAmbiente = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-u")
                    {
                        this.usuarioAmbiente = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-e")
                    {
                        this.empresaAmbiente = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-f")
                    {
                        this.filialAmbiente = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-p")
                    {
                        this.programaAmbiente = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-c")
                    {
                        this.v_codigo_pedido = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-x")
                    {
                        this.v_financeiro = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-y")
                    {
                        this.v_tipo_cupom = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                }
            }
            catch
            {
            }
            // -s, -u, -e and -f are required, while -p, -c, -x and -y are optional. If any
            // required one is missing, a message is shown and the application exits.
            if (((this.sessaoAmbiente.Length < 1) || (this.usuarioAmbiente.Length < 1)) || ((this.empresaAmbiente.Length < 1) || (this.filialAmbiente.Length < 1)))
            {
                MessageBox.Show("Houve violaçao nos parametros");
                base.Dispose();
                Application.Exit();
                return;
            }
            // These conversions are outside any try, so a non-numeric -e, -f or -u throws out of
            // the load handler.
            this._empresa = Convert.ToInt32(this.empresaAmbiente);
            this._filial = Convert.ToInt32(this.filialAmbiente);
            this._usuario = Convert.ToInt32(this.usuarioAmbiente);
            this.Sessao = this.sessaoAmbiente;
            // The session reaches the helper here, before the title query and every generator
            // call.
            this.Classe.Sessao = this.Sessao;
            // The title shows fantasia with empresa/filial in parentheses, followed by the product
            // version.
            string nomeEmpresa = this.Classe.DBRetornaValor("Select fantasia||'('||empresa||'/'||filial||')' from sist_empresa where empresa = " + this._empresa + " and filial = " + this._filial);
            this.tituloPrograma = "Cupom Fiscal - Web";
            this.Text = this.tituloPrograma + " - " + nomeEmpresa;
            this.Text = this.Text + ". Versão " + Application.ProductVersion.Trim().ToString();
            // Without -c the handler ends here, and the minimized form waits for its buttons.
            if (this.v_codigo_pedido.Length != 0)
            {
                if (this.v_tipo_cupom.Length == 0)
                {
                    this.v_tipo_cupom = "D";
                }
                // Return files are imported before this order's remessa is written and before the
                // send. An error inside gerar_retorno shows a message and returns, and the steps
                // below still run.
                this.gerar_retorno();
                this.gerar_remessa();
                // Pauses the UI thread for 0x1b58 milliseconds, which is 7000, before the
                // web-service call.
                Thread.Sleep(0x1b58);
                if (this.v_tipo_cupom == "D")
                {
                    this.gerar_venda();
                }
                else
                {
                    this.gerar_prevenda();
                }
            }
        }

        /// <summary>
        /// Writes the remessa for the single order given by -c. The file holds a 001 header, one
        /// 003 per representative row, a 004 customer record when v_tipo_cupom is 'D', one 005 and
        /// 006 pair per item whose tipo_produto is not 'S' (priced from the order line), and a 099
        /// trailer. The method then sets gerado_arquivo_ecf to 'S' on the order and logs the file
        /// as REM. Numbering, delete-then-append and the error exits work as in gerar_cond_pagto.
        /// </summary>
        private void gerar_remessa()
        {
            string linha = string.Empty;
            string consulta = string.Empty;
            int linhas = 0;
            string numeroArquivo = string.Empty;
            string dataGeracao = string.Empty;
            string cnpj = string.Empty;
            string horario = string.Empty;
            string custoMedio = string.Empty;
            string ativoInativo = string.Empty;
            string situacaoTributaria = string.Empty;
            string tributacao = string.Empty;
            string codigoAliquota = string.Empty;
            string preco = string.Empty;
            numeroArquivo = this.Classe.DBRetornaValor("\tselect lpad(to_char(nvl(max(codigo),0)+1),6,'0') from coml_arquivo_ecf  where empresa = " + this._empresa + " and filial = " + this._filial + " and tipo_arquivo = 'REM' and sequencia = 1");
            FileInfo info = new FileInfo(@"H:\Belvebex\Opaf\Monitora\Remessa\RM" + numeroArquivo + ".R");
            info.Delete();
            StreamWriter writer = new StreamWriter(@"H:\Belvebex\Opaf\Monitora\Remessa\RM" + numeroArquivo + ".R", true);
            try
            {
                OracleConnection cn = this.Classe.ConexaoBanco();
                OracleCommand command = this.Classe.ConexaoComando(" select " + "to_char(sysdate, 'ddmmyyyy') data_geracao" + ", rpad(a.cnpj,14,' ') cnpj" + ", to_char(sysdate, 'hh24miss') horario from sist_empresa a" + "  where a.empresa = " + this._empresa + " and a.filial = " + this._filial);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        dataGeracao = reader["data_geracao"].ToString();
                        cnpj = reader["cnpj"].ToString();
                        horario = reader["horario"].ToString();
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                linha = "001" + cnpj + "REM" + dataGeracao + horario + "0000011";
                writer.WriteLine(linha);
                // 003 layout: representative code padded to 10, name after f_sist_translate padded
                // to 30, then A.
                consulta = " select rpad(a.repres,10,' ') repres" + ", rpad(f_sist_translate(b.nome), 30, ' ') nome" + "  from coml_pedido a, v_coml_repres b" + "  where a.pedido = :pedido and a.empresa = " + this._empresa + " and a.filial = " + this._filial + " and b.codigo = a.repres";
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(consulta);
                command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        linha = "003" + reader["repres"].ToString() + reader["nome"].ToString() + "A";
                        linhas++;
                        writer.WriteLine(linha);
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                // Only the D flow writes a 004 customer record; the pv flow sends no customer in
                // this file.
                if (this.v_tipo_cupom == "D")
                {
                    consulta = " select rpad(f_sist_translate(nome),30, ' ') nome, codigo, cpf_cnpj " + " from v_coml_cliente " + " where codigo = (select cliente " + " from coml_pedido " + " where pedido = :pedido " + " and empresa = " + this._empresa + " and filial = " + this._filial + ")";
                    cn = this.Classe.ConexaoBanco();
                    command = this.Classe.ConexaoComando(consulta);
                    command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                    command.Connection = cn;
                    command.CommandType = CommandType.Text;
                    try
                    {
                        cn.Open();
                        OracleDataReader reader = command.ExecuteReader();
                        while (reader.Read())
                        {
                            string vazio = string.Empty;
                            // 004 layout: customer code (15), cpf_cnpj (14), name (30 from rpad),
                            // 257 spaces, A, 553 spaces and 13 zeros. With full fields that is 886
                            // characters.
                            linha = string.Concat(new object[] { "004", reader["codigo"].ToString().PadRight(0x0f, ' '), reader["cpf_cnpj"].ToString().PadRight(14, ' '), reader["nome"].ToString(), vazio.PadRight(0x101, ' '), "A", vazio.PadRight(0x229, ' '), vazio.PadRight(13, '0') });
                            linhas++;
                            writer.WriteLine(linha);
                        }
                    }
                    catch (Exception exception)
                    {
                        MessageBox.Show("Erro: " + exception);
                        command.Dispose();
                        cn.Dispose();
                        cn.Close();
                        writer.Close();
                        return;
                    }
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                }
                // Unlike gerar_produtos, the price is the order line's preco_unitario, and there
                // is no filter on classif_fiscal or on the price. An item listed twice on the
                // order produces two 005/006 pairs.
                consulta = " select a.produto" + ", rpad(f_sist_translate(a.desc_produto), 40, ' ') desc_produto" + ", a.unidade_uso" + ", rpad(f_sist_translate(a.desc_complementar), 30, ' ') desc_complementar" + ", decode(a.data_inativo, null, 'A', 'I') inativo" + ", nvl(a.situacao_tributaria, 0) situacao_tributaria" + ", replace(ltrim(to_char(trunc(b.preco_unitario,'2'),'999999999.99')),'.','') preco_unitario" + ", f_sist_tira_char(f_fisc_ncm(a.classif_fiscal)) ncm " + "  from v_enge_produto_cadastro a, coml_pedido_itens b" + "  where a.empresa = " + this._empresa + " and b.empresa = a.empresa " + " and b.filial = " + this._filial + " and b.pedido = :pedido and a.tipo_produto <> 'S' " + " and a.produto = b.produto ";
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(consulta);
                command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        custoMedio = this.Classe.DBRetornaValor("select " + " replace(ltrim(to_char(trunc(nvl(b.custo_medio,0),'3'),'999999999.999')),'.','') from cust_produto_compra b" + "  where b.produto = '" + reader["produto"].ToString().Replace("'", "''") + "' and b.empresa = " + this._empresa + " and b.filial = " + this._filial + " and rownum = 1" + "  order by ultima_atualizacao desc ");
                        ativoInativo = reader["inativo"].ToString();
                        situacaoTributaria = reader["situacao_tributaria"].ToString();
                        if ((situacaoTributaria == "0") || (situacaoTributaria == "20"))
                        {
                            tributacao = "T";
                        }
                        else if ((((situacaoTributaria == "10") || (situacaoTributaria == "30")) || (situacaoTributaria == "60")) || (situacaoTributaria == "70"))
                        {
                            tributacao = "F";
                        }
                        else if (situacaoTributaria == "40")
                        {
                            tributacao = "I";
                        }
                        else
                        {
                            tributacao = "N";
                        }
                        if (tributacao == "T")
                        {
                            codigoAliquota = "1700";
                        }
                        else
                        {
                            codigoAliquota = "0000";
                        }
                        string produto = reader["produto"].ToString().PadRight(20, ' ');
                        string descricao = reader["desc_produto"].ToString().PadRight(40, ' ');
                        string unidade = reader["unidade_uso"].ToString().PadRight(3, ' ');
                        string complemento = reader["desc_complementar"].ToString().PadRight(30, ' ');
                        string ncm = reader["ncm"].ToString().PadRight(8, ' ');
                        preco = reader["preco_unitario"].ToString().PadLeft(13, '0');
                        string vazio = string.Empty;
                        linha = "005" + produto + descricao + unidade + complemento + vazio.PadRight(30, ' ') + vazio.PadRight(30, ' ') + ativoInativo + situacaoTributaria.PadLeft(3, '0') + tributacao + codigoAliquota + "T" + custoMedio.PadLeft(13, '0') + "UF 0 N" + ncm + "00S";
                        linhas++;
                        writer.WriteLine(linha);
                        linha = "006" + produto + "999" + vazio.PadRight(7, ' ') + preco;
                        linhas++;
                        writer.WriteLine(linha);
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
            }
            catch
            {
                writer.Close();
                return;
            }
            string contagem = linhas.ToString("D10");
            linha = "099" + contagem;
            writer.WriteLine(linha);
            writer.Close();
            OracleConnection conexao = this.Classe.ConexaoBanco();
            // The order is flagged before the file is logged. If this update fails, the method
            // returns without the REM row, so the next run reuses the same file number.
            OracleCommand comando = this.Classe.ConexaoComando("update coml_pedido set gerado_arquivo_ecf = 'S' where empresa = " + this._empresa + " and filial = " + this._filial + " and pedido = :pedido");
            comando.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
            try
            {
                comando.Connection = conexao;
                comando.CommandType = CommandType.Text;
                conexao.Open();
                comando.ExecuteNonQuery();
                conexao.Close();
            }
            catch (Exception exception)
            {
                MessageBox.Show("Erro: " + exception);
                comando.Dispose();
                conexao.Dispose();
                conexao.Close();
                return;
            }
            comando.Dispose();
            conexao.Dispose();
            conexao.Close();
            conexao = this.Classe.ConexaoBanco();
            // The REM row is written after the flag update. As in the other generators, it is what
            // moves the next remessa number forward.
            comando = this.Classe.ConexaoComando("insert into coml_arquivo_ecf (codigo, sequencia, arquivo, data_geracao, tipo_arquivo,empresa, filial, pedido)  values (" + numeroArquivo + ", 1, 'RM" + numeroArquivo + ".R', sysdate, 'REM', " + this._empresa + ", " + this._filial + ", :pedido)");
            comando.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
            try
            {
                comando.Connection = conexao;
                comando.CommandType = CommandType.Text;
                conexao.Open();
                comando.ExecuteNonQuery();
                conexao.Close();
            }
            catch (Exception exception)
            {
                MessageBox.Show("Erro: " + exception);
                comando.Dispose();
                conexao.Dispose();
                conexao.Close();
                return;
            }
            comando.Dispose();
            conexao.Dispose();
            conexao.Close();
        }

        /// <summary>
        /// Disposes components only when disposing is true and the container exists, then disposes
        /// the base Form.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds the layout: tbNota shows the service reply, tbXML the XML that was sent, and
        /// there are three labels plus the Produtos and Condições Pagto buttons wired to their
        /// handlers. The form starts minimized and centred. Load is attached to Form1_Load here, so
        /// the automated flow runs when the form is first shown.
        /// </summary>
        private void InitializeComponent()
        {
            ComponentResourceManager resources = new ComponentResourceManager(typeof(Form1));
            this.tbNota = new TextBox();
            this.label1 = new Label();
            this.tbXML = new TextBox();
            this.label2 = new Label();
            this.label3 = new Label();
            this.btProdutos = new Button();
            this.bt_cond_pagto = new Button();
            base.SuspendLayout();
            this.tbNota.Location = new Point(30, 0x19);
            this.tbNota.Name = "tbNota";
            this.tbNota.Size = new Size(0x121, 20);
            this.tbNota.TabIndex = 1;
            this.label1.AutoSize = true;
            this.label1.Location = new Point(0x1b, 0x36);
            this.label1.Name = "label1";
            this.label1.Size = new Size(0x20, 13);
            this.label1.TabIndex = 2;
            this.label1.Text = "XML:";
            this.tbXML.Location = new Point(30, 70);
            this.tbXML.Name = "tbXML";
            this.tbXML.Size = new Size(0x121, 20);
            this.tbXML.TabIndex = 3;
            this.label2.AutoSize = true;
            this.label2.Location = new Point(0x1b, 9);
            this.label2.Name = "label2";
            this.label2.Size = new Size(0x30, 13);
            this.label2.TabIndex = 4;
            this.label2.Text = "Retorno:";
            this.label3.AutoSize = true;
            this.label3.Location = new Point(0x169, 9);
            this.label3.Name = "label3";
            this.label3.Size = new Size(0x3b, 13);
            this.label3.TabIndex = 5;
            this.label3.Text = "Remessas:";
            this.btProdutos.Location = new Point(0x1aa, 12);
            this.btProdutos.Name = "btProdutos";
            this.btProdutos.Size = new Size(0x6f, 0x17);
            this.btProdutos.TabIndex = 6;
            this.btProdutos.Text = "Produtos";
            this.btProdutos.UseVisualStyleBackColor = true;
            this.btProdutos.Click += new EventHandler(this.btProdutos_Click);
            this.bt_cond_pagto.Location = new Point(0x1aa, 0x2c);
            this.bt_cond_pagto.Name = "bt_cond_pagto";
            this.bt_cond_pagto.Size = new Size(0x6f, 0x17);
            this.bt_cond_pagto.TabIndex = 7;
            this.bt_cond_pagto.Text = "Condições Pagto";
            this.bt_cond_pagto.UseVisualStyleBackColor = true;
            this.bt_cond_pagto.Click += new EventHandler(this.bt_cond_pagto_Click);
            base.AutoScaleDimensions = new SizeF(6f, 13f);
            base.AutoScaleMode = AutoScaleMode.Font;
            base.ClientSize = new Size(0x231, 0x66);
            base.Controls.Add(this.bt_cond_pagto);
            base.Controls.Add(this.btProdutos);
            base.Controls.Add(this.label3);
            base.Controls.Add(this.label2);
            base.Controls.Add(this.tbXML);
            base.Controls.Add(this.label1);
            base.Controls.Add(this.tbNota);
            base.Icon = (Icon) resources.GetObject("$this.Icon");
            base.Name = "Form1";
            base.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "Webservice Cupom";
            base.WindowState = FormWindowState.Minimized;
            base.Load += new EventHandler(this.Form1_Load);
            base.ResumeLayout(false);
            base.PerformLayout();
        }
    }
}
